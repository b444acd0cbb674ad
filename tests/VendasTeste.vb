''' <summary>
''' Exercises the internal-operations sales form end to end against seeded database rows. xUnit
''' builds a new instance for each test, so the constructor wipes and reseeds products, clients and
''' every operation and document table, then opens a fresh form; Dispose closes that form and any
''' alert notices. Digita, Itens and Celula simulate typing into the items grid and reading its
''' formatted cells, and private handlers are reached through Invoca, because setting Text alone
''' does not raise the form's TextChangeComplete events. The tests cover item lookup and totals,
''' client lookup, saving and reopening operations, DFe import, consignment billing and the discount
''' permission.
''' </summary>
<Collection("Corcel")>
Public Class VendasTeste
    Implements IDisposable

    Private ReadOnly vTela As fOperacoesInt

    Public Sub New()
        ' Only products with codes starting 0001 and clients starting 0009 are removed, but all
        ' operation and DFe rows go, so saved ids and counts start from a clean slate.
        Ambiente.SQL("Delete from produtos Where CodigoProduto like '0001%'; Delete from clientes Where Codigo like '0009%'; Delete from opinternac; Delete from opinternai; Delete from dfec; Delete from dfei")
        Ambiente.SQL("Insert into produtos (CodigoProduto, CodigoBarras, Descricao, Unidade, PrecoVenda) values " &
                     "('000101', '', 'Caneta', 'UN', 10), ('000102', '7890000001020', 'Caderno', 'UN', 5.5), ('000103', '2000103', 'Queijo', 'KG', 40)")
        ' The promotion runs from three days ago up to today, which tests that an end date equal
        ' to today still applies.
        Ambiente.SQL("Insert into produtos (CodigoProduto, Descricao, Unidade, PrecoVenda, PrecoPromocao, DataEntradaPromocao, DataFimPromocao) values ('000104', 'Borracha', 'UN', 2, 1.5, CURDATE() - INTERVAL 3 DAY, CURDATE())")
        ' The first client has a valid CPF and is active; the second is inactive, for the refusal
        ' case.
        Ambiente.SQL("Insert into clientes (Codigo, Nome, CPF, Ativo) values ('000901', 'Maria Souza', '529.982.247-25', '1'), ('000902', 'Inativo', '', '0')")
        vTela = Abre()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        vTela.Close()
        FechaAlertas()
    End Sub

    Private Shared Function Abre() As fOperacoesInt
        Dim vNova As New fOperacoesInt
        vNova.Show()
        ' The form's Activated handler is called directly because Show in a test does not reliably
        ' activate the window.
        Invoca(vNova, "fMe_Activated", vNova, EventArgs.Empty)
        Return vNova
    End Function

    ''' <summary>
    ''' Types varTexto into a cell of the items grid and ends the edit, as a user does.
    ''' </summary>
    Private Shared Sub Digita(ByVal varTela As fOperacoesInt, ByVal varLinha As Integer, ByVal varColuna As String, ByVal varTexto As String)
        Dim vGrade As DataGridView = varTela.grdProdutos
        vGrade.CurrentCell = vGrade.Rows(varLinha).Cells(varColuna)
        ' BeginEdit(True) selects the cell text, so the assigned text replaces it instead of being
        ' appended.
        vGrade.BeginEdit(True)
        vGrade.EditingControl.Text = varTexto
        ' EndEdit commits the value, which is what sets off the grid's validation and lookup
        ' handlers; DoEvents then processes any messages they queued.
        vGrade.EndEdit()
        Application.DoEvents()
    End Sub

    Private Shared Sub Itens(ByVal varTela As fOperacoesInt, ParamArray varCodigos() As String)
        For Each vCodigo In varCodigos
            ' Every code is typed into the last row, the empty entry row. After each accepted code
            ' it is filled, and a new empty row follows it.
            Digita(varTela, varTela.grdProdutos.Rows.Count - 1, "colbCodigoProduto", vCodigo)
        Next
    End Sub

    Private Shared Function Celula(ByVal varTela As fOperacoesInt, ByVal varLinha As Integer, ByVal varColuna As String) As String
        Return varTela.grdProdutos.Rows(varLinha).Cells(varColuna).FormattedValue.ToString
    End Function

    <Fact>
    Public Sub Itens_CodigoBarrasEBalancaComQuantidadeEDescontoDaoOsTotais()
        ' The third code begins with Queijo's stored barcode 2000103, and the asserted quantity of
        ' 1,500 comes from the digits after it.
        Itens(vTela, "101", "7890000001020", "2000103015008")
        Assert.Equal({"Caneta", "Caderno", "Queijo"}, {Celula(vTela, 0, "colbDescricao"), Celula(vTela, 1, "colbDescricao"), Celula(vTela, 2, "colbDescricao")})
        Assert.Equal("1,500", Celula(vTela, 2, "colbQuantidade"))
        Digita(vTela, 0, "colbQuantidade", "3")
        Digita(vTela, 1, "colbDesconto", "10")
        ' Subtotals: 3 × 10 = 30,00; 5,50 less 10% = 4,95; Queijo 1,5 × 40 = 60,00. The items
        ' total is therefore 94,95.
        Assert.Equal("30,00", Celula(vTela, 0, "colbSubtotal"))
        Assert.Equal("4,95", Celula(vTela, 1, "colbSubtotal"))
        Assert.Equal("94,95", vTela.lblSubTotal.Text)
        vTela.txtDscntPrcnt.Text = "5"
        Invoca(vTela, "txtDscntPrcnt_TextChangeComplete", vTela.txtDscntPrcnt, EventArgs.Empty)
        ' 5% of 94,95 is 4,7475, shown rounded as 4,75, leaving 94,95 − 4,75 = 90,20.
        Assert.Equal("4,75", vTela.txtDescontoRS.Text)
        Assert.Equal("90,20", vTela.lblTotalLiquido.Text)
        vTela.txtDescontoRS.Text = "10"
        Invoca(vTela, "txtDescontoRS_TextChangeComplete", vTela.txtDescontoRS, EventArgs.Empty)
        ' A fixed discount of 10,00 replaces the percentage, so checkout is 94,95 − 10 = 84,95.
        Assert.Equal("84,95", vTela.lblTotalCheckOut.Text)

        Digita(vTela, 1, "colbCodigoProduto", "999999")
        ' An unknown code typed over row 1 leaves three rows, so the next Itens call types into
        ' index 2, where Borracha then appears.
        Assert.Equal(3, vTela.grdProdutos.Rows.Count)
        Assert.StartsWith("Produto não encontrado", UltimoAlerta())

        ' A promotion that ends today still gives its price.
        Itens(vTela, "104")
        Assert.Equal("(P) - Borracha", Celula(vTela, 2, "colbDescricao"))
        Assert.Equal("1,50", Celula(vTela, 2, "colbValorUnitario"))
    End Sub

    <Fact>
    Public Sub Pesquisa_ProdutoEscolhidoEntraComoNovoItem()
        Itens(vTela, "101", "102")
        Digita(vTela, 0, "colbQuantidade", "3")
        ' The answer for the modal product search is queued before the button handler opens it.
        EscolheNaPesquisa("000103")
        Invoca(vTela, "btnFindProdutos_Click", vTela.btnFindProdutos, EventArgs.Empty)
        Assert.Equal({"Caneta", "Caderno", "Queijo"}, {Celula(vTela, 0, "colbDescricao"), Celula(vTela, 1, "colbDescricao"), Celula(vTela, 2, "colbDescricao")})
        ' Total: 3 × 10 + 5,50 + Queijo at 40 for one unit = 75,50.
        Assert.Equal("75,50", vTela.lblTotalLiquido.Text)
    End Sub

    <Fact>
    Public Sub Cliente_PorCodigoPorCPFSemCadastroEInativoRecusado()
        vTela.txtCodigoCliente.Text = "901"
        ' The short code "901" is expected to be padded to 000901 and resolved to the client's
        ' name.
        Invoca(vTela, "txtCodigoCliente_TextChangeComplete", vTela.txtCodigoCliente, EventArgs.Empty)
        Assert.Equal("Maria Souza", vTela.lblCliente.Text)
        Assert.Equal("000901", vTela.txtCodigoCliente.Text)

        vTela.txtCPF.Text = "11144477735"
        ' A CPF with valid check digits but no client row is accepted as an unregistered buyer and
        ' reformatted with punctuation; the next CPF, differing only in the last digit, leaves the
        ' label empty.
        Invoca(vTela, "txtCPF_TextChangeComplete", vTela.txtCPF, EventArgs.Empty)
        Assert.Equal("(cliente sem cadastro)", vTela.lblCliente.Text)
        Assert.Equal("111.444.777-35", vTela.txtCPF.Text)

        vTela.txtCPF.Text = "11144477736"
        Invoca(vTela, "txtCPF_TextChangeComplete", vTela.txtCPF, EventArgs.Empty)
        Assert.Equal("", vTela.lblCliente.Text)

        vTela.txtCodigoCliente.Text = "902"
        Invoca(vTela, "txtCodigoCliente_TextChangeComplete", vTela.txtCodigoCliente, EventArgs.Empty)
        Assert.Equal("", vTela.lblCliente.Text)
        Assert.Equal("Cliente inativo.", UltimoAlerta())
    End Sub

    <Fact>
    Public Sub NovoCliente_CadastraPeloCPFESeleciona()
        vTela.txtCPF.Text = "111.444.777-35"
        ' The new-client dialog is found by its caption. Its first TextBox receives the name, and
        ' its AcceptButton confirms it.
        QuandoAbrir(Of Form)(Sub(f)
                                 f.Controls.OfType(Of TextBox).First.Text = "Cliente Novo"
                                 f.AcceptButton.PerformClick()
                             End Sub, "Novo cliente")
        Invoca(vTela, "btnAddCliente_Click", vTela.btnAddCliente, EventArgs.Empty)
        Assert.Equal("Cliente Novo", vTela.lblCliente.Text)
        ' The CPF is stored in its punctuated form under the code that the form shows after
        ' selecting the new client.
        Assert.Equal("111.444.777-35", Ambiente.Valor("Select CPF from clientes Where Codigo = @p0", vTela.txtCodigoCliente.Text))
        Ambiente.SQL("Delete from clientes Where Nome = 'Cliente Novo'")
    End Sub

    <Fact>
    Public Sub Grava_PreVendaEVendaNoBancoEReabre()
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        ' Saving with no items is refused with an alert before anything is written.
        Assert.Equal("Nenhum produto informado.", UltimoAlerta())

        vTela.txtCodigoCliente.Text = "901"
        Invoca(vTela, "txtCodigoCliente_TextChangeComplete", vTela.txtCodigoCliente, EventArgs.Empty)
        Itens(vTela, "101", "102")
        Digita(vTela, 0, "colbQuantidade", "2")
        vTela.txtObservacao.Text = "Entregar sexta"
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        Dim vIdPre As String = vTela.lblIdOp.Text
        Assert.True(vTela.LblGravado.Visible)
        Assert.Equal("PRE", Ambiente.Valor("Select CodigoTipoOp from opinternac Where Id = @p0", vIdPre))
        ' 2 × 10 + 5,50 = 25,50. The items are linked by the "OPC-" prefix plus the operation Id,
        ' as the count query shows.
        Assert.Equal("25,50", Ambiente.Valor("Select ValorTotal from opinternac Where Id = @p0", vIdPre))
        Assert.Equal("2", Ambiente.Valor("Select count(*) from opinternai Where Id_Referencia = @p0", "OPC-" & vIdPre))

        ' Vender_Click switches the same form to a sale; after the sale is saved, the save button
        ' is expected to be disabled.
        vTela.Vender_Click()
        vTela.txtCPF.Text = "11144477735"
        Invoca(vTela, "txtCPF_TextChangeComplete", vTela.txtCPF, EventArgs.Empty)
        Itens(vTela, "102")
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        Dim vIdVenda As String = vTela.lblIdOp.Text
        Assert.Equal("VND", Ambiente.Valor("Select CodigoTipoOp from opinternac Where Id = @p0", vIdVenda))
        Assert.False(vTela.btnGravar.Enabled)

        Using vOutra = Abre()
            ' Setting lblIdOp and calling Procura_Operacao reloads a saved operation into a second
            ' form. Quantities read back with three decimals.
            vOutra.lblIdOp.Text = vIdPre
            vOutra.Procura_Operacao()
            Assert.Equal("Maria Souza", vOutra.lblCliente.Text)
            Assert.Equal("Pré-Venda", vOutra.LblOperacao.Text)
            Assert.Equal("2,000", Celula(vOutra, 0, "colbQuantidade"))
            Assert.Equal("25,50", vOutra.lblTotalLiquido.Text)
            Assert.Equal("Entregar sexta", vOutra.txtObservacao.Text)
            vOutra.lblIdOp.Text = vIdVenda
            vOutra.Procura_Operacao()
            Assert.Equal("111.444.777-35", vOutra.txtCPF.Text)
            Assert.Equal("(cliente sem cadastro)", vOutra.lblCliente.Text)
            vOutra.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Vendedor_DigitadoNoItemEGravadoComEle()
        ' The extra user is flagged as a salesperson so that code 61 can be typed into an item's
        ' salesperson cell.
        Ambiente.SQL("Insert into usuarios (Codigo, Nome, SenhaPUK, Ativo, Vendedor) values ('061', 'Vendedora Item', '6161', '1', '1')")
        Try
            vTela.txtVendedor.Text = "1"
            Invoca(vTela, "txtVendedor_TextChangeComplete", vTela.txtVendedor, EventArgs.Empty)
            Itens(vTela, "101", "102")
            Digita(vTela, 1, "colbVendedor", "61")
            Assert.Equal("Vendedora Item", Celula(vTela, 1, "colbVendedor"))
            Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
            ' The header salesperson "1" becomes 001 on the first item, while row 1 keeps its own
            ' 061. Codes are read in item order, so the result is "001,061".
            Assert.Equal("001,061", Ambiente.Valor("Select group_concat(CodigoVendedor order by Item) from opinternai Where Id_Referencia = @p0", "OPC-" & vTela.lblIdOp.Text))
        Finally
            Ambiente.SQL("Delete from usuarios Where Codigo = '061'")
        End Try
    End Sub

    <Fact>
    Public Sub DFe_CarregaItensComDescontoGravado()
        ' DFe 7 points at client 000901; its items use the 'DFE-7' reference and add up to 27,5 +
        ' 20 = 47,5.
        Ambiente.SQL("Insert into dfec (Id, Numero, ParticipanteId, ValorTotal) values (7, '55', '000901', 47.5)")
        Ambiente.SQL("Insert into dfei (Id_Referencia, CodigoProduto, Quantidade, ValorUnitario, PercDesconto, ValorDesconto, Subtotal) values " &
                     "('DFE-7', '000101', 3, 10, 0, 2.5, 27.5), ('DFE-7', '000102', 4, 5, 0, 0, 20)")
        ' An operation is saved first so the test can check that the DFe is saved under a
        ' different, new Id.
        Itens(vTela, "103")
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        Dim vIdAberta As String = vTela.lblIdOp.Text
        vTela.Procura_DFe(7)
        Assert.Equal("Maria Souza", vTela.lblCliente.Text)
        Assert.Equal(3, vTela.grdProdutos.Rows.Count)
        Assert.Equal("27,50", Celula(vTela, 0, "colbSubtotal"))
        ' The fixed discount of 2,50 on 3 × 10 = 30 is shown as a percentage: 2,5 / 30 ≈ 8,33%.
        Assert.Equal("8,33", Celula(vTela, 0, "colbDesconto"))
        Assert.Equal("5,00", Celula(vTela, 1, "colbValorUnitario"))
        Assert.Equal("47,50", vTela.lblTotalLiquido.Text)
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        Assert.NotEqual(vIdAberta, vTela.lblIdOp.Text)
        Assert.Equal("47,50", Ambiente.Valor("Select ValorTotal from opinternac Where Id = @p0", vTela.lblIdOp.Text))
    End Sub

    <Fact>
    Public Sub Condicional_RetornoEFaturaORestoComoVenda()
        vTela.btnACondicional.PerformClick()
        Assert.Equal("Condicional", vTela.LblOperacao.Text)
        Itens(vTela, "101")
        Digita(vTela, 0, "colbQuantidade", "5")
        Invoca(vTela, "btnGravar_Click", vTela.btnGravar, EventArgs.Empty)
        Dim vIdVDR As String = vTela.lblIdOp.Text

        Using vRetorno = Abre()
            vRetorno.lblIdOp.Text = vIdVDR
            vRetorno.Procura_Operacao()
            Assert.True(vRetorno.btnFaturar.Visible)
            ' Typing 2 into colDigRetorno leaves 3 in colbRetorno; billing then turns that 3 into
            ' a sale of 3 × 10 = 30,00.
            Digita(vRetorno, 0, "colDigRetorno", "2")
            Assert.Equal("3", Celula(vRetorno, 0, "colbRetorno"))
            vRetorno.btnFaturar.PerformClick()
            Assert.Equal("Venda", vRetorno.LblOperacao.Text)
            Assert.Equal("3", Celula(vRetorno, 0, "colbQuantidade"))
            Assert.Equal("30,00", vRetorno.lblTotalLiquido.Text)
            Assert.Equal("3,000", Ambiente.Valor("Select Retorno from opinternai Where Id_Referencia = @p0", "OPC-" & vIdVDR))
            Invoca(vRetorno, "btnGravar_Click", vRetorno.btnGravar, EventArgs.Empty)
            ' The new sale records the consignment's Id as IdOrigem, and the consignment item
            ' keeps the stored Retorno of 3,000.
            Assert.Equal(vIdVDR, Ambiente.Valor("Select IdOrigem from opinternac Where Id = @p0", vRetorno.lblIdOp.Text))
            Assert.Equal("VND", Ambiente.Valor("Select CodigoTipoOp from opinternac Where Id = @p0", vRetorno.lblIdOp.Text))
            vRetorno.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Desconto_AcimaDoMaximoSoComDireito()
        Dim vAdmin As cUsuario = MUsuarios.vgUsuario
        Ambiente.SQL("Insert into usuarios (Codigo, Nome, SenhaPUK, Ativo) values ('060', 'Vendedor Comum', '6060', '1')")
        Dim vId As String = Ambiente.Valor("Select Id from usuarios Where Codigo = '060'")
        Ambiente.SQL("Insert into usuarios_acessos (UsuarioId, Empresa, Tela, Funcao) values (@p0, @p1, 'Operações Internas', 'AcessarOpInternas')", vId, vgEmpresaDados.CNPJ)
        ' The current user is switched to one who may open the form but at first lacks
        ' DescontoSuperior; it is restored in Finally.
        MUsuarios.vgUsuario = cUsuario.Procura_UsuarioPUK("6060", vgADOComLoc)
        Try
            For Each vComDireito In {False, True}
                If vComDireito Then Ambiente.SQL("Insert into usuarios_acessos (UsuarioId, Empresa, Tela, Funcao) values (@p0, @p1, 'Operações Internas', 'DescontoSuperior')", vId, vgEmpresaDados.CNPJ)
                Using vComum = Abre()
                    Itens(vComum, "101")
                    Digita(vComum, 0, "colbDesconto", "15")
                    ' Alerts raised while typing the 15% discount are closed here, so UltimoAlerta
                    ' reads only the message raised by the save.
                    FechaAlertas()
                    Invoca(vComum, "btnGravar_Click", vComum.btnGravar, EventArgs.Empty)
                    Assert.Equal(vComDireito, vComum.LblGravado.Visible)
                    ' Only the first line of the alert is compared, because the message is split
                    ' at vbCr.
                    If Not vComDireito Then Assert.Equal("Desconto acima do máximo permitido.", UltimoAlerta().Split(vbCr)(0))
                    vComum.Close()
                End Using
            Next
        Finally
            MUsuarios.vgUsuario = vAdmin
            Ambiente.SQL("Delete from usuarios_acessos Where UsuarioId = @p0; Delete from usuarios Where Id = @p0", vId)
        End Try
    End Sub

End Class
