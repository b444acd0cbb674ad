' Handles the lookups that fill the internal operation screen: sellers, customers, products,
' stored operations and DFe documents, each found through vlADOCom queries on the usuarios,
' clientes, produtos, opinternac/opinternai, dfec/dfei and tipoopi tables. Search buttons open the
' shared pGeral picker modally and pass the chosen code to the matching Procura_ routine.
' Text-complete events call the same routines, so typed and picked codes follow one path.
' Procura_Operacao and Procura_DFe rebuild a whole screen by calling the seller, customer and
' product lookups in turn and then recalculating totals. Every lookup treats vlADOCom.vIDNew =
' True as "no row found".
Imports MySql.Data.MySqlClient

Partial Public Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the seller picker; all lookup work happens in Find_Vendedor.
    ''' </summary>
    Private Sub btnFindVd_Click(sender As Object, e As EventArgs) Handles btnFindVd.Click
        Find_Vendedor()
    End Sub
    ''' <summary>
    ''' Sets up pGeral with two columns, a title, the table, the LIKE column and an extra filter,
    ''' and then runs its search before showing it. Because vWhere starts with "and", it is appended
    ''' to a condition that pGeral builds itself. After the modal closes, the chosen code is read
    ''' from pGeral.lblCodigo and validated by Procura_Vendedor. pGeral is disposed only after that
    ''' read, because the code comes from one of its labels.
    ''' </summary>
    Private Sub Find_Vendedor()

        pGeral.grdAddColumn("Codigo", "Código", 80, HorizontalAlignment.Center, False, True)
        pGeral.grdAddColumn("Nome", "Nome", 400, HorizontalAlignment.Left, "", True)
        pGeral.lblTitulo.Text = "Pesquisa de Vendedores"
        pGeral.vTabela = "usuarios"
        pGeral.vCampoLike = "Nome"
        pGeral.vWhere = "and Ativo = '1' and Vendedor = '1' "
        pGeral.Processa_Pesquisa()

        cForms.OpenModal(pGeral)

        txtVendedor.Text = pGeral.lblCodigo.Text

        Procura_Vendedor()
        pGeral.Dispose()

        ' Focus goes to fPrincipal and then back to this form, so the form is active again once
        ' the modal picker has closed.
        fPrincipal.Select()
        Me.Select()

    End Sub
    ''' <summary>
    ''' Shows the seller controls and the grid's seller column only when at least one active seller
    ''' exists. If none exists, nothing is changed, so those controls stay as they were.
    ''' </summary>
    Private Sub Verifica_Vendedores()
        Dim vWhere As String = "Where Ativo = '1' and Vendedor = '1' "

        Dim vCampos As String = ""
        Dim vSQL As String = "Select * from usuarios "
        vSQL += vCampos + vWhere
        Dim row As DataRow = vlADOCom.FindRow(vSQL)
        If vlADOCom.vIDNew = False And IsNothing(row) = False Then
            Label12.Visible = True
            txtVendedor.Visible = True
            lblVendedor.Visible = True
            btnFindVd.Visible = True
            grdProdutos.Columns("colbVendedor").Visible = True
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Pads the typed code with cFormat.Digito3 and looks up an active seller. A non-empty code
    ''' that still equals TextAnterior returns early, so repeated TextChangeComplete events do not
    ''' query again. An empty code is always looked up. If no row is found, lblVendedor stays
    ''' cleared and the padded text remains. PreencheVendedor_grdProdutos runs in both cases, so the
    ''' grid is refreshed even when the lookup misses.
    ''' </summary>
    Private Sub Procura_Vendedor()
        txtVendedor.Text = cFormat.Digito3(txtVendedor.Text)

        If txtVendedor.Text = txtVendedor.TextAnterior And txtVendedor.Text <> "" Then Exit Sub

        lblVendedor.Text = ""
        Dim vWhere As String = "Where Codigo = '" & MySqlHelper.EscapeString(txtVendedor.Text) & "' and Ativo = '1' and Vendedor = '1' "

        Dim vCampos As String = ""
        Dim vSQL As String = "Select * from usuarios "
        vSQL += vCampos + vWhere
        Dim row As DataRow = vlADOCom.FindRow(vSQL)
        If vlADOCom.vIDNew = False Then
            txtVendedor.Text = row("Codigo").ToString
            lblVendedor.Text = row("Nome").ToString
        End If
        PreencheVendedor_grdProdutos()
    End Sub
    Private Sub txtVendedor_TextChangeComplete(sender As Object, e As EventArgs) Handles txtVendedor.TextChangeComplete
        Procura_Vendedor()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    'CLIENTES
    Private Sub btnFindCliente_Click(sender As Object, e As EventArgs) Handles btnFindCliente.Click

        pGeral.grdAddColumn("Codigo", "Código", 80, HorizontalAlignment.Center, False, True)
        pGeral.grdAddColumn("Nome", "Nome", 400, HorizontalAlignment.Left, "", True)
        pGeral.lblTitulo.Text = "Pesquisa de Clientes"
        pGeral.vTabela = "clientes"
        pGeral.vCampoLike = "Nome"

        cForms.OpenModal(pGeral)

        txtCodigoCliente.Text = pGeral.lblCodigo.Text
        pGeral.Dispose()

        Procura_Cliente(txtCodigoCliente.Text, False)

        fPrincipal.Select()
        Me.Select()
    End Sub
    ''' <summary>
    ''' Looks up a customer by CPF/CNPJ when varIsCPF is True, and by a six-digit code otherwise.
    ''' Each call starts from a fresh NFeDestinatario and cleared fields. The result is one of three
    ''' outcomes: a registered customer, a placeholder, or nothing.
    ''' </summary>
    Private Sub Procura_Cliente(ByVal varCodigo As String, ByVal varIsCPF As Boolean)
        Dim vWhere As String = ""
        If varIsCPF = True Then
            varCodigo = cFormat.Format_CPFCNPJ(varCodigo, False)
            vWhere = "Where CPF = '" & MySqlHelper.EscapeString(varCodigo) & "' "
            txtCPF.Text = varCodigo
        Else
            varCodigo = cFormat.Digito6(varCodigo)
            vWhere = "Where Codigo = '" & MySqlHelper.EscapeString(varCodigo) & "' "
            txtCodigoCliente.Text = varCodigo
        End If
        ' The reset runs after the normalized value was written to the textbox, so the textbox is
        ' cleared again. Only the found row, or the placeholder branch for CPF, fills the fields
        ' back in.
        varDestinatario = New NFeDestinatario()
        lblCliente.Text = ""
        txtCodigoCliente.Text = ""
        txtCPF.Text = ""
        LblCreditoSuspenso.Visible = False
        '--
        Dim vCampos As String = ""
        Dim vSQL As String = "Select * from clientes "
        vSQL += vCampos + vWhere
        Dim row As DataRow = vlADOCom.FindRow(vSQL)
        '--
        If IsNothing(row) = True Or vlADOCom.vIDNew = True Then
            If varIsCPF = True Then
                If cFormat.Confere_CPF_CNPJ(varCodigo) = True And lblCliente.Text = "" Then
                    LblNFGaucha.Visible = True
                    txtCPF.Text = varCodigo
                    lblCliente.Text = "(cliente sem cadastro)"
                    varDestinatario.CPF = varCodigo
                    varDestinatario.Nome = "(cliente sem cadastro)"
                    varDestinatario.Logradouro = "(nao informado)"
                    varDestinatario.Numero = "(s/n)"
                    varDestinatario.CEP = mVariaveisG.vgEmpresaDados.CEP
                    varDestinatario.Bairro = "(nao informado)"
                    varDestinatario.CodigoMunicipio = mVariaveisG.vgEmpresaDados.CodigoMunicipio
                    varDestinatario.Municipio = mVariaveisG.vgEmpresaDados.Municipio
                    varDestinatario.UF = mVariaveisG.vgEmpresaDados.UF

                End If
            End If
        Else

            '' Verificação de cliente inativo
            Dim vAtivo As String = row("Ativo").ToString
            ' An inactive customer only raises a warning. The fields cleared earlier stay empty,
            ' and varDestinatario stays a new, empty object.
            If vAtivo = "0" Then
                mPNAlert.ShowAlert("Cliente inativo.", mPNAlert.PNAlertType.Warning, "")

            Else
                ' Verifica se o cliente está com crédito suspenso
                txtCodigoCliente.Text = row("Codigo").ToString
                txtCPF.Text = row("CPF").ToString
                lblCliente.Text = row("Nome").ToString
                ' BloquearCredito = "1" only shows the suspended-credit label. It does not stop
                ' the customer from being selected.
                If row("BloquearCredito").ToString = "1" Then
                    LblCreditoSuspenso.Visible = True
                End If
                varDestinatario.CPF = row("CPF").ToString
                varDestinatario.Nome = row("Nome").ToString
                varDestinatario.Logradouro = row("Endereco").ToString
                varDestinatario.Numero = row("Numero").ToString
                varDestinatario.CEP = row("CEP").ToString
                varDestinatario.Bairro = row("Bairro").ToString
                varDestinatario.CodigoMunicipio = row("CodigoMunicipio").ToString
                varDestinatario.Municipio = row("Municipio").ToString
                varDestinatario.UF = row("UF").ToString
                varDestinatario.Telefone = row("Telefone").ToString
                ' ContribuinteICMS defaults to False. A non-empty column value is assigned through
                ' VB's implicit string-to-Boolean conversion.
                varDestinatario.ContribuinteICMS = False
                If row("ContribuinteICMS").ToString <> "" Then
                    varDestinatario.ContribuinteICMS = row("ContribuinteICMS").ToString
                End If
                varDestinatario.InscricaoEstadual = row("InscricaoEstadual").ToString

            End If
        End If

    End Sub

    ''' <summary>
    ''' Both text fields call the same lookup. The CPF field sets varIsCPF so that the lookup
    ''' searches the CPF column instead of Codigo.
    ''' </summary>
    Private Sub txtCodigoCliente_TextChangeComplete(sender As Object, e As EventArgs) Handles txtCodigoCliente.TextChangeComplete
        Procura_Cliente(txtCodigoCliente.Text, False)
    End Sub
    Private Sub txtCPF_TextChangeComplete(sender As Object, e As EventArgs) Handles txtCPF.TextChangeComplete
        Procura_Cliente(txtCPF.Text, True)
    End Sub

    ''' <summary>
    ''' Rebuilds the screen from a DFe header in dfec and its items in dfei, which are linked by
    ''' Id_Referencia "DFE-" plus the id. Setting lblOpOrig to "DFe" before any items are loaded
    ''' makes Procura_Produto skip promotional prices, so items keep the price stored in the
    ''' document.
    ''' </summary>
    Public Sub Procura_DFe(ByVal varIdDFe As Integer)
        Limpa_Tela()
        Dim row As DataRow = vlADOCom.FindRow("dfec", "Id = '" & varIdDFe & "'")
        Procura_Cliente(row("ParticipanteId").ToString, False)
        txtVendedor.Text = row("CodigoVendedor").ToString
        Procura_Vendedor()
        lblOpOrig.Text = "DFe"
        cboTele.SelectedIndex = 0
        Dim dtProds As DataTable = vlADOCom.FillTable("dfei", "Id_Referencia = 'DFE-" & varIdDFe & "'")
        ' The current cell is placed on the first row so that Procura_Produto with row -1 has a
        ' current row to add at. The loop then addresses row x as the item just added.
        grdProdutos.CurrentCell = grdProdutos.Rows(0).Cells("colbCodigoProduto")
        For x As Integer = 0 To dtProds.Rows.Count - 1
            row = dtProds.Rows(x)

            Procura_Produto(row("CodigoProduto"), -1)
            grdProdutos.Rows(x).Cells("colbQuantidade").Value = row("Quantidade").ToString
            grdProdutos.Rows(x).Cells("colbDesconto").Value = cFormat.Moeda(row("PercDesconto").ToString, "0,00", -1)
            grdProdutos.Rows(x).Cells("colbValorUnitario").Value = row("ValorUnitario").ToString
            Calcula_SubTotalItem(x)

            ' When the item carries a money discount, the stored subtotal is the target, and the
            ' percentage is rebuilt from it. For quantity 3 at 10.00 with subtotal 27.00, vTotDesc
            ' is 3 and vPercDesc is 0.1, so "10.0" is tried first.
            If IsNumeric(row("ValorDesconto")) Then
                If row("ValorDesconto") > 0 Then

                    grdProdutos.Rows(x).Cells("colbSubtotal").Value = row("Subtotal").ToString
                    Dim vSubTotal As String = grdProdutos.Rows(x).Cells("colbSubtotal").FormattedValue
                    Dim vTot As Double = grdProdutos.Rows(x).Cells("colbQuantidade").FormattedValue * grdProdutos.Rows(x).Cells("colbValorUnitario").FormattedValue
                    Dim vTotDesc As Double = vTot - (grdProdutos.Rows(x).Cells("colbSubtotal").FormattedValue * 1)
                    Dim vPercDesc As Double = (vTotDesc) / vTot
                    Dim vPercDF = "00000"
                    ' Mid(vPercDF, 1, i) gives the format masks "0.0", "0.00", "0.000" and
                    ' "0.0000". A rate such as 6.5732 is therefore tried as 6.6, 6.57, 6.573 and
                    ' 6.5732 until the recalculated subtotal matches. The stored subtotal is then
                    ' written back either way, so any rounding difference is dropped.
                    For i = 1 To 4
                        grdProdutos.Rows(x).Cells("colbDesconto").Value = Format(vPercDesc * 100, "0." & Mid(vPercDF, 1, i))
                        Calcula_SubTotalItem(x)
                        If cFormat.Moeda(vSubTotal, "", -1) = cFormat.Moeda(grdProdutos.Rows(x).Cells("colbSubtotal").FormattedValue, "", -1) Then Exit For
                    Next
                    grdProdutos.Rows(x).Cells("colbSubtotal").Value = cFormat.Moeda(vSubTotal, "", -1)
                End If
            End If


        Next
        Calcula_Total()
    End Sub

    ''' <summary>
    ''' Reloads a saved operation whose id is already in lblIdOp. The id is kept across Limpa_Tela
    ''' and restored afterwards. The header comes from opinternac. The items come from opinternai,
    ''' linked by Id_Referencia "OPC-" plus the id and joined to usuarios to get the item seller's
    ''' name.
    ''' </summary>
    Public Sub Procura_Operacao()
        Dim varIdOp As String = lblIdOp.Text
        Limpa_Tela()
        lblIdOp.Text = varIdOp
        Dim row As DataRow = vlADOCom.FindRow("opinternac", "Id = '" & MySqlHelper.EscapeString(varIdOp) & "' ")
        lblOpOrig.Text = row("CodigoTipoOp")
        txtVendedor.Text = row("CodigoVendedor").ToString
        Procura_Vendedor()
        cCombobox.SetIndex(cboTele, cFormat.Moeda(row("ValorTele").ToString, "", -1), 0)
        ' Operations without a customer code are reopened by CPF, which can produce the
        ' unregistered-customer placeholder.
        If row("CodigoCliente").ToString = "" Then Procura_Cliente(row("CPF").ToString, True) Else Procura_Cliente(row("CodigoCliente"), False)

        '--- Produtos 
        Dim sSQL As String = "Select *, usuarios.nome as NomeVendedor from opinternai left join usuarios on opinternai.CodigoVendedor = usuarios.codigo Where opinternai.Id_Referencia = 'OPC-" & MySqlHelper.EscapeString(varIdOp) & "' "
        Dim dt As DataTable = vlADOCom.FillTable(sSQL)
        Dim vTotalProduto As Double
        For i = 0 To dt.Rows.Count - 1
            ' vTotalProduto is the price before discount and is kept in colbSubTotalOrig. For
            ' example, 2 units at 15.50 give 31.00, while colbSubtotal holds the saved subtotal
            ' after discount.
            vTotalProduto = dt.Rows(i)("ValorUnitario") * dt.Rows(i)("Quantidade")
            grdProdutos.Rows.Add()
            grdProdutos.Rows(i).Cells("colbId").Value = dt.Rows(i)("Id").ToString
            grdProdutos.Rows(i).Cells("colbItem").Value = dt.Rows(i)("Item").ToString
            grdProdutos.Rows(i).Cells("colbCodigoProduto").Value = dt.Rows(i)("CodigoProduto").ToString
            ' Procura_Produto fills in tax and unit data for row i. The description, quantity,
            ' prices, discount and seller that follow then overwrite its values with those that
            ' were saved.
            Procura_Produto(grdProdutos.Rows(i).Cells("colbCodigoProduto").FormattedValue, i)
            grdProdutos.Rows(i).Cells("colbDescricao").Value = dt.Rows(i)("DescricaoProduto").ToString
            grdProdutos.Rows(i).Cells("colbQuantidade").Value = dt.Rows(i)("Quantidade").ToString
            grdProdutos.Rows(i).Cells("colbUnidade").Value = dt.Rows(i)("Unidade").ToString
            grdProdutos.Rows(i).Cells("colbValorUnitario").Value = cFormat.Moeda(dt.Rows(i)("ValorUnitario").ToString, "", -1)
            grdProdutos.Rows(i).Cells("colbValorUnitarioOriginal").Value = cFormat.Moeda(dt.Rows(i)("ValorUnitario").ToString, "", -1)
            grdProdutos.Rows(i).Cells("colbDesconto").Value = cFormat.Moeda(dt.Rows(i)("Desconto_Perc").ToString, "", -1)
            grdProdutos.Rows(i).Cells("colbSubtotal").Value = cFormat.Moeda(dt.Rows(i)("Subtotal").ToString, "", -1)
            grdProdutos.Rows(i).Cells("colbSubTotalOrig").Value = cFormat.Moeda(vTotalProduto.ToString, "", -1)
            grdProdutos.Rows(i).Cells("colbCodVendedor").Value = dt.Rows(i)("CodigoVendedor").ToString
            grdProdutos.Rows(i).Cells("colbVendedor").Value = dt.Rows(i)("NomeVendedor").ToString
            ' A saved return amount is copied to both the editable and the recorded return cells.
            ' colDigRetorno holds what can still be returned; quantity 5 with 2 returned gives 3.
            If IsNumeric(dt.Rows(i)("Retorno").ToString) Then
                grdProdutos.Rows(i).Cells("colbRetorno").Value = dt.Rows(i)("Retorno").ToString * 1
                grdProdutos.Rows(i).Cells("colbRetornoGravado").Value = dt.Rows(i)("Retorno").ToString * 1
                grdProdutos.Rows(i).Cells("colDigRetorno").Value = (grdProdutos.Rows(i).Cells("colbQuantidade").FormattedValue * 1) - (grdProdutos.Rows(i).Cells("colbRetorno").FormattedValue * 1)

            End If

        Next
        ' The payment summary is loaded only while LblGravado is hidden at this point.
        If Not LblGravado.Visible Then
            'SE ORCAMENTO : Formas de pagamento
            Dim dr As DataRow
            Dim dtPgto As DataTable = vlADOCom.FillTable("pagamentos", "Id_Referencia = 'OPC-" & MySqlHelper.EscapeString(varIdOp) & "' ")
            lblFormaPgto.Text = ""
            For i = 0 To dtPgto.Rows.Count - 1
                dr = dtPgto.Rows(i)

                ' Each description is prefixed with ", ", and Substring(2) then removes the first
                ' separator. For example, ", A, B" becomes "A, B".
                lblFormaPgto.Text += ", " & dr("DescricaoPagamento").ToString
            Next
            If lblFormaPgto.Text <> "" Then lblFormaPgto.Text = lblFormaPgto.Text.Substring(2)
            pnlPagamento.Visible = True
        End If
        ' Switches the screen into the mode for the operation type. Procura_TipoOPI runs
        ' afterwards so that its per-type permissions are applied on top of whatever that mode
        ' enabled.
        Select Case row("CodigoTipoOp").ToString
            Case "PRE"
                btnAPreVenda.PerformClick()
            Case "ORC"
                btnOrcamentoClick()
            Case "VDR"
                LblOperacao.Text = "Condicional"
                btnACondicional.PerformClick()
            Case "VND"
                LblOperacao.Text = "Venda"
                Vender_Click()
        End Select
        Procura_TipoOPI(row("CodigoTipoOp").ToString)

        ' Types starting with "V" are locked for product changes and marked as recorded. "VDR"
        ' keeps the grid editable, which the return columns enabled by Procura_TipoOPI rely on.
        If cFormat.Left(lblOpOrig.Text, 1) = "V" Then
            btnFindProdutos.Enabled = False
            btnExcluirProduto.Enabled = False
            LblGravado.Visible = True
            If lblOpOrig.Text <> "VDR" Then grdProdutos.ReadOnly = True
        End If
        txtObservacao.Text = row("Observacao")
        ' The saved discount is loaded as a money amount, and vDescontoEmReais is set before
        ' Calcula_Total so the total treats it as money rather than a percentage.
        txtDescontoRS.Text = cFormat.Moeda(row("ValorDesconto").ToString, "", -1)
        vDescontoEmReais = True
        Calcula_Total()
    End Sub
    ''' <summary>
    ''' Re-enables all controls first and then disables them according to the tipoopi row, so
    ''' permissions from an earlier type do not carry over. An unknown code leaves everything
    ''' enabled. PermiteAlteracaoProdutos "N" locks the grid and recording. "E" locks only product
    ''' code and quantity, and shows the return columns together with the Estorno and Faturar
    ''' buttons.
    ''' </summary>
    Private Sub Procura_TipoOPI(ByVal varCodigoOPI As String)
        'PermiteAlteracaoCliente,N,N
        'PermiteAlteracaoProdutos,N,N
        'PermiteAlteracaoProdutosQtde,N,S
        'PermiteAlteracaoDescontoProduto,S,N
        'PermiteAlteracaoPreco,S,N
        Habilita_Controles()


        Dim row As DataRow = vlADOCom.FindRow("tipoopi", "Codigo = '" & MySqlHelper.EscapeString(varCodigoOPI) & "'")
        If vlADOCom.vIDNew = False Then
            If row("PermiteAlteracaoCliente").ToString = "N" Then
                txtCodigoCliente.Enabled = False
                txtCPF.Enabled = False
                btnFindCliente.Enabled = False

            End If
            If row("PermiteAlteracaoProdutos").ToString = "N" Then
                grdProdutos.ReadOnly = True
                btnFindProdutos.Enabled = False
                btnExcluirProduto.Enabled = False
                btnGravar.Enabled = False
            End If
            If row("PermiteAlteracaoProdutos").ToString = "E" Then
                grdProdutos.Columns("colbCodigoProduto").ReadOnly = True
                grdProdutos.Columns("colbQuantidade").ReadOnly = True
                grdProdutos.Columns("colbRetorno").Visible = True
                grdProdutos.Columns("colDigRetorno").Visible = True

                btnEstorno.Visible = True
                btnFaturar.Visible = True

            End If
        End If

    End Sub
    Private Sub Procura_ProdReferencia(ByVal varCodigo As String, Optional ByVal varRowProd As Integer = -1)
        Dim row As DataRow
        Dim vContinua As Boolean
    End Sub

    ''' <summary>
    ''' Removes a grid row only when it has a description, which means a row that had been filled
    ''' before. The alert shows what was removed. Row -1 and blank rows are ignored.
    ''' </summary>
    Private Sub RemoveProduto(varRIndex As Integer)
        If varRIndex = -1 Then Exit Sub
        If grdProdutos.Rows(varRIndex).Cells("colbDescricao").FormattedValue <> "" Then
            mPNAlert.ShowAlert("Produto não encontrado", mPNAlert.PNAlertType.Warning, "Excluído : " & grdProdutos.Rows(varRIndex).Cells("colbDescricao").FormattedValue)
            grdProdutos.Rows.Remove(grdProdutos.Rows(varRIndex))
        End If
    End Sub
    ''' <summary>
    ''' Finds a product by internal code or by barcode and writes its price, tax and unit data into
    ''' a grid row. varRowProd -1 means the current row. Empty codes clear the row, and non-numeric
    ''' codes go to Procura_ProdReferencia.
    ''' </summary>
    Private Sub Procura_Produto(ByVal varCodigo As String, Optional ByVal varRowProd As Integer = -1)
        If varCodigo = "" Then
            RemoveProduto(varRowProd)
            grdProdutos.Rows(grdProdutos.Rows.Count - 1).Cells("colbCodigoProduto").Value = ""
            Exit Sub
        End If
        If IsNumeric(varCodigo) = False Then
            Procura_ProdReferencia(varCodigo, varRowProd)
            Exit Sub
        End If
        varCodigo = cFormat.Digito6(varCodigo)
        Dim varWhere As String = "Where (CodigoProduto = '" & MySqlHelper.EscapeString(varCodigo) & "' or CodigoBarras = '" & MySqlHelper.EscapeString(varCodigo) & "') "
        Dim vCampos As String = ""
        vCampos += "Left Join tributacaoicms On tributacaoicms.id = produtos.idicms "

        Dim varCodProduto As String = "CP"
        Dim varQtde As Double = 1
        Dim varRProd As Integer = varRowProd
        ' When the current row is the grid's last row, a blank row is inserted at that index.
        ' varRProd then points at the inserted row, and the last row stays empty for new input.
        If varRowProd = -1 Then 'AddItem _
            If IsNothing(grdProdutos.CurrentRow) Then grdProdutos.CurrentCell = grdProdutos.Rows(0).Cells("colbCodigoProduto")
            varRProd = grdProdutos.CurrentRow.Index
            If grdProdutos.CurrentRow.Index = grdProdutos.Rows.Count - 1 Then grdProdutos.Rows.Insert(grdProdutos.Rows.Count - 1, New Object() {""})

        End If
        ' A numeric quantity already typed in the row is kept. Otherwise, varQtde stays 1.
        If IsNumeric(grdProdutos.Rows(varRProd).Cells("colbQuantidade").FormattedValue) Then varQtde = grdProdutos.Rows(varRProd).Cells("colbQuantidade").FormattedValue


        Dim vSQL As String
        Dim row As DataRow
