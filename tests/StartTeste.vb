''' <summary>
''' Drives the program's startup and main window through real forms and the shared test database.
''' The first test points the ini's client database at a fresh empty schema and answers the logon
''' dialog from a timer. It then shows the splash and waits for the main form, checking that the
''' schema, company and header labels were filled. The other tests click the main menu buttons,
''' switch store through the search dialog, and check billing registration and the support panel.
''' Each test saves the globals it touches (connection, user, company data, ini key) and restores
''' them in Finally, because the Collection attribute makes these classes share one non-parallel
''' xUnit collection and the same process-wide state.
''' </summary>
<Collection("Corcel")>
Public Class StartTeste

    <Fact>
    Public Sub Inicio_SincronizaPedeUsuarioEAbreOPrincipal()
        ' The ini key, connection and user are saved here because startup replaces all three; the
        ' Finally block puts them back so later tests still see the test database and user.
        Dim vIni As String = App_Path() & "\Veltatia.ini"
        Dim vLoc As cBancoDados = vgADOComLoc
        Dim vUsuario As cUsuario = MUsuarios.vgUsuario
        ' The ini must be redirected before the splash is shown, since startup reads BDCliente to
        ' choose the database it opens.
        cConfig_Ini.ConfigSet(vIni, "Veltatia", "BDCliente", "veltatia_inicio")
        ' The schema starts empty, so the 15 tables asserted below must have been created by
        ' startup itself.
        BancoNovo.Modelo("DROP DATABASE IF EXISTS veltatia_inicio; CREATE DATABASE veltatia_inicio", True)
        Dim vRecusado As String = Nothing
        Try
            ' The handler is registered before the splash is shown so its timer is already running
            ' when the modal logon dialog appears. The callback then runs inside that dialog's
            ' message loop.
            QuandoAbrir(Of fUsuarioLogon)(Sub(f)
                                              f.txtCodigo.Text = "1"
                                              f.txtPUK.Text = "9999"
                                              f.btnEntrar.PerformClick()
                                              ' The rejection text is captured here and asserted
                                              ' after startup, outside the timer callback.
                                              vRecusado = f.lblMensagem.Text
                                              ' The user row is inserted only now, while the
                                              ' dialog is open, because the usuarios table exists
                                              ' only after startup has built the schema.
                                              Ambiente.SQL("Insert into usuarios (Codigo, Nome, SenhaPUK, Ativo) values ('002', 'Maria Caixa', '4321', '1')")
                                              ' Typing "2" logs in the user stored as '002', so
                                              ' the test relies on the logon padding the code.
                                              f.txtCodigo.Text = "2"
                                              f.txtPUK.Text = "4321"
                                              f.btnEntrar.PerformClick()
                                          End Sub)
            Dim vSplash As New fSplash
            vSplash.Show()
            Assert.True(Espera(Function() Global.Corcel.My.MyProject.Forms.fPrincipal.Visible))
            Assert.Equal("Usuário ou PUK inválido.", vRecusado)
            Assert.False(vSplash.Visible)
            Assert.Equal("veltatia_inicio", vgADOComLoc.GetBancoDados())
            Assert.Equal(15, vgADOComLoc.FillTable("show tables").Rows.Count)
            Assert.Equal("Loja 001", vgEmpresaDados._Apelido)
            ' The Activated handler is called through reflection, so the user, store and version
            ' buttons are filled without real window activation.
            Invoca(Global.Corcel.My.MyProject.Forms.fPrincipal, "fPrincipal_Activated", Nothing, EventArgs.Empty)
            Assert.Equal("Maria Caixa", Global.Corcel.My.MyProject.Forms.fPrincipal.btnUser.Text)
            Assert.Equal("Loja 001", Global.Corcel.My.MyProject.Forms.fPrincipal.btnLoja.Text)
            Assert.Equal("Gold-Ver. " & vgVersaoBuild, Global.Corcel.My.MyProject.Forms.fPrincipal.LblVersao.Text)
            Global.Corcel.My.MyProject.Forms.fPrincipal.Close()
            ' Closing the main form is expected to dispose the splash as well; Espera pumps
            ' messages for up to 60 seconds until that happens.
            Assert.True(Espera(Function() vSplash.IsDisposed))
        Finally
            ' This close is repeated here so a failed assertion above still leaves no main form
            ' open for the next test.
            Global.Corcel.My.MyProject.Forms.fPrincipal.Close()
            cConfig_Ini.ConfigSet(vIni, "Veltatia", "BDCliente", "veltatia_teste")
            vgADOComLoc = vLoc
            MUsuarios.vgUsuario = vUsuario
            ' Startup loaded its own company data, so the default company 000001 is reloaded for
            ' the tests that follow.
            Empresa_Dados("000001")
            BancoNovo.Modelo("DROP DATABASE IF EXISTS veltatia_inicio", True)
        End Try
    End Sub

    ''' <summary>
    ''' The property is typed Object, so members such as Forms.fPrincipal bind late, at run time,
    ''' and are cast on assignment.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Object
        Get
            Return Global.Corcel.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub Menus_CadaBotaoAbreSeuMenuECorpo()
        Dim vP As fPrincipal = Forms.fPrincipal
        vP.Show()
        Try
            ' Each tuple holds a menu button, the name of the left-menu form it should load, and
            ' the name of the body form it should load.
            For Each vCaso In {Tuple.Create(CType(vP.btnMCaixa, Button), "ml_Caixa", "fBodyCaixa"), Tuple.Create(CType(vP.btnMEstoque, Button), "ml_Estoque", "fBodyEstoque"),
                               Tuple.Create(CType(vP.btnMFinanceiro, Button), "ml_Financeiro", "fBodyFinanceiro"), Tuple.Create(CType(vP.btnMHome, Button), "ml_Inicio", "fBodyAdministrativo")}
                vCaso.Item1.PerformClick()
                ' Single fails if more than one form is docked, so this also checks that the
                ' previous menu was replaced rather than stacked.
                Assert.Equal(vCaso.Item2, vP.pnlMenuL.Controls.OfType(Of Form).Single.Name)
                Assert.Equal(vCaso.Item3, vP.pnlBody.Controls.OfType(Of Form).Single.Name)
                Assert.True(CType(vCaso.Item1, PN_BtnFA).PN_Checked)
            Next
            ' Both rows are dated the first of the current month. The balance asserted below is
            ' 900 − 250.5 = 649,50, so the '2.01' entry is treated as an outflow and the label
            ' uses a comma decimal separator.
            Ambiente.SQL("Insert into caixa_previsto (CodigoPC, DataPrevista, Valor, Orcamento) values ('1.01', @p0, 900, '1'), ('2.01', @p0, 250.5, '1')", New Date(Today.Year, Today.Month, 1))
            vP.btnMFinanceiro.PerformClick()
            Assert.Equal("649,50", CType(Forms.fBodyFinanceiro, fBodyFinanceiro).lblSaldo.Text)
            Assert.False(vP.btnMCaixa.PN_Checked)

            ' With no TelaVendas-Padrao row for terminal 001, the sales button opens
            ' fOperacoesInt; after the row is set to 'NFe', the same click opens fEmissaoNFe.
            vP.btnMVendas.PerformClick()
            Assert.Equal("ml_Vendas", vP.pnlMenuL.Controls.OfType(Of Form).Single.Name)
            Assert.True(Forms.fOperacoesInt.Visible)
            Forms.fOperacoesInt.Close()

            Ambiente.SQL("Insert into configpn (Codigo, Valor, Terminal) values ('TelaVendas-Padrao', 'NFe', '001')")
            vP.btnMVendas.PerformClick()
            Assert.True(Forms.fEmissaoNFe.Visible)
            Forms.fEmissaoNFe.Close()
        Finally
            ' Cleanup matches the forecast rows by their two values, 900 and 250.5, as inserted
            ' above.
            Ambiente.SQL("Delete from configpn Where Codigo = 'TelaVendas-Padrao' and Terminal = '001'; Delete from caixa_previsto Where Valor in (900, 250.5)")
            vP.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Loja_TrocaPelaPesquisaMudaAEmpresa()
        Ambiente.SQL("Insert into empresas (Codigo, Nome, ApelidoPasta, CNPJ) values ('000002', 'Filial Ltda', 'Loja 002', '11444777000161')")
        Dim vP As fPrincipal = Forms.fPrincipal
        vP.Show()
        Try
            Assert.True(vP.btnLoja.Visible)
            ' The answer is queued before the click because the store search opens as a modal
            ' dialog and blocks until a row is chosen.
            EscolheNaPesquisa("000002")
            vP.btnLoja.PerformClick()
            Assert.Equal("11444777000161", vgEmpresaDados.CNPJ)
            Assert.Equal("Loja 002", vP.btnLoja.Text)
        Finally
            vP.Close()
            Empresa_Dados("000001")
            Ambiente.SQL("Delete from empresas Where Codigo = '000002'")
        End Try
    End Sub

    <Fact>
    Public Sub Principal_RegistraNaCobrancaSoCNPJValidoESuporteListaCobrancas()
        Dim vEmpresa As NFeEmitente = vgEmpresaDados
        Dim vValido As String = Ambiente.NovoCNPJ()
        ' The invalid CNPJ changes only the last check digit to (digit + 1) mod 10, so it always
        ' differs from the valid one; for example, a final 9 becomes 0.
        Dim vInvalido As String = vValido.Substring(0, 13) & ((Val(vValido.Substring(13)) + 1) Mod 10)
        Try
            ' Showing the main form with each CNPJ triggers the registration; the lookups below
            ' expect a KeyID for the valid CNPJ only.
            For Each vCNPJ In {vValido, vInvalido}
                vgEmpresaDados = New NFeEmitente With {.CNPJ = vCNPJ, .Nome = "Loja " & vCNPJ}
                Dim vP As fPrincipal = Forms.fPrincipal
                vP.Show()
                vP.Close()
            Next
            Dim vConta As New cPNAuth
            vConta.GetCliente(vInvalido, "PI2")
            Assert.Equal("", vConta.KeyID)
            vConta.GetCliente(vValido, "PI2")
            Assert.NotEqual("", vConta.KeyID)
            ' The charge falls due five days ago, which is where the "5" pending days asserted on
            ' the support panel comes from.
            Assert.True(vConta.AddCobranca(New cPNAuth.Cobranca With {.DataVencimento = Today.AddDays(-5), .Valor = 89, .Descricao = "Mensalidade"}))

            vgEmpresaDados = New NFeEmitente With {.CNPJ = vValido}
            Dim vPrincipal As fPrincipal = Forms.fPrincipal
            vPrincipal.Show()
            vPrincipal.btnSuporte.PerformClick()
            ' Column 0 of the charges grid holds the description and column 3 the payment status.
            Dim vCorpo As fBodyVeltatia = vPrincipal.pnlBody.Controls.OfType(Of fBodyVeltatia).Single
            Assert.Equal(1, vCorpo.grdCobrancas.Rows.Count)
            Assert.Equal("Mensalidade", vCorpo.grdCobrancas.Rows(0).Cells(0).Value)
            Assert.Equal("Aguardando", vCorpo.grdCobrancas.Rows(0).Cells(3).Value)
            Assert.Equal("5", vCorpo.lblDiasPendente.Text)
        Finally
            Forms.fPrincipal.Close()
            vgEmpresaDados = vEmpresa
        End Try
    End Sub

End Class
