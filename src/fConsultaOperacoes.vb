''' <summary>
''' Consult of the saved operations (opinternac) and of the received fiscal documents (dfec). The
''' chosen one is loaded into the sales screen: an operation through Procura_Operacao, a document
''' through Procura_DFe.
''' </summary>
Public Class fConsultaOperacoes
    Inherits Form

    Friend WithEvents pnlTitulo As New Panel With {.Name = "pnlTitulo", .Dock = DockStyle.Top, .Height = 40, .BackColor = Color.FromArgb(22, 112, 201)}
    Friend WithEvents lblTitulo As New Label With {.Name = "lblTitulo", .Dock = DockStyle.Fill, .Text = "Consulta de Operações", .ForeColor = Color.White,
        .Font = New Font("Segoe UI", 12.0!), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents tabConsulta As New TabControl With {.Name = "tabConsulta", .Dock = DockStyle.Fill}
    Friend WithEvents grdOperacoes As DataGridView = Grade("grdOperacoes")
    Friend WithEvents grdDFe As DataGridView = Grade("grdDFe")

    Public Sub New()
        Name = "fConsultaOperacoes"
        Text = "Consulta de Operações"
        Size = New Size(760, 480)
        StartPosition = FormStartPosition.CenterScreen
        tabConsulta.TabPages.Add("Operações internas")
        tabConsulta.TabPages.Add("Documentos fiscais recebidos")
        tabConsulta.TabPages(0).Controls.Add(grdOperacoes)
        tabConsulta.TabPages(1).Controls.Add(grdDFe)
        pnlTitulo.Controls.Add(lblTitulo)
        ' Added before pnlTitulo so that, in WinForms dock order, the title panel takes the top
        ' strip first and the tab control fills only the space below it.
        Controls.Add(tabConsulta)
        Controls.Add(pnlTitulo)
    End Sub

    ''' <summary>
    ''' Builds both grids with the same settings: read-only, no blank entry row, and one whole row
    ''' selected at a time, so a double-click always picks a single record.
    ''' </summary>
    Private Shared Function Grade(ByVal varNome As String) As DataGridView
        Return New DataGridView With {.Name = varNome, .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    End Function

    Private Sub fConsultaOperacoes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lists the newest 500 rows by Id. The left join keeps operations whose customer code
        ' matches no customer; their Nome is empty. The Id column name is what the double-click
        ' handlers read.
        grdOperacoes.DataSource = SQL_Tabela(vgADOComLoc, "Select o.Id, o.CodigoTipoOp as Tipo, o.Data, o.CodigoCliente as Cliente, c.Nome, o.ValorTotal as Total " &
                                             "from opinternac o left join clientes c on c.Codigo = o.CodigoCliente Order by o.Id desc Limit 500")
        grdDFe.DataSource = SQL_Tabela(vgADOComLoc, "Select d.Id, d.Numero, d.DataEmissao as Emissao, d.ParticipanteId as Participante, c.Nome, d.ValorTotal as Total " &
                                       "from dfec d left join clientes c on c.Codigo = d.ParticipanteId Order by d.Id desc Limit 500")
    End Sub

    Private Sub grdOperacoes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdOperacoes.CellDoubleClick
        ' A RowIndex of -1 means the column header was double-clicked, so nothing is loaded.
        If e.RowIndex < 0 Then Exit Sub
        ' The id must be in lblIdOp before Procura_Operacao is called. Grava_Registro later reads
        ' that label, so a reloaded operation is updated instead of inserted.
        My.Forms.fOperacoesInt.lblIdOp.Text = grdOperacoes.Rows(e.RowIndex).Cells("Id").Value.ToString
        My.Forms.fOperacoesInt.Procura_Operacao()
        Close()
    End Sub

    Private Sub grdDFe_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdDFe.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Here the document id is passed as an argument instead of through a label.
        My.Forms.fOperacoesInt.Procura_DFe(CInt(grdDFe.Rows(e.RowIndex).Cells("Id").Value))
        Close()
    End Sub

End Class
