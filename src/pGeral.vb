''' <summary>
''' The generic search dialog. The caller adds the grid columns (the first one holds the code that
''' is returned), names the table, the field the typed text is looked for in and any extra filter,
''' then opens it; the chosen row's code ends in lblCodigo, which stays empty when the dialog is
''' closed without a choice.
''' </summary>
Public Class pGeral
    Inherits Form

    Friend WithEvents pnlTitulo As New Panel With {.Name = "pnlTitulo", .Dock = DockStyle.Top, .Height = 36, .BackColor = Color.FromArgb(22, 112, 201)}
    Friend WithEvents lblTitulo As New Label With {.Name = "lblTitulo", .Dock = DockStyle.Fill, .ForeColor = Color.White, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font("Segoe UI", 11.25!)}
    Friend WithEvents pnlBody As New Panel With {.Name = "pnlBody", .Dock = DockStyle.Fill, .Padding = New Padding(8)}
    Friend WithEvents txtPesquisa As New PN_Text With {.Name = "txtPesquisa", .Dock = DockStyle.Top, .Height = 26}
    ''' <summary>
    ''' The grid is read-only, with single full-row selection and no new-row line, so CurrentRow is
    ''' always the one row the user picked.
    ''' </summary>
    Friend WithEvents grdPesquisa As New DataGridView With {.Name = "grdPesquisa", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White}
    ''' <summary>
    ''' This label is hidden and holds the result. The caller reads its Text after the dialog
    ''' closes.
    ''' </summary>
    Friend WithEvents lblCodigo As New Label With {.Name = "lblCodigo", .Visible = False}

    Public vTabela As String = ""
    Public vCampoLike As String = ""
    Public vWhere As String = ""

    Public Sub New()
        Name = "pGeral"
        Text = "Pesquisa"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ' KeyPreview lets pGeral_KeyDown see Enter, Down and Esc before the focused control does.
        KeyPreview = True
        Size = New Size(620, 460)
        pnlTitulo.Controls.Add(lblTitulo)
        ' The Fill grid is added before the Top search box, so the box docks first and the grid
        ' fills the space beneath it.
        pnlBody.Controls.Add(grdPesquisa)
        pnlBody.Controls.Add(txtPesquisa)
        Controls.Add(pnlBody)
        Controls.Add(pnlTitulo)
        Controls.Add(lblCodigo)
    End Sub

    ''' <summary>
    ''' DataPropertyName binds the column to the query field of the same name. With
    ''' AutoGenerateColumns off, only the columns added here are shown. varFormato also shapes the
    ''' FormattedValue that Escolhe returns from the first column.
    ''' </summary>
    Public Sub grdAddColumn(ByVal varCampo As String, ByVal varTitulo As String, ByVal varLargura As Integer, ByVal varAlinhamento As HorizontalAlignment, ByVal varFormato As String, ByVal varVisivel As Boolean)
        Dim vCol As New DataGridViewTextBoxColumn With {.Name = varCampo, .DataPropertyName = varCampo, .HeaderText = varTitulo, .Width = varLargura, .Visible = varVisivel}
        vCol.DefaultCellStyle.Alignment = If(varAlinhamento = HorizontalAlignment.Center, DataGridViewContentAlignment.MiddleCenter,
                                          If(varAlinhamento = HorizontalAlignment.Right, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft))
        vCol.DefaultCellStyle.Format = varFormato
        grdPesquisa.Columns.Add(vCol)
    End Sub

    ''' <summary>
    ''' Lists the rows of vTabela whose vCampoLike holds the typed text, with the caller's vWhere.
    ''' </summary>
    Public Sub Processa_Pesquisa()
        grdPesquisa.AutoGenerateColumns = False
        ' An empty search becomes "%%", which matches every non-null value, and at most 500 rows
        ' are listed. On a query error SQL_Tabela gives an empty table, so the grid is simply
        ' emptied.
        grdPesquisa.DataSource = SQL_Tabela(vgADOComLoc, "Select * from " & vTabela & " Where " & vCampoLike & " like @p0 " & vWhere & " Order by " & vCampoLike & " Limit 500", "%" & txtPesquisa.Text & "%")
    End Sub

    Private Sub pGeral_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblCodigo.Text = ""
        ' A caller that has already run Processa_Pesquisa before opening the dialog keeps that
        ' list. Otherwise the first search runs here with whatever text is in the box.
        If IsNothing(grdPesquisa.DataSource) Then Processa_Pesquisa()
        txtPesquisa.Select()
    End Sub

    Private Sub txtPesquisa_TextChangeComplete(sender As Object, e As EventArgs) Handles txtPesquisa.TextChangeComplete
        Processa_Pesquisa()
    End Sub

    Private Sub Escolhe()
        ' With an empty list there is no current row, so nothing is chosen and the dialog stays
        ' open.
        If IsNothing(grdPesquisa.CurrentRow) Then Exit Sub
        lblCodigo.Text = grdPesquisa.CurrentRow.Cells(0).FormattedValue.ToString
        Close()
    End Sub

    Private Sub grdPesquisa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPesquisa.CellDoubleClick
        If e.RowIndex >= 0 Then Escolhe()
    End Sub

    Private Sub pGeral_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Enter is acted on only while the grid has focus. Handled keeps the key from also
        ' reaching the grid after the row is read.
        If e.KeyCode = Keys.Enter And ActiveControl Is grdPesquisa Then
            Escolhe()
            e.Handled = True
        ElseIf e.KeyCode = Keys.Down And ActiveControl Is txtPesquisa Then
            grdPesquisa.Select()
        ElseIf e.KeyCode = Keys.Escape Then
            ' Esc clears the code before closing, so the caller sees an empty lblCodigo, just as
            ' when nothing was chosen.
            lblCodigo.Text = ""
            Close()
        End If
    End Sub

End Class
