''' <summary>
''' The bodies that fPrincipal docks into pnlBody: a title over a body panel.
''' </summary>
Public MustInherit Class fBody
    Inherits Form

    ''' <summary>
    ''' Fills the whole form. Every value line and grid that a body adds goes inside this panel, so
    ''' its 20-pixel padding frames all of them.
    ''' </summary>
    Friend WithEvents pnlBody As New Panel With {.Name = "pnlBody", .Dock = DockStyle.Fill, .Padding = New Padding(20)}
    Friend WithEvents lblTituloBody As New Label With {.Name = "LblTituloBody", .Dock = DockStyle.Top, .Height = 40,
        .Font = New Font("Segoe UI", 16.0!), .ForeColor = Color.FromArgb(22, 112, 201), .BackColor = Color.Transparent}

    ''' <summary>
    ''' The border is removed so that only the title and the body panel show. A subclass that wants
    ''' a window frame has to set its own border after this constructor runs.
    ''' </summary>
    Protected Sub New(ByVal varNome As String, ByVal varTitulo As String)
        Name = varNome
        Text = varTitulo
        FormBorderStyle = FormBorderStyle.None
        BackColor = Color.WhiteSmoke
        lblTituloBody.Text = varTitulo
        pnlBody.Controls.Add(lblTituloBody)
        Controls.Add(pnlBody)
    End Sub

    ''' <summary>
    ''' A caption and a value label in the next line of the body.
    ''' </summary>
    Protected Function AddValor(ByVal varNome As String, ByVal varLegenda As String) As Label
        ' WinForms docks the last control in z-order first. The value label is added before the
        ' caption, so the caption takes its 260 pixels on the left and the value fills what is
        ' left. Adding them the other way round would let the value cover the whole line.
        Dim vLinha As New Panel With {.Dock = DockStyle.Top, .Height = 30, .BackColor = Color.Transparent}
        vLinha.Controls.Add(New Label With {.Name = varNome, .Dock = DockStyle.Fill, .Font = New Font("Segoe UI", 12.0!), .BackColor = Color.Transparent})
        vLinha.Controls.Add(New Label With {.Dock = DockStyle.Left, .Width = 260, .Text = varLegenda, .Font = New Font("Segoe UI", 12.0!), .BackColor = Color.Transparent})
        pnlBody.Controls.Add(vLinha)
        ' Bringing the new line to the front makes it dock after the title and after any earlier
        ' lines. The lines therefore stack downward in the order they are added.
        vLinha.BringToFront()
        ' Finds the value label by its name, because the caption has no name. The result is a
        ' Control, and it becomes a Label only through implicit conversion.
        Return vLinha.Controls(varNome)
    End Function

End Class

