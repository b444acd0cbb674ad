Imports MySql.Data.MySqlClient

Partial Public Class fOperacoesInt

    ' Drag offsets of the title label (X, Y) and of the title panel (mXJan, mYJan).
    Dim X, Y, mXJan, mYJan As Integer
    ''' <summary>
    ''' True when the header discount was last typed in R$, False when in %.
    ''' </summary>
    Dim vDescontoEmReais As Boolean = False
    ''' <summary>
    ''' The screen's size and place before it was maximised, put back by btnMax.
    ''' </summary>
    Dim vBoundsNormal As Rectangle

    ''' <summary>
    ''' Quantity times unit price into colbSubTotalOrig, and less the row's discount % into
    ''' colbSubtotal.
    ''' </summary>
    Private Sub Calcula_SubTotalItem(ByVal varLinha As Integer)
        With grdProdutos.Rows(varLinha)
            Dim vBruto As Double = Numero(.Cells("colbQuantidade").FormattedValue) * Numero(.Cells("colbValorUnitario").FormattedValue)
            .Cells("colbSubTotalOrig").Value = cFormat.Moeda(vBruto, "0,00", 2)
            .Cells("colbSubtotal").Value = cFormat.Moeda(Math.Round(vBruto * (1 - Numero(.Cells("colbDesconto").FormattedValue) / 100), 2), "0,00", 2)
        End With
    End Sub

    ''' <summary>
    ''' The items' subtotal, the header discount (the one typed, in R$ or in %, gives the other), the
    ''' delivery fee chosen in cboTele, and the net total.
    ''' </summary>
    Private Sub Calcula_Total()
        Dim vSubTotal As Double = 0
        For Each vLinha As DataGridViewRow In grdProdutos.Rows
            If Not vLinha.IsNewRow Then vSubTotal += Numero(vLinha.Cells("colbSubtotal").FormattedValue)
        Next
        Dim vDescontoRS As Double
        If vDescontoEmReais Then
            vDescontoRS = Numero(txtDescontoRS.Text)
            txtDscntPrcnt.Text = If(vDescontoRS <> 0 And vSubTotal <> 0, Format(vDescontoRS / vSubTotal * 100, "0.00"), "")
        Else
            vDescontoRS = Math.Round(vSubTotal * Numero(txtDscntPrcnt.Text) / 100, 2)
            txtDescontoRS.Text = If(vDescontoRS <> 0, cFormat.Moeda(vDescontoRS, "", 2), "")
        End If
        lblSubTotal.Text = cFormat.Moeda(vSubTotal, "0,00", 2)
        lblTotalLiquido.Text = cFormat.Moeda(vSubTotal - vDescontoRS + Numero(cboTele.Text.Trim), "0,00", 2)
        lblTotalCheckOut.Text = lblTotalLiquido.Text
    End Sub

    ''' <summary>
    ''' Removes the current item, unless the operation's products are locked.
    ''' </summary>
    Private Sub Excluir_ItemGrdProdutos()
        If grdProdutos.ReadOnly Or grdProdutos.Columns("colbCodigoProduto").ReadOnly Then Exit Sub
        If IsNothing(grdProdutos.CurrentRow) OrElse grdProdutos.CurrentRow.IsNewRow Then Exit Sub
        grdProdutos.Rows.Remove(grdProdutos.CurrentRow)
        Calcula_Total()
    End Sub

    Private Sub PreencheVendedor_grdProdutos()
        For Each vLinha As DataGridViewRow In grdProdutos.Rows
            If vLinha.IsNewRow Then Continue For
            vLinha.Cells("colbCodVendedor").Value = txtVendedor.Text
            vLinha.Cells("colbVendedor").Value = lblVendedor.Text
        Next
    End Sub

    ''' <summary>
    ''' The checkout layout: the whole screen, no side menu, the logo beside the items and the net
    ''' total in large print.
    ''' </summary>
    Private Sub MaximizeCheckOut()
        If btnMax.IconChar <> FontAwesome.Sharp.IconChar.WindowRestore Then btnMax_Click(btnMax, EventArgs.Empty)
        pnlMenuL.Visible = False
        pnlLogo.Visible = True
        pnlLogo.Width = Math.Max(pnlBody.Width - grdProdutos.Right - 20, 0)
        ' The large total below its caption, under the net total, growing up into free space only.
        Dim vAltura As Integer = Label11.Height + lblTotalCheckOut.PreferredHeight
        pnlSubtotal.SetBounds(pnlSubtotal.Left, Math.Max(pnlSubtotal.Bottom - vAltura, lblTotalLiquido.Bottom), pnlSubtotal.Width, vAltura)
        pnlSubtotal.Visible = True
    End Sub

    ''' <summary>
    ''' Saves the operation on screen: opinternac with its type from the mode (PRE, VND, VDR), its
    ''' items as opinternai under 'OPC-' and its id (a reloaded operation is updated and its items
    ''' written again). An empty operation, or a discount above DescontoMaximo by a user without
    ''' DescontoSuperior, is refused.
    ''' </summary>
    Private Function Grava_Registro() As Boolean
        Dim vItens = grdProdutos.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("colbDescricao").FormattedValue <> "").ToList
        If vItens.Count = 0 Then
            mPNAlert.ShowAlert("Nenhum produto informado.", mPNAlert.PNAlertType.Warning, "")
            Return False
        End If
        Calcula_Total()

        Dim vBruto As Double = vItens.Sum(Function(r) Numero(r.Cells("colbSubTotalOrig").FormattedValue))
        Dim vProdutos As Double = Numero(lblSubTotal.Text)
        Dim vDesconto As Double = Numero(txtDescontoRS.Text)
        If vBruto > 0 AndAlso Math.Round((vBruto - vProdutos + vDesconto) / vBruto * 100, 2) > varDescontoMaximo AndAlso Not cPermissoes.DescontoSuperior Then
            mPNAlert.ShowAlert("Desconto acima do máximo permitido.", mPNAlert.PNAlertType.Warning, "Máximo: " & varDescontoMaximo & "%")
            Return False
        End If

        Dim vTipo As String
        Select Case LblOperacao.Text
            Case "Venda" : vTipo = "VND"
            Case "Condicional" : vTipo = "VDR"
            Case "Orçamento" : vTipo = "ORC"
            Case Else : vTipo = "PRE"
        End Select

        Dim vRow As DataRow = If(IsNumeric(lblIdOp.Text), vlADOCom.FindRow("opinternac", CInt(lblIdOp.Text).ToString), vlADOCom.FindRow("opinternac", "+"))
        If IsNothing(vRow) Then Return False
        Dim vNovo As Boolean = vlADOCom.vIDNew
        If vNovo Then vRow("Data") = Now
        vRow("CodigoTipoOp") = vTipo
        vRow("CodigoCliente") = txtCodigoCliente.Text
        vRow("CPF") = txtCPF.Text
        vRow("CodigoVendedor") = txtVendedor.Text
        vRow("ValorTele") = Numero(cboTele.Text.Trim)
        vRow("ValorProdutos") = vProdutos
        vRow("ValorDesconto") = vDesconto
        vRow("ValorTotal") = Numero(lblTotalLiquido.Text)
        vRow("Observacao") = txtObservacao.Text
        vRow("IdOrigem") = lblIDCondicional.Text
        If Not vlADOCom.UpdateRow(vlADOCom.vRowBuilder) Then
            mPNAlert.ShowAlert("Não foi possível gravar.", mPNAlert.PNAlertType.Error, vlADOCom.vMessage)
            Return False
        End If
        Dim vId As Integer = vlADOCom.GetRowID()

        SQL_Comando(vlADOCom, "Delete from opinternai Where Id_Referencia = @p0", "OPC-" & vId)
        For i As Integer = 0 To vItens.Count - 1
            With vItens(i)
                Dim vItem As DataRow = vlADOCom.FindRow("opinternai", "+")
                vItem("Id_Referencia") = "OPC-" & vId
                vItem("Item") = i + 1
                vItem("CodigoProduto") = .Cells("colbCodigoProduto").FormattedValue
                vItem("DescricaoProduto") = .Cells("colbDescricao").FormattedValue
                vItem("Quantidade") = Numero(.Cells("colbQuantidade").FormattedValue)
                vItem("Unidade") = .Cells("colbUnidade").FormattedValue
                vItem("ValorUnitario") = Numero(.Cells("colbValorUnitario").FormattedValue)
                vItem("Desconto_Perc") = Numero(.Cells("colbDesconto").FormattedValue)
                vItem("Subtotal") = Numero(.Cells("colbSubtotal").FormattedValue)
                vItem("CodigoVendedor") = .Cells("colbCodVendedor").FormattedValue
                If IsNumeric(.Cells("colbRetorno").FormattedValue) Then vItem("Retorno") = CDbl(.Cells("colbRetorno").FormattedValue)
                vlADOCom.UpdateRow(vlADOCom.vRowBuilder)
                .Cells("colbId").Value = vlADOCom.GetRowID()
                .Cells("colbItem").Value = i + 1
            End With
        Next

        lblIdOp.Text = vId
        lblOpOrig.Text = vTipo
        LblGravado.Visible = True
        Return True
    End Function

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        If Not Grava_Registro() Then Exit Sub
        mPNAlert.ShowAlert(LblOperacao.Text & " gravada.", mPNAlert.PNAlertType.Success, "Nº " & lblIdOp.Text)
        If LblOperacao.Text = "Venda" Then btnGravar.Enabled = False
    End Sub

    Private Sub btnDesfazer_Click(sender As Object, e As EventArgs) Handles btnDesfazer.Click
        Limpa_Tela()
    End Sub

    Private Sub grdProdutos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdProdutos.CellBeginEdit
        varValorAnteriorCell = grdProdutos.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue
    End Sub

    ''' <summary>
    ''' A code typed goes through Procura_Produto, a seller through Procura_VendedorGrdProdutos, the
    ''' quantity coming back of a consignment sets what is left to invoice, and quantity, price and
    ''' discount edits recalculate the item; the totals follow.
    ''' </summary>
    Private Sub grdProdutos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdProdutos.CellEndEdit
        ' Under Mono the new row only becomes a real row (holding what was typed) after this event.
        If grdProdutos.Rows(e.RowIndex).IsNewRow Then
            BeginInvoke(Sub() grdProdutos_CellEndEdit(sender, e))
            Exit Sub
        End If
        Dim vCelula As DataGridViewCell = grdProdutos.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Select Case grdProdutos.Columns(e.ColumnIndex).Name
            Case "colbCodigoProduto"
                If vCelula.FormattedValue = varValorAnteriorCell And vCelula.FormattedValue <> "" Then Exit Sub
                Procura_Produto(vCelula.FormattedValue, e.RowIndex)
                btnExcluirProduto.Enabled = True
            Case "colbVendedor"
                Procura_VendedorGrdProdutos()
            Case "colDigRetorno"
                Dim vQtde As Double = Numero(grdProdutos.Rows(e.RowIndex).Cells("colbQuantidade").FormattedValue)
                Dim vRetorno As Double = Math.Min(Math.Max(Numero(vCelula.FormattedValue), 0), vQtde)
                vCelula.Value = vRetorno
                grdProdutos.Rows(e.RowIndex).Cells("colbRetorno").Value = vQtde - vRetorno
            Case "colbQuantidade", "colbValorUnitario", "colbDesconto", "colbSubtotal"
                Calcula_SubTotalItem(e.RowIndex)
        End Select
        Calcula_Total()
    End Sub

    Private Sub grdProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdProdutos.KeyDown
        If e.KeyCode = Keys.Delete Then
            Excluir_ItemGrdProdutos()
            e.Handled = True
        End If
    End Sub

    Private Sub btnExcluirProduto_Click(sender As Object, e As EventArgs) Handles btnExcluirProduto.Click
        Excluir_ItemGrdProdutos()
    End Sub

    Private Sub txtDescontoRS_TextChangeComplete(sender As Object, e As EventArgs) Handles txtDescontoRS.TextChangeComplete
        vDescontoEmReais = True
        Calcula_Total()
    End Sub

    Private Sub txtDscntPrcnt_TextChangeComplete(sender As Object, e As EventArgs) Handles txtDscntPrcnt.TextChangeComplete
        vDescontoEmReais = False
        Calcula_Total()
    End Sub

    ''' <summary>
    ''' Product search; the chosen product is added as a new item.
    ''' </summary>
    Private Sub btnFindProdutos_Click(sender As Object, e As EventArgs) Handles btnFindProdutos.Click, btnAProdutos.Click
        pGeral.grdAddColumn("CodigoProduto", "Código", 100, HorizontalAlignment.Center, "", True)
        pGeral.grdAddColumn("Descricao", "Descrição", 360, HorizontalAlignment.Left, "", True)
        pGeral.grdAddColumn("PrecoVenda", "Preço", 100, HorizontalAlignment.Right, "N2", True)
        pGeral.lblTitulo.Text = "Pesquisa de Produtos"
        pGeral.vTabela = "produtos"
        pGeral.vCampoLike = "Descricao"
        pGeral.vWhere = "and Ativo = '1' "

        cForms.OpenModal(pGeral)
        Dim vCodigo As String = pGeral.lblCodigo.Text
        pGeral.Dispose()

        If vCodigo <> "" Then
            grdProdutos.CurrentCell = grdProdutos.Rows(grdProdutos.Rows.Count - 1).Cells("colbCodigoProduto")
            Procura_Produto(vCodigo, -1)
            Calcula_Total()
        End If
        fPrincipal.Select()
        Me.Select()
    End Sub

    ''' <summary>
    ''' Registers the buyer whose CPF/CNPJ is on screen as a customer (asking only for the name) and
    ''' selects it; a number already registered is just selected.
    ''' </summary>
    Private Sub btnAddCliente_Click(sender As Object, e As EventArgs) Handles btnAddCliente.Click
        Dim vCPF As String = cFormat.Format_CPFCNPJ(txtCPF.Text, False)
        If Not cFormat.Confere_CPF_CNPJ(vCPF) Then
            mPNAlert.ShowAlert("Informe um CPF/CNPJ válido.", mPNAlert.PNAlertType.Warning, "")
            Exit Sub
        End If
        Dim vCodigo As String = Codigo_ClienteCPF(vCPF)
        If vCodigo = "" Then
            Dim vNome As String = InputBox("Nome do cliente:", "Novo cliente").Trim
            If vNome = "" Then Exit Sub
            Dim vRow As DataRow = vlADOCom.FindRow("clientes", "+")
            vRow("Nome") = vNome
            vRow("CPF") = vCPF
            vRow("Ativo") = "1"
            vRow("CEP") = vgEmpresaDados.CEP
            vRow("CodigoMunicipio") = vgEmpresaDados.CodigoMunicipio
            vRow("Municipio") = vgEmpresaDados.Municipio
            vRow("UF") = vgEmpresaDados.UF
            vlADOCom.UpdateRow(vlADOCom.vRowBuilder)
            vCodigo = vlADOCom.SetCodigo("Codigo", "000000")
        End If
        Procura_Cliente(vCodigo, False)
    End Sub

    Private Function Codigo_ClienteCPF(ByVal varCPF As String) As String
        Dim vDt As DataTable = SQL_Tabela(vlADOCom, "Select Codigo from clientes Where CPF = @p0", varCPF)
        Return If(vDt.Rows.Count = 0, "", vDt.Rows(0)("Codigo").ToString)
    End Function

    ''' <summary>
    ''' Prints the operation on screen (no fiscal document is transmitted here).
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim vlCaminhoHTML As String = Funcoes.App_Path() & "\Relatorios\Vendas\PDF3-OperacaoInterna.html"
        If Not cFile.Exists(vlCaminhoHTML) Then
            mPNAlert.ShowAlert("Relatório indisponível.", mPNAlert.PNAlertType.Error, vlCaminhoHTML)
            Exit Sub
        End If
        Dim vlObjPDF As New cPDF
        vlObjPDF.JSonObj = mForms.cForms.Form2JSon(Me)
        vlObjPDF.DatatableObj.Add(mForms.cForms.GridviewToDataTable(Me.grdProdutos, -1))
        vlObjPDF.Imprime_HTML(vlCaminhoHTML)
        vlObjPDF.PDFOpen(vlObjPDF.HTMLMascara, True)
    End Sub

    ''' <summary>
    ''' Records what came back of a consignment: each item's quantity left to invoice (Retorno).
    ''' </summary>
    Private Sub btnEstorno_Click(sender As Object, e As EventArgs) Handles btnEstorno.Click
        For Each vLinha As DataGridViewRow In grdProdutos.Rows
            If vLinha.IsNewRow OrElse Not IsNumeric(vLinha.Cells("colbRetorno").FormattedValue) OrElse Not IsNumeric(vLinha.Cells("colbId").FormattedValue) Then Continue For
            SQL_Comando(vlADOCom, "Update opinternai set Retorno = @p0 Where Id = @p1", CDbl(vLinha.Cells("colbRetorno").FormattedValue), CInt(vLinha.Cells("colbId").FormattedValue))
            vLinha.Cells("colbRetornoGravado").Value = vLinha.Cells("colbRetorno").FormattedValue
        Next
        mPNAlert.ShowAlert("Retorno gravado.", mPNAlert.PNAlertType.Success, "")
    End Sub

    ''' <summary>
    ''' Maximises or restores by the state the icon keeps (Mono reads WindowState as Normal again
    ''' after a maximise); restoring puts back the size and place the screen had.
    ''' </summary>
    Private Sub btnMax_Click(sender As Object, e As EventArgs) Handles btnMax.Click
        If btnMax.IconChar = FontAwesome.Sharp.IconChar.WindowRestore Then
            Hide()
            WindowState = FormWindowState.Normal
            Bounds = vBoundsNormal
            Show()
            btnMax.IconChar = FontAwesome.Sharp.IconChar.WindowMaximize
        Else
            vBoundsNormal = Bounds
            WindowState = FormWindowState.Maximized
            btnMax.IconChar = FontAwesome.Sharp.IconChar.WindowRestore
        End If
    End Sub

    Private Sub picIcon_Click(sender As Object, e As EventArgs) Handles picIcon.Click
        MaximizeCheckOut()
    End Sub

End Class
