''' <summary>
''' Main application window that fills the primary screen and hosts the other screens: each top menu
''' button loads a side-menu form into pnlMenuL and a matching content form into pnlBody through
''' cForms.openChildForm. Load and Activated read global state (vgEmpresaDados, vgUsuario, version
''' variables) to label the store and user buttons. The title panel is dragged by hand through the
''' stored grab point in mouseX/mouseY. Minimizing hides every other open form except side menus and
''' the splash, and restoring shows them again. The store button runs a modal search form and
''' reloads company data from the chosen code.
''' </summary>
Public Class fPrincipal
    Private currentMenu As Form = Nothing
    ''' <summary>
    ''' Cursor position inside pnlTitulo, recorded while no button is held, used as the drag anchor.
    ''' </summary>
    Dim mouseX, mouseY As Single

    Private Sub fPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Origin plus working-area size fills the primary screen without the taskbar while
        ' WindowState stays unchanged.
        Top = 0
        Left = 0

        Height = Screen.PrimaryScreen.WorkingArea.Height
        Width = Screen.PrimaryScreen.WorkingArea.Width

        LblVersao.Text = vgSistemaSubVersao & "-Ver. " & vgVersaoBuild
        ' Marks Home as selected to match the Home menu and body pair opened just below.
        btnMHome.PN_Checked = True

        cForms.openChildForm(My.Forms.ml_Inicio, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyAdministrativo, pnlBody)

        'Tabela de Empresas
        Dim dLoja As DataTable = mVariaveisG.vgADOComLoc.FillTable("Empresas", "ID <> ''")
        ' The store switch appears only when more than one company row exists; with zero or one it
        ' is not made visible here.
        If dLoja.Rows.Count > 1 Then
            btnLoja.Visible = True
        End If

        ' The "Prime" sub-version hides the financial menu.
        If vgSistemaSubVersao = "Prime" Then
            btnMFinanceiro.Visible = False
        End If

        'Add Cliente VeltaTia
        If cFormat.Confere_CPF_CNPJ(vgEmpresaDados.CNPJ) Then
            Dim ClienteAPI = New cPNAuth

            ' Runs on every load once the CNPJ passes the check; its Boolean result is ignored
            ' here.
            ClienteAPI.AddCliente(vgEmpresaDados.CNPJ, vgEmpresaDados.Nome, "PI2", "", False)
        End If

    End Sub

    Private Sub pnlTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTitulo.MouseMove
        ' With no button held the move only records the grab point; while held, the form shifts by
        ' the offset from it. Example: grabbed at X=50, event at X=60 gives Left += 10, after
        ' which the cursor sits near X=50 in form coordinates again, so the anchor needs no
        ' update.
        If (e.Button = MouseButtons.None) Then
            mouseX = e.X
            mouseY = e.Y
        Else
            Left += e.X - mouseX
            Top += e.Y - mouseY
        End If


    End Sub

    Private Sub btnMenuH_Click(sender As Object, e As EventArgs) Handles btnMenuH.Click

        ' Shows the fixed menu and hides its opener; nothing in this form reverses it.
        pnlMenuLFixo.Visible = True
        btnMenuH.Visible = False


    End Sub

    Private Sub pnlMenuSup_DoubleClick(sender As Object, e As EventArgs) Handles pnlMenuSup.DoubleClick, pnlTitulo.DoubleClick
        ' Shared by double-clicks on pnlMenuSup and pnlTitulo.
        Top = 0
        Left = 0

        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnMin_Click(sender As Object, e As EventArgs) Handles btnMin.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        ' Ends the whole application, closing all open forms.
        Application.Exit()
    End Sub

    Private Sub fPrincipal_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' Refreshed on each activation so a store or user change made in a modal shows once focus
        ' returns.
        btnLoja.Text = vgEmpresaDados._Apelido
        btnUser.Text = MUsuarios.vgUsuario.Nome

    End Sub

    Private Sub btnMHome_Click(sender As Object, e As EventArgs) Handles btnMHome.Click

        cForms.openChildForm(My.Forms.ml_Inicio, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyAdministrativo, pnlBody)

    End Sub

    Private Sub btnMVendas_Click(sender As Object, e As EventArgs) Handles btnMVendas.Click

        cForms.openChildForm(My.Forms.ml_Vendas, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyVendas, pnlBody)

        ' The setting "TelaVendas-Padrao" picks the extra sales form: "NFe" opens the NFe screen,
        ' any other value opens fOperacoesInt, both without a host panel.
        If Config_VeltaTia2("TelaVendas-Padrao", "OI", True, False) = "NFe" Then
            cForms.openChildForm(My.Forms.fEmissaoNFe)
        Else
            cForms.openChildForm(My.Forms.fOperacoesInt)
        End If

    End Sub

    Private Sub fPrincipal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Each open form other than this one follows this window's state: hidden when minimized,
        ' shown on any other resize, so it also shows forms hidden for other reasons.
        For Each ctrl As Form In Application.OpenForms
            ' Mid(…,1,3) takes the first three characters, so all "ml_" side menus are skipped.
            If Mid(ctrl.Name, 1, 3) = "ml_" Then
                'Não Minimiza Forms
            ElseIf ctrl.Name = "fSplash" Then
                'Não Minimiza fSplash
            Else
                If ctrl.Name <> Me.Name Then
                    If WindowState = FormWindowState.Minimized Then
                        ctrl.Visible = False
                    Else
                        ctrl.Visible = True
                    End If
                End If

            End If

        Next
    End Sub

    Private Sub picLogo_Click(sender As Object, e As EventArgs) Handles picLogo.Click
        Process.Start("www.softhouse.example")
    End Sub

    Private Sub btnMFinanceiro_Click(sender As Object, e As EventArgs) Handles btnMFinanceiro.Click

        cForms.openChildForm(My.Forms.ml_Financeiro, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyFinanceiro, pnlBody)
        ' Called after embedding so the panel reloads its data on each visit.
        fBodyFinanceiro.Atualiza_Geral()
    End Sub

    Private Sub btnLoja_Click(sender As Object, e As EventArgs) Handles btnLoja.Click

        ' The search form gets its columns, table and like-field, and runs its query before being
        ' shown modally.
        My.Forms.pGeral.grdAddColumn("Codigo", "Código", 100, HorizontalAlignment.Center, "", True)
        My.Forms.pGeral.grdAddColumn("ApelidoPasta", "Loja", 400, HorizontalAlignment.Left, "", True)

        My.Forms.pGeral.lblTitulo.Text = "Pesquisa de Lojas"
        My.Forms.pGeral.vTabela = "empresas"
        My.Forms.pGeral.vCampoLike = "ApelidoPasta"
        My.Forms.pGeral.Processa_Pesquisa()

        cForms.OpenModal(My.Forms.pGeral)

        ' An empty code means no store was chosen; otherwise the company data is reloaded and the
        ' button relabelled.
        If My.Forms.pGeral.lblCodigo.Text <> "" Then
            Empresa_Dados(My.Forms.pGeral.lblCodigo.Text)
            btnLoja.Text = vgEmpresaDados._Apelido
        End If
        ' Disposing makes the next My.Forms.pGeral access create a new instance, so columns are
        ' not added twice.
        My.Forms.pGeral.Dispose()
        Me.Select()

    End Sub

    Private Sub btnMCaixa_Click(sender As Object, e As EventArgs) Handles btnMCaixa.Click

        cForms.openChildForm(My.Forms.ml_Caixa, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyCaixa, pnlBody)

    End Sub

    Private Sub btnMEstoque_Click(sender As Object, e As EventArgs) Handles btnMEstoque.Click

        cForms.openChildForm(My.Forms.ml_Estoque, pnlMenuL)
        cForms.openChildForm(My.Forms.fBodyEstoque, pnlBody)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        cForms.OpenModal(My.Forms.fUsuarioLogon)
        Me.Select()
    End Sub

    Private Sub btnSuporte_Click(sender As Object, e As EventArgs) Handles btnSuporte.Click

        cForms.openChildForm(My.Forms.fBodyVeltatia, pnlBody)

        ' Lets the embedded form paint before the account lookup runs.
        Application.DoEvents()
        My.Forms.fBodyVeltatia.BuscaContaAPI()

    End Sub

    Private Sub TestaCobInc()
        Dim plano As String = "PI2"
        Dim plataforma As String = "Prime"
        Dim CadastroSite = "11222333000181"
        Dim Nome As String = "Fulano de Tal"
        Dim formaPgto As String = "3x"
        Dim DataVenc1 As String = "10/01/2023"
        Dim DataVencNasc As String = "15/01/2023"

        Dim ClienteAPI = New cPNAuth
        ' Charges are added only if the client is created and the plan is PI2: "3x" makes three
        ' 130,00 charges numbered 1 to 3, otherwise one 350,00 charge, then an 89,00 subscription.
        If ClienteAPI.AddCliente(CadastroSite, Nome, plano, plataforma, True) Then
            If plano = "PI2" Then
                Dim cobranca As cPNAuth.Cobranca

                If formaPgto = "3x" Then
                    For Parc = 1 To 3
                        cobranca = New cPNAuth.Cobranca
                        cobranca.DataVencimento = CType(cFormat.Data(DataVenc1), Date)
                        cobranca.Valor = CType(cFormat.Moeda("130,00", "", -1), Double)
                        cobranca.Descricao = "Instalação do Sistema - (Parc. " & Parc & ") "
                        ClienteAPI.AddCobranca(cobranca)
                    Next
                Else
                    cobranca = New cPNAuth.Cobranca
                    cobranca.DataVencimento = CType(cFormat.Data(DataVenc1), Date)
                    cobranca.Valor = CType(cFormat.Moeda("350,00", "", -1), Double)
                    cobranca.Descricao = "Instalação do Sistema - (a Vista) "
                    ClienteAPI.AddCobranca(cobranca)
                End If

                'Cadastrar o plano PI 2 / 15/01/2023
                cobranca = New cPNAuth.Cobranca
                cobranca.DataVencimento = CType(cFormat.Data(DataVencNasc), Date)
                cobranca.Valor = CType(cFormat.Moeda("89,00", "", -1), Double)
                cobranca.Descricao = "Mensalidade do Sistema"
                ClienteAPI.AddAssinatura(cobranca)

            End If
        End If

    End Sub

    Private Sub picLogoIcon_Click(sender As Object, e As EventArgs) Handles picLogoIcon.Click

        Dim nfe As New NFe_VeltaTia

        ' Reads a fixed XML path and writes the PDF under the application's Relatorios\Fiscal
        ' folder.
        nfe.LeiaXML("C:\Color\NFe.xml")

        nfe.GeraNFePDF2(Funcoes.App_Path() & "\Relatorios\Fiscal\" & "Nfe-M1.pdf")
    End Sub

End Class
