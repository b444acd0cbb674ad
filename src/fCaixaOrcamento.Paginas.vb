Partial Public Class fCaixaOrcamento

    ' Drag offsets of the title label and of the title panel.
    Dim mouseX, mouseY, mouseXPainel, mouseYPainel As Integer

    Private Shared Function Moeda(ByVal varValor As Double) As String
        Return cFormat.Moeda(varValor, "0,00", 2)
    End Function

    ''' <summary>
    ''' Fills the year and grouping-level lists and the month columns of the forecast (cloned from
    ''' colPJaneiro), sets the default dates (this month for the consult, this year for the forecast
    ''' and the cash flow) and shows the first page.
    ''' </summary>
    Private Sub Active_Load()
        tabAbas.PN_MostraAbas = False
        tabDem.PN_MostraAbas = False
        PN_Tab1.PN_MostraAbas = False

        For vAno As Integer = Today.Year - 2 To Today.Year + 2
            cboAno.Items.Add(vAno.ToString)
        Next
        cCombobox.SetIndex(cboAno, Today.Year.ToString, 0)
        For Each vNivel As DataRow In SQL_Tabela(vlADOCom, "Select distinct Nivel from caixa_planocontas Order by Nivel").Rows
            cboNivel.Items.Add(vNivel("Nivel").ToString)
        Next
        cboNivel.SelectedIndex = 0

        colPJaneiro.Tag = 1
        colPJaneiro.ValueType = GetType(Double)
        For vMes As Integer = 2 To 12
            Dim vColuna As New DataGridViewTextBoxColumn With {.Name = "colPMes" & vMes, .Tag = vMes, .Width = colPJaneiro.Width, .ValueType = GetType(Double),
                .HeaderText = StrConv(MonthName(vMes), VbStrConv.ProperCase), .DefaultCellStyle = colPJaneiro.DefaultCellStyle, .SortMode = DataGridViewColumnSortMode.NotSortable}
            grdPrevisao.Columns.Add(vColuna)
        Next

        dtPrevistoIni.Value = New Date(Today.Year, Today.Month, 1)
        dtPrevistoFim.Value = dtPrevistoIni.Value
        dtEditIni.Value = New Date(Today.Year, 1, 1)
        dtEditFim.Value = New Date(Today.Year, 12, 1)

        tabAbas.SelectedTab = TabPage1
        tabDem.SelectedTab = TabPage3
        btnAConsulta.PN_Checked = True
        vLoad = True
    End Sub

    Private Sub btnAConsulta_Click(sender As Object, e As EventArgs) Handles btnAConsulta.Click
        tabAbas.SelectedTab = TabPage1
    End Sub

    Private Sub btnADemonstrativo_Click(sender As Object, e As EventArgs) Handles btnADemonstrativo.Click
        tabAbas.SelectedTab = TabPage5
    End Sub

    Private Sub btnAOutros_Click(sender As Object, e As EventArgs) Handles btnAOutros.Click
        tabAbas.SelectedTab = TabPage2
    End Sub

    ''' <summary>
    ''' Switches the consult between its grid and its advanced filters.
    ''' </summary>
    Private Sub btnFiltro_Click(sender As Object, e As EventArgs) Handles btnFiltro.Click
        tabDem.SelectedTab = If(tabDem.SelectedTab Is TabPage4, TabPage3, TabPage4)
    End Sub

    ''' <summary>
    ''' Consult: per account plan (or per group of the level chosen in cboNivel), between the months
    ''' of dtPrevistoIni and dtPrevistoFim and within the advanced filters, the forecast (Previsto),
    ''' what the cash-flow entries realized (Realizado), what they still have open (Comprometido)
    ''' and the difference; a last line gives receipts less expenses.
    ''' </summary>
    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        tabDem.SelectedTab = TabPage3
        Dim vNivel As Integer = If(IsNumeric(cboNivel.Text), CInt(cboNivel.Text), 0)
        Dim vDt As DataTable = SQL_Tabela(vlADOCom,
            "Select g.Grupo as Codigo, coalesce(d.Descricao, g.Grupo) as Descricao, g.TipoES, g.Previsto, g.Realizado, g.Comprometido from " &
            "(Select case when @p2 = 0 then pc.Codigo else substring_index(pc.Codigo, '.', @p2) end as Grupo, max(pc.TipoES) as TipoES, " &
            "coalesce(sum(case when cp.Orcamento = '1' then cp.Valor end), 0) as Previsto, " &
            "coalesce(sum(case when cp.Orcamento = '0' then cp.ValorRealizado end), 0) as Realizado, " &
            "coalesce(sum(case when cp.Orcamento = '0' then greatest(cp.Valor - cp.ValorRealizado, 0) end), 0) as Comprometido " &
            "from caixa_planocontas pc left join caixa_previsto cp on cp.CodigoPC = pc.Codigo and cp.DataPrevista between @p0 and @p1 " &
            "and (@p3 = '' or cp.Documento like concat('%', @p3, '%')) and (@p4 = '' or cp.Participante like concat('%', @p4, '%')) " &
            "and (@p5 = '' or cp.Complemento like concat('%', @p5, '%')) and (@p6 = '' or cp.CentroCusto = @p6) " &
            "and (@p7 = '' or cp.CodigoPC like concat(@p7, '%')) and (@p8 = 0 or cp.Valor >= @p8) and (@p9 = 0 or cp.Valor <= @p9) " &
            "Group by Grupo) g left join caixa_planocontas d on d.Codigo = g.Grupo Order by g.Grupo",
            New Date(dtPrevistoIni.Value.Year, dtPrevistoIni.Value.Month, 1), New Date(dtPrevistoFim.Value.Year, dtPrevistoFim.Value.Month, 1).AddMonths(1).AddDays(-1), vNivel,
            txtDocumento.Text, txtParticipante.Text, txtComplemento.Text, txtCentroCusto.Text, txtCodigoPC.Text, Numero(txtValorIni.Text), Numero(txtValorFim.Text))

        grdPrevisto.Rows.Clear()
        For Each vRow As DataRow In vDt.Rows
            grdPrevisto.Rows.Add("", vRow("TipoES"), vRow("Codigo"), vRow("Descricao"), CDbl(vRow("Previsto")), CDbl(vRow("Realizado")), CDbl(vRow("Comprometido")), 0)
        Next
        grdPrevisto.Rows.Add("", "", "", "Total (receitas - despesas)", 0, 0, 0, 0)
        Totaliza_Previsto()
    End Sub

    ''' <summary>
    ''' Each line's difference (forecast less realized and committed), the total line and the
    ''' forecast receipts and expenses.
    ''' </summary>
    Private Sub Totaliza_Previsto()
        Dim vTotal(3) As Double
        Dim vReceitas As Double = 0
        Dim vDespesas As Double = 0
        Dim vUltima As Integer = grdPrevisto.Rows.Count - 1
        For i As Integer = 0 To vUltima - 1
            With grdPrevisto.Rows(i)
                .Cells("colCSaldo").Value = Numero(.Cells("colCPrevisto").Value) - Numero(.Cells("colCRealizado").Value) - Numero(.Cells("colCComprometido").Value)
                Dim vSinal As Integer = If(.Cells("colCTipoES").Value = "E", 1, -1)
                For c As Integer = 0 To 3
                    vTotal(c) += vSinal * Numero(.Cells({"colCPrevisto", "colCRealizado", "colCComprometido", "colCSaldo"}(c)).Value)
                Next
                If vSinal = 1 Then vReceitas += Numero(.Cells("colCPrevisto").Value) Else vDespesas += Numero(.Cells("colCPrevisto").Value)
            End With
        Next
        If vUltima >= 0 Then
            grdPrevisto.Rows(vUltima).SetValues("", "", "", "Total (receitas - despesas)", vTotal(0), vTotal(1), vTotal(2), vTotal(3))
        End If
        lblTotReceitas.Text = Moeda(vReceitas)
        lblTotDespesas.Text = Moeda(vDespesas)
    End Sub

    Private Sub grdPrevisto_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdPrevisto.CellEndEdit
        Totaliza_Previsto()
    End Sub

    ''' <summary>
    ''' The forecast of every account plan for each month of the year of dtEditIni (the months
    ''' outside dtEditIni..dtEditFim are hidden).
    ''' </summary>
    Private Sub btnPrevisao_Click(sender As Object, e As EventArgs) Handles btnPrevisao.Click
        Dim vAno As Integer = dtEditIni.Value.Year
        If Not cboAno.Items.Contains(vAno.ToString) Then cboAno.Items.Add(vAno.ToString)
        cCombobox.SetIndex(cboAno, vAno.ToString, 0)
        Dim vMesFim As Integer = If(dtEditFim.Value.Year > vAno, 12, dtEditFim.Value.Month)
        Dim vMeses = ColunasMes()
        For Each vColuna In vMeses
            vColuna.Visible = vColuna.Tag >= dtEditIni.Value.Month And vColuna.Tag <= vMesFim
        Next

        Dim vValores As DataTable = SQL_Tabela(vlADOCom, "Select CodigoPC, month(DataPrevista) as Mes, sum(Valor) as Valor from caixa_previsto " &
                                               "Where Orcamento = '1' and year(DataPrevista) = @p0 Group by CodigoPC, month(DataPrevista)", vAno)
        grdPrevisao.Rows.Clear()
        For Each vPlano As DataRow In SQL_Tabela(vlADOCom, "Select Id, TipoES, Codigo, Descricao from caixa_planocontas Order by Codigo").Rows
            Dim vLinha As DataGridViewRow = grdPrevisao.Rows(grdPrevisao.Rows.Add())
            vLinha.SetValues(vPlano("Id"), vPlano("TipoES"), vPlano("Codigo"), vPlano("Descricao"))
            For Each vColuna In vMeses
                vLinha.Cells(vColuna.Index).Value = 0.0
            Next
            For Each vValor As DataRow In vValores.Select("CodigoPC = '" & vPlano("Codigo").ToString.Replace("'", "''") & "'")
                vLinha.Cells(vMeses.First(Function(c) c.Tag = vValor("Mes")).Index).Value = CDbl(vValor("Valor"))
            Next
        Next
        Totaliza_Previsao()
        lblGravando.Text = "-"
    End Sub

    ''' <summary>
    ''' The forecast's month columns (their Tag is the month number).
    ''' </summary>
    Private Function ColunasMes() As List(Of DataGridViewColumn)
        Return grdPrevisao.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not IsNothing(c.Tag)).ToList
    End Function

    ''' <summary>
    ''' Each plan's year total (the Previsão page has no total labels of its own; lblTotReceitas and
    ''' lblTotDespesas belong to the Consulta).
    ''' </summary>
    Private Sub Totaliza_Previsao()
        For Each vLinha As DataGridViewRow In grdPrevisao.Rows
            vLinha.Cells("colPTotal").Value = ColunasMes().Sum(Function(c) Numero(vLinha.Cells(c.Index).Value))
        Next
    End Sub

    Private Sub grdPrevisao_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdPrevisao.CellEndEdit
        If Not IsNumeric(grdPrevisao.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then grdPrevisao.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0.0
        Totaliza_Previsao()
        lblGravando.Text = "Alterações não gravadas."
    End Sub

    ''' <summary>
    ''' Saves the forecast on screen: one forecast row of caixa_previsto per plan and month, dated
    ''' the first of the month.
    ''' </summary>
    Private Sub btnAtPrevisao_Click(sender As Object, e As EventArgs) Handles btnAtPrevisao.Click
        lblGravando.Text = "Gravando..."
        Application.DoEvents()
        Dim vAno As Integer = CInt(cboAno.Text)
        For Each vLinha As DataGridViewRow In grdPrevisao.Rows
            For Each vColuna In ColunasMes().Where(Function(c) c.Visible)
                Dim vData As New Date(vAno, vColuna.Tag, 1)
                Dim vValor As Double = Numero(vLinha.Cells(vColuna.Index).Value)
                SQL_Comando(vlADOCom, "Delete from caixa_previsto Where Orcamento = '1' and CodigoPC = @p0 and DataPrevista = @p1", vLinha.Cells("colPCodigo").Value, vData)
                If vValor <> 0 Then
                    SQL_Comando(vlADOCom, "Insert into caixa_previsto (CodigoPC, DataPrevista, Valor, Orcamento) values (@p0, @p1, @p2, '1')", vLinha.Cells("colPCodigo").Value, vData, vValor)
                End If
            Next
        Next
        lblGravando.Text = "Previsão gravada em " & Format(Now, "dd/MM/yyyy HH:mm")
        mPNAlert.ShowAlert("Previsão gravada.", mPNAlert.PNAlertType.Success, "")
    End Sub

    ''' <summary>
    ''' Cash flow: the entries due from the month of dtEditIni to the month of dtEditFim, with the
    ''' running forecast balance, the receipts and expenses, the realized balance and what is
    ''' overdue.
    ''' </summary>
    Private Sub btnFluxo_Click(sender As Object, e As EventArgs) Handles btnFluxo.Click
        Dim vDt As DataTable = SQL_Tabela(vlADOCom, "Select cp.*, pc.Descricao, pc.TipoES from caixa_previsto cp left join caixa_planocontas pc on pc.Codigo = cp.CodigoPC " &
                                          "Where cp.Orcamento = '0' and cp.DataPrevista between @p0 and @p1 Order by cp.DataPrevista, cp.Id",
                                          New Date(dtEditIni.Value.Year, dtEditIni.Value.Month, 1), New Date(dtEditFim.Value.Year, dtEditFim.Value.Month, 1).AddMonths(1).AddDays(-1))
        Dim vSaldo, vReceitas, vDespesas, vRealizado, vExecutado, vVencidas As Double
        grdFluxo.Rows.Clear()
        For Each vRow As DataRow In vDt.Rows
            Dim vSinal As Integer = If(vRow("TipoES").ToString = "E", 1, -1)
            Dim vValor As Double = vRow("Valor")
            Dim vPago As Double = vRow("ValorRealizado")
            Dim vData As Date = vRow("DataPrevista")
            vSaldo += vSinal * vValor
            If vSinal = 1 Then vReceitas += vValor Else vDespesas += vValor
            vRealizado += vSinal * vPago
            vExecutado += vPago
            If vData < Today Then vVencidas += Math.Max(vValor - vPago, 0)
            grdFluxo.Rows.Add(vRow("Id"), If(vSinal = 1, "R", "P"), StrConv(Format(vData, "MMMM/yyyy"), VbStrConv.ProperCase), vRow("Participante"), vRow("CodigoPC"),
                              vRow("Descricao"), Moeda(vValor), Moeda(vPago), Moeda(Math.Max(vValor - vPago, 0)), Moeda(vSaldo), vRow("CentroCusto"), vRow("Documento"), Format(vData, "dd/MM/yyyy"))
        Next
        lblTotFCReceitas.Text = Moeda(vReceitas)
        lblTotFCDespesas.Text = Moeda(vDespesas)
        lblTotFCSaldoP.Text = Moeda(vSaldo)
        lblTotPrevistos.Text = Moeda(vReceitas + vDespesas)
        lblTotExecutados.Text = Moeda(vExecutado)
        LblFSaldo.Text = Moeda(vRealizado)
        LblFVencidas.Text = Moeda(vVencidas)
    End Sub

End Class