Loop_Pesq:
        vSQL = "Select * from produtos "
        vSQL += vCampos + varWhere
        row = vlADOCom.FindRow(vSQL)
        ' On a miss, a code starting with "2" is retried once as a "Balanca" code. Characters 8 to
        ' 12 give the quantity in thousandths, and the first 7 characters become the barcode. For
        ' 2123456001500 the quantity is 1500/1000 + 0.0001 = 1.5001, and the search uses
        ' "2123456". The varCodProduto check stops a second retry. Conversion errors fall through
        ' to removing the row.
        If vlADOCom.vIDNew = True Then
            If varCodProduto = "CP" And Mid(varCodigo, 1, 1) = "2" Then
                varCodProduto = "Balanca"
                Try

                    varQtde = CDbl(Mid(varCodigo, 8, 5)) / 1000 + 0.0001
                    varCodigo = Mid(varCodigo, 1, 7)
                    varWhere = "Where CodigoBarras = '" & MySqlHelper.EscapeString(varCodigo) & "' "
                    GoTo Loop_Pesq
                Catch ex As Exception
                End Try
            End If
            RemoveProduto(varRProd)
            Exit Sub

        End If
        grdProdutos.Rows(varRProd).Cells("colbCodigoProduto").Value = row("CodigoProduto").ToString
        grdProdutos.Rows(varRProd).Cells("colbDescricao").Value = row("Descricao").ToString

        grdProdutos.Rows(varRProd).Cells("colbValorUnitario").Value = cFormat.Moeda(row("PrecoVenda").ToString, "", -1)
        grdProdutos.Rows(varRProd).Cells("colbValorUnitarioOriginal").Value = grdProdutos.Rows(varRProd).Cells("colbValorUnitario").FormattedValue
        ' Promotional prices are skipped for DFe imports so that the imported document keeps its
        ' own prices.
        If lblOpOrig.Text <> "DFe" Then
            If IsNumeric(row("PrecoPromocao").ToString) Then
                ' A promotion needs a numeric price and a valid start date that has already
                ' passed. If a valid end date exists, the promotion runs through that day.
                ' Without one, the promotion is open-ended.
                If IsDate(row("DataEntradaPromocao").ToString) Then
                    If row("DataEntradaPromocao").ToString <= Date.Now Then
                        If IsDate(row("DataFimPromocao").ToString) Then
                            If row("DataFimPromocao").ToString >= Date.Today Then
                                grdProdutos.Rows(varRProd).Cells("colbValorUnitario").Value = cFormat.Moeda(row("PrecoPromocao").ToString, "", -1)
                                grdProdutos.Rows(varRProd).Cells("colbDescricao").Value = "(P) - " & row("Descricao").ToString
                                grdProdutos.Rows(varRProd).Cells("colbDescricao").Style.ForeColor = Color.Green
                            End If
                        Else
                            grdProdutos.Rows(varRProd).Cells("colbValorUnitario").Value = cFormat.Moeda(row("PrecoPromocao").ToString, "", -1)
                            grdProdutos.Rows(varRProd).Cells("colbDescricao").Value = "(P) - " & row("Descricao").ToString
                            grdProdutos.Rows(varRProd).Cells("colbDescricao").Style.ForeColor = Color.Green
                        End If
                    End If
                End If
            End If
        End If

        grdProdutos.Rows(varRProd).Cells("colbUnidade").Value = row("Unidade").ToString
        ' New items take the seller currently shown in the header.
        grdProdutos.Rows(varRProd).Cells("colbCodVendedor").Value = txtVendedor.Text
        grdProdutos.Rows(varRProd).Cells("colbVendedor").Value = lblVendedor.Text

        grdProdutos.Rows(varRProd).Cells("colbQuantidade").Value = varQtde
        ' Quantities from "Balanca" codes are shown with three decimals, so 1.5001 appears as
        ' 1.500.
        If varCodProduto = "Balanca" Then grdProdutos.Rows(varRProd).Cells("colbQuantidade").Value = Format(varQtde, "0.000")

        grdProdutos.Rows(varRProd).Cells("colbDesconto").Value = "0"
        grdProdutos.Rows(varRProd).Cells("colbCST").Value = row("CSOSN").ToString
        ' The CST column holds CSOSN by default and cstICMS when the company's CRT is "3". Later
        ' steps read the value from the cell.
        If mVariaveisG.vgEmpresaDados.CRT = "3" Then
            grdProdutos.Rows(varRProd).Cells("colbCST").Value = row("cstICMS").ToString
        End If
        Dim varCSOSN As String = grdProdutos.Rows(varRProd).Cells("colbCST").FormattedValue


        grdProdutos.Rows(varRProd).Cells("colbNCM").Value = row("NCM_SH").ToString
        Dim varTST As String = "C010,C060,C0500,C0201,C0202,"
        ' Membership is tested by searching for "C" plus the code inside varTST. "060" matches
        ' "C060" and takes CFOP 5405 with the ST rate and MVA. "102" does not match, so it takes
        ' 5102, and ICMS base and rate are filled only when CRT is "3".
        If InStr(varTST, "C" & varCSOSN) <> 0 Then
            grdProdutos.Rows(varRProd).Cells("colbCFOP").Value = "5405"
            grdProdutos.Rows(varRProd).Cells("colbAliquotaICMSST").Value = row("PercICMSST").ToString
            grdProdutos.Rows(varRProd).Cells("colbMVA").Value = row("MVA").ToString

        Else
            grdProdutos.Rows(varRProd).Cells("colbCFOP").Value = "5102"
            If mVariaveisG.vgEmpresaDados.CRT = "3" Then
                grdProdutos.Rows(varRProd).Cells("colbBaseICMS").Value = row("BaseICMSTrib").ToString
                grdProdutos.Rows(varRProd).Cells("colbAliquotaICMS").Value = row("PercICMSTrib").ToString
            Else
                grdProdutos.Rows(varRProd).Cells("colbBaseICMS").Value = "0"
                grdProdutos.Rows(varRProd).Cells("colbAliquotaICMS").Value = "0"
            End If

        End If
        grdProdutos.Rows(varRProd).Cells("colbCSTPIS").Value = row("CST_PISs").ToString

        Calcula_SubTotalItem(varRProd)
    End Sub

    ''' <summary>
    ''' Validates what was typed into the grid's seller cell on the current row. The padded text is
    ''' tried first as an active seller code, then as part of an active seller's name. The code cell
    ''' keeps the padded text until a name match replaces it with the real code. If neither search
    ''' matches, the name cell stays empty.
    ''' </summary>
    Public Sub Procura_VendedorGrdProdutos()
        Dim varRProd As Integer = grdProdutos.CurrentRow.Index
        Dim vCodVd As String = cFormat.Digito3(grdProdutos.Rows(varRProd).Cells("colbVendedor").FormattedValue)
        grdProdutos.Rows(varRProd).Cells("colbCodVendedor").Value = vCodVd
        grdProdutos.Rows(varRProd).Cells("colbVendedor").Value = ""
        If Trim(vCodVd) = "" Then Exit Sub

        Dim xrow As DataRow = vlADOCom.FindRow("Usuarios", "Codigo = '" & MySqlHelper.EscapeString(vCodVd) & "' And Ativo = '1' And Vendedor = '1'")
        If vlADOCom.vIDNew = False Then
            grdProdutos.Rows(varRProd).Cells("colbVendedor").Value = xrow("Nome").ToString

        Else
            xrow = vlADOCom.FindRow("Usuarios", "Nome like '%" & MySqlHelper.EscapeString(vCodVd) & "%' And Ativo = '1' And Vendedor = '1'")
            If vlADOCom.vIDNew = False Then
                grdProdutos.Rows(varRProd).Cells("colbVendedor").Value = xrow("Nome").ToString
                grdProdutos.Rows(varRProd).Cells("colbCodVendedor").Value = xrow("Codigo").ToString
            End If
        End If
    End Sub

End Class
