''' <summary>
''' A TextBox inside a bordered UserControl. TextAnterior holds the text as it was when the field
''' was entered; TextChangeComplete is raised when an edit is finished (Enter or leaving the field)
''' and the text differs from it.
''' </summary>
Public Class PN_Text
    Inherits UserControl

    Public Enum TextFormato
        PString
        PInteiro
        PMoeda
    End Enum

    Public Event TextChangeComplete(sender As Object, e As EventArgs)

    ''' <summary>
    ''' The inner box does the editing. The UserControl only draws the border and forwards
    ''' properties and events to and from the box.
    ''' </summary>
    Private WithEvents vTexto As New TextBox
    Private vBorderColor As Color = Color.Gainsboro
    Private vBorderColorOn As Color = Color.MediumTurquoise
    Private vFocado As Boolean = False

    Public Property TextAnterior As String = ""
    Public Property PNFormato As TextFormato = TextFormato.PString

    Public Sub New()
        vTexto.BorderStyle = BorderStyle.None
        vTexto.Dock = DockStyle.Fill
        ' The padding keeps the docked box clear of the 1-pixel border that OnPaint draws around
        ' the edge.
        Padding = New Padding(4, 3, 4, 2)
        Controls.Add(vTexto)
    End Sub

    <System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return vTexto.Text
        End Get
        Set(value As String)
            vTexto.Text = value
        End Set
    End Property

    Public Property Password As Boolean
        Get
            Return vTexto.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            vTexto.UseSystemPasswordChar = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return vTexto.MaxLength
        End Get
        Set(value As Integer)
            vTexto.MaxLength = value
        End Set
    End Property

    Public Property MultiLineScroll As Boolean
        Get
            Return vTexto.Multiline
        End Get
        Set(value As Boolean)
            vTexto.Multiline = value
            vTexto.ScrollBars = If(value, ScrollBars.Vertical, ScrollBars.None)
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return vTexto.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            vTexto.TextAlign = value
        End Set
    End Property

    Public Property PN_BackColorText As Color
        Get
            Return vTexto.BackColor
        End Get
        Set(value As Color)
            vTexto.BackColor = value
            BackColor = value
        End Set
    End Property

    Public Property PN_BorderColorOn As Color
        Get
            Return vBorderColorOn
        End Get
        Set(value As Color)
            vBorderColorOn = value
            Invalidate()
        End Set
    End Property

    Public Overrides Property ForeColor As Color
        Get
            Return vTexto.ForeColor
        End Get
        Set(value As Color)
            vTexto.ForeColor = value
        End Set
    End Property

    Private Sub vTexto_Enter(sender As Object, e As EventArgs) Handles vTexto.Enter
        ' This is the baseline for Conclui_Edicao. It is taken on every entry, so edits from an
        ' earlier visit are not counted again.
        TextAnterior = vTexto.Text
        vFocado = True
        Invalidate()
    End Sub

    Private Sub vTexto_Leave(sender As Object, e As EventArgs) Handles vTexto.Leave
        vFocado = False
        Invalidate()
        ' When Enter has already completed the edit, leaving raises nothing more, because
        ' TextAnterior now equals the text.
        Conclui_Edicao()
    End Sub

    Private Sub vTexto_KeyDown(sender As Object, e As KeyEventArgs) Handles vTexto.KeyDown
        ' Enter completes the edit only in single-line mode. The key is then forwarded, so the
        ' control's own KeyDown subscribers still see it.
        If e.KeyCode = Keys.Enter And Not vTexto.Multiline Then Conclui_Edicao()
        OnKeyDown(e)
    End Sub

    Private Sub vTexto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles vTexto.KeyPress
        ' Control characters such as Backspace pass, so deleting still works in PInteiro mode.
        ' Setting Handled drops any other non-digit before it reaches the box.
        If PNFormato = TextFormato.PInteiro And Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        OnKeyPress(e)
    End Sub

    Private Sub Conclui_Edicao()
        ' PMoeda text is reformatted first: "1234,5" becomes "1.234,50", because -1 places means
        ' 2, and text that is not a number becomes "0,00". The reformatted text is what gets
        ' compared.
        If PNFormato = TextFormato.PMoeda And vTexto.Text <> "" Then vTexto.Text = cFormat.Moeda(vTexto.Text, "0,00", -1)
        If vTexto.Text = TextAnterior Then Exit Sub
        ' The event is raised before TextAnterior is updated, so handlers can still read the old
        ' value there.
        RaiseEvent TextChangeComplete(Me, EventArgs.Empty)
        TextAnterior = vTexto.Text
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The border uses the on-colour while the inner box has focus, which Enter and Leave track
        ' in vFocado.
        Using vPen As New Pen(If(vFocado, vBorderColorOn, vBorderColor))
            e.Graphics.DrawRectangle(vPen, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

End Class