''' <summary>
''' Sets only a name and a title, so the body shows just its title.
''' </summary>
Public Class fBodyAdministrativo
    Inherits fBody
    Public Sub New()
        MyBase.New("fBodyAdministrativo", "Início")
    End Sub
End Class

Public Class fBodyVendas
    Inherits fBody
    Public Sub New()
        MyBase.New("fBodyVendas", "Vendas")
    End Sub
End Class

Public Class fBodyCaixa
    Inherits fBody
    Public Sub New()
        MyBase.New("fBodyCaixa", "Caixa")
    End Sub
End Class

Public Class fBodyEstoque
    Inherits fBody
    Public Sub New()
        MyBase.New("fBodyEstoque", "Estoque")
    End Sub
End Class

''' <summary>
''' The month's forecast receipts, expenses and balance (caixa_previsto forecast rows by the type
''' of their account plan).
''' </summary>
Public Class fBodyFinanceiro
    Inherits fBody

    ''' <summary>
    ''' Each of these labels is set once in the constructor from AddValor and then refreshed by
    ''' Atualiza_Geral.
    ''' </summary>
    Friend lblReceitas As Label
    Friend lblDespesas As Label
    Friend lblSaldo As Label

    Public Sub New()
        MyBase.New("fBodyFinanceiro", "Financeiro")
        lblReceitas = AddValor("lblReceitas", "Receitas previstas no mês")
        lblDespesas = AddValor("lblDespesas", "Despesas previstas no mês")
        lblSaldo = AddValor("lblSaldo", "Saldo previsto")
    End Sub

    Public Sub Atualiza_Geral()
        ' Covers the first to the last day of the current month. In a 30-day month, for example,
        ' the range is day 1 to day 30, and between includes both ends.
        Dim vInicio As New Date(Today.Year, Today.Month, 1)
        Dim vDt As DataTable = SQL_Tabela(vgADOComLoc, "Select pc.TipoES, Sum(cp.Valor) as Total from caixa_previsto cp join caixa_planocontas pc on pc.Codigo = cp.CodigoPC " &
                                          "Where cp.Orcamento = '1' and cp.DataPrevista between @p0 and @p1 Group by pc.TipoES", vInicio, vInicio.AddMonths(1).AddDays(-1))
        Dim vReceitas As Double = 0
        Dim vDespesas As Double = 0
        ' One row comes back per TipoES. Only E and S are counted, so a plan of any other type
        ' changes no total.
        For Each vRow As DataRow In vDt.Rows
            If vRow("TipoES").ToString = "E" Then vReceitas += vRow("Total")
            If vRow("TipoES").ToString = "S" Then vDespesas += vRow("Total")
        Next
        lblReceitas.Text = cFormat.Moeda(vReceitas, "0,00", 2)
        lblDespesas.Text = cFormat.Moeda(vDespesas, "0,00", 2)
        ' The balance is receipts less expenses. For example, 1500 in E and 400 in S give 1100.
        lblSaldo.Text = cFormat.Moeda(vReceitas - vDespesas, "0,00", 2)
    End Sub

End Class

''' <summary>
''' The shop's account with the vendor's billing service: its situation and its charges.
''' </summary>
Public Class fBodyVeltatia
    Inherits fBody

    Friend lblSituacao As Label
    Friend lblDiasPendente As Label
    Friend WithEvents grdCobrancas As New DataGridView With {.Name = "grdCobrancas", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .RowHeadersVisible = False, .BackgroundColor = Color.White, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        MyBase.New("fBodyVeltatia", "Suporte - Conta")
        lblSituacao = AddValor("lblSituacao", "Situação")
        lblDiasPendente = AddValor("lblDiasPendente", "Dias pendentes")
        grdCobrancas.Columns.Add("colDescricao", "Descrição")
        grdCobrancas.Columns.Add("colVencimento", "Vencimento")
        grdCobrancas.Columns.Add("colValor", "Valor")
        grdCobrancas.Columns.Add("colSituacao", "Situação")
        pnlBody.Controls.Add(grdCobrancas)
        ' Brought to the front so that it docks last and fills the space left below the title and
        ' the two value lines.
        grdCobrancas.BringToFront()
    End Sub

    Public Sub BuscaContaAPI()
        Dim vConta As New cPNAuth
        ' The grid is cleared before the lookup, so an account that is not found leaves it empty
        ' rather than showing stale charges.
        grdCobrancas.Rows.Clear()
        vConta.GetCliente(vgEmpresaDados.CNPJ, "PI2")
        If vConta.KeyID = "" Then
            lblSituacao.Text = "Conta não encontrada"
            lblDiasPendente.Text = ""
            Exit Sub
        End If
        ' The charges are only fetched after GetCliente has found the account, meaning KeyID is
        ' not empty.
        vConta.GetCobrancas()
        lblSituacao.Text = vConta.Situacao
        lblDiasPendente.Text = vConta.DiasPendente
        For Each vCob In vConta.vListCob
            grdCobrancas.Rows.Add(vCob.Descricao, Format(vCob.DataVencimento, "dd/MM/yyyy"), cFormat.Moeda(vCob.Valor, "0,00", 2), vCob.SituacaoPgto.ToString)
        Next
    End Sub

End Class

''' <summary>
''' The NF-e issuing screen that the setting TelaVendas-Padrao = "NFe" opens from Vendas.
''' </summary>
Public Class fEmissaoNFe
    Inherits fBody
    Public Sub New()
        MyBase.New("fEmissaoNFe", "Emissão de NF-e")
        ' Must come after MyBase.New, because the base constructor sets the border to None. This
        ' gives the screen its own fixed, centered window.
        FormBorderStyle = FormBorderStyle.FixedSingle
        Size = New Size(800, 500)
        StartPosition = FormStartPosition.CenterScreen
    End Sub
End Class
