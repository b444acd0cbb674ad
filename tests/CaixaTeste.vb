''' <summary>
''' Drives the cash budget form fCaixaOrcamento against six caixa_previsto rows dated 2031, checking
''' its consultation, forecast and cash-flow grids and its access check. xUnit builds a new instance
''' of the class for each test. The constructor therefore deletes and reinserts the 2031 rows, opens
''' the form and calls its activation handler through Invoca before every test. Dispose closes the
''' form, closes alerts and deletes the rows again. The Corcel collection shares the Ambiente
''' database with the other test classes and runs them one at a time, so no two tests touch these
''' rows at once.
''' </summary>
<Collection("Corcel")>
Public Class CaixaTeste
    Implements IDisposable

    Private ReadOnly vTela As fCaixaOrcamento

    Public Sub New()
        ' Clearing the whole year first keeps rows left by an aborted run from changing the totals
        ' the tests assert.
        Ambiente.SQL("Delete from caixa_previsto Where year(DataPrevista) = 2031")
        ' Orcamento '1' rows are the budget (5000 for 1.01 and 1200 for 2.01 in March). The '0'
        ' rows carry Valor and the part already realized in ValorRealizado. The April row for 2.02
        ' must show in no March total.
        Ambiente.SQL("Insert into caixa_previsto (CodigoPC, DataPrevista, Valor, ValorRealizado, Orcamento, Participante, Documento) values " &
                     "('1.01', '2031-03-01', 5000, 0, '1', '', ''), ('2.01', '2031-03-01', 1200, 0, '1', '', ''), " &
                     "('1.01', '2031-03-05', 3000, 2500, '0', 'Cliente A', 'NF 10'), ('2.01', '2031-03-10', 1200, 1200, '0', 'Imobiliária', 'Aluguel 3'), " &
                     "('2.02', '2031-03-20', 800, 0, '0', 'Fornecedor B', 'Bol 33'), ('2.02', '2031-04-02', 999, 0, '0', 'Fora', 'Abril')")
        vTela = New fCaixaOrcamento
        vTela.Show()
        ' The activation handler is called directly through Invoca; the access test makes the same
        ' call to trigger the form's user check.
        Invoca(vTela, "fMe_Activated", vTela, EventArgs.Empty)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        vTela.Close()
        ' Alerts raised during a test are closed here so they do not stay open into the next test.
        FechaAlertas()
        Ambiente.SQL("Delete from caixa_previsto Where year(DataPrevista) = 2031")
    End Sub

    ''' <summary>
    ''' Finds the one row whose column shows varValor as formatted text. Single throws when no row
    ''' or more than one row matches, so a missing or duplicated account fails the test right there.
    ''' </summary>
    Private Function Linha(ByVal varGrade As DataGridView, ByVal varColuna As String, ByVal varValor As String) As DataGridViewRow
        Return varGrade.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(varColuna).FormattedValue = varValor)
    End Function

    <Fact>
    Public Sub Consulta_PrevistoRealizadoEDiferencaPorContaENoTotal()
        ' The 2.02 row dated the 20th still counts though the end value is the 1st, so the period
        ' is taken by month; the April row stays out.
        vTela.dtPrevistoIni.Value = New Date(2031, 3, 1)
        vTela.dtPrevistoFim.Value = New Date(2031, 3, 1)
        vTela.btnAtualizar.PerformClick()
        Dim vVendas = Linha(vTela.grdPrevisto, "colCCodigo", "1.01")
        ' For 1.01: budget 5000, realized 2500, committed 3000 − 2500 = 500 still due on the
        ' actual row, balance 5000 − 2500 − 500 = 2000.
        Assert.Equal({5000.0, 2500.0, 500.0, 2000.0}, {vVendas.Cells("colCPrevisto").Value, vVendas.Cells("colCRealizado").Value, vVendas.Cells("colCComprometido").Value, vVendas.Cells("colCSaldo").Value})
        ' 2.02 has no budget and 800 unpaid, so its balance is 0 − 0 − 800 = −800.
        Assert.Equal(-800.0, Linha(vTela.grdPrevisto, "colCCodigo", "2.02").Cells("colCSaldo").Value)
        ' The last row is the total, revenue (1.x) minus expense (2.x) in each column: budget 5000
        ' − 1200 = 3800, realized 2500 − 1200 = 1300, committed 500 − 800 = −300, balance 3800 −
        ' 1300 + 300 = 2800.
        Dim vTotal = vTela.grdPrevisto.Rows(vTela.grdPrevisto.Rows.Count - 1)
        Assert.Equal({3800.0, 1300.0, 2800.0}, {vTotal.Cells("colCPrevisto").Value, vTotal.Cells("colCRealizado").Value, vTotal.Cells("colCSaldo").Value})
        ' The label shows only the revenue budget, in Brazilian number format.
        Assert.Equal("5.000,00", vTela.lblTotReceitas.Text)

        ' Level 1 groups the accounts by their first segment, so row "2" adds 1200 realized on
        ' 2.01 and 0 on 2.02.
        vTela.cboNivel.SelectedItem = "1"
        vTela.btnAtualizar.PerformClick()
        Assert.Equal(1200.0, Linha(vTela.grdPrevisto, "colCCodigo", "2").Cells("colCRealizado").Value)
    End Sub

    <Fact>
    Public Sub Previsao_MesEditadoMudaTotaisEFicaGravado()
        vTela.dtPrevistoIni.Value = New Date(2031, 3, 1)
        vTela.dtPrevistoFim.Value = New Date(2031, 3, 1)
        vTela.btnAtualizar.PerformClick()
        vTela.btnADemonstrativo.PerformClick()
        Assert.Same(vTela.TabPage5, vTela.tabAbas.SelectedTab)
        Assert.True(vTela.btnADemonstrativo.PN_Checked)
        ' The edit period covers all of 2031, so the grid has an April column; it is found by its
        ' header text rather than by a fixed index.
        vTela.dtEditIni.Value = New Date(2031, 1, 1)
        vTela.dtEditFim.Value = New Date(2031, 12, 1)
        vTela.btnPrevisao.PerformClick()
        Dim vGrade As DataGridView = vTela.grdPrevisao
        Dim vAbril As DataGridViewColumn = vGrade.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = "Abril")
        Dim vVendas = Linha(vGrade, "colPCodigo", "1.01")
        ' Before the edit, 1.01 has only the March budget of 5000.
        Assert.Equal(5000.0, vVendas.Cells("colPTotal").Value)

        ' Typing through the editing control and ending with EndEdit runs the grid's own edit
        ' events, as a user's entry does.
        vGrade.CurrentCell = vVendas.Cells(vAbril.Index)
        vGrade.BeginEdit(True)
        vGrade.EditingControl.Text = "1500"
        vGrade.EndEdit()
        ' The row total updates at once to 5000 + 1500 = 6500, while the consultation label still
        ' shows 5.000,00.
        Assert.Equal(6500.0, vVendas.Cells("colPTotal").Value)
        Assert.Equal("5.000,00", vTela.lblTotReceitas.Text)

        ' btnAtPrevisao writes the grid back. Reloading with btnPrevisao then shows what was
        ' stored, not what was typed.
        vTela.btnAtPrevisao.PerformClick()
        vTela.btnPrevisao.PerformClick()
        ' The row is looked up again in the reloaded grid. The April index from before is reused,
        ' so the column layout must not change for the same period.
        Assert.Equal(1500.0, Linha(vGrade, "colPCodigo", "1.01").Cells(vAbril.Index).Value)
        ' Replace turns a comma decimal separator into a point so the stored value compares as
        ' 1500.00; the April value is kept on the first day of the month.
        Assert.Equal("1500.00", Ambiente.Valor("Select Replace(Valor, ',', '.') from caixa_previsto Where Orcamento = '1' and CodigoPC = '1.01' and DataPrevista = '2031-04-01'"))
    End Sub

    <Fact>
    Public Sub Fluxo_LinhasComSaldoEDiaEditadoGravado()
        ' The cash-flow grid lists only the non-budget March rows, so neither the budget rows nor
        ' the April row adds to the three lines.
        vTela.btnAOutros.PerformClick()
        vTela.dtEditIni.Value = New Date(2031, 3, 1)
        vTela.dtEditFim.Value = New Date(2031, 3, 1)
        vTela.btnFluxo.PerformClick()
        Dim vGrade As DataGridView = vTela.grdFluxo
        Assert.Equal(3, vGrade.Rows.Count)
        ' Saldo is a running balance in due-date order: 3000 for NF 10, 3000 − 1200 = 1800 after
        ' the rent, 1800 − 800 = 1000 after Bol 33.
        Assert.Equal({"3.000,00", "1.800,00", "1.000,00"}, vGrade.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colFSaldo").Value.ToString).ToArray)
        ' The pending balance uses the full values (3000 − 1200 − 800 = 1000); LblFSaldo uses the
        ' realized ones (2500 − 1200 = 1300).
        Assert.Equal("1.000,00", vTela.lblTotFCSaldoP.Text)
        Assert.Equal("1.300,00", vTela.LblFSaldo.Text)

        Dim vAluguel = Linha(vGrade, "colFDocumento", "Aluguel 3")
        vGrade.CurrentCell = vAluguel.Cells("colVencDia")
        vGrade.BeginEdit(True)
        ' The date is typed as digits only. The grid shows it as dd/MM/yyyy and stores it at
        ' EndEdit, with no save button pressed.
        vGrade.EditingControl.Text = "15032031"
        vGrade.EndEdit()
        Assert.Equal("15/03/2031", vAluguel.Cells("colVencDia").Value)
        Assert.Equal("2031-03-15", CDate(Ambiente.Valor("Select DataPrevista from caixa_previsto Where Documento = 'Aluguel 3'")).ToString("yyyy-MM-dd"))
    End Sub

    <Fact>
    Public Sub Acesso_UsuarioSemDireitoEDispensado()
        ' The administrator is kept so that Finally can restore it for the tests that follow.
        Dim vAdmin As cUsuario = MUsuarios.vgUsuario
        ' This insert is the only row written for user 070, so the form's check finds no access
        ' for it.
        Ambiente.SQL("Insert into usuarios (Codigo, Nome, SenhaPUK, Ativo) values ('070', 'Sem Caixa', '7070', '1')")
        MUsuarios.vgUsuario = cUsuario.Procura_UsuarioPUK("7070", vgADOComLoc)
        ' fPrincipal is shown first so the alert can have it as owner, which the last assert
        ' checks.
        Dim vPrincipal As fPrincipal = Global.Corcel.My.MyProject.Forms.fPrincipal
        Try
            vPrincipal.Show()
            Dim vOutra As New fCaixaOrcamento
            vOutra.Show()
            Invoca(vOutra, "fMe_Activated", vOutra, EventArgs.Empty)
            ' Activation with a user who lacks access disposes the form instead of leaving it
            ' open.
            Assert.True(vOutra.IsDisposed)
            Assert.Equal("Usuário sem acesso.", UltimoAlerta())
            Assert.Same(vPrincipal, Application.OpenForms.Cast(Of Form).Last(Function(f) f.Name = "fPNAlert").Owner)
        Finally
            vPrincipal.Close()
            MUsuarios.vgUsuario = vAdmin
            Ambiente.SQL("Delete from usuarios Where Codigo = '070'")
        End Try
    End Sub

End Class
