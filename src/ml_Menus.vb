''' <summary>
''' The side menus that fPrincipal docks into pnlMenuL: a title and a column of buttons, in the
''' layout cSkinForm colours (pnlMenuL, btnTitMenuL).
''' </summary>
Public MustInherit Class ml_Menu
    Inherits Form

    Friend WithEvents pnlMenuL As New Panel With {.Name = "pnlMenuL", .Dock = DockStyle.Fill, .BackColor = Color.FromArgb(22, 127, 195)}
    Friend WithEvents btnTitMenuL As New FontAwesome.Sharp.IconButton With {.Name = "btnTitMenuL", .Dock = DockStyle.Top, .Height = 42,
        .FlatStyle = FlatStyle.Flat, .ForeColor = Color.FromArgb(147, 197, 239), .Font = New Font("Segoe UI", 14.25!), .TextAlign = ContentAlignment.MiddleLeft,
        .IconChar = FontAwesome.Sharp.IconChar.EllipsisV}

    ''' <summary>
    ''' Each subclass passes its form name and title. The title is used both as the form Text and as
    ''' the text of the title button.
    ''' </summary>
    Protected Sub New(ByVal varNome As String, ByVal varTitulo As String)
        Name = varNome
        Text = varTitulo
        FormBorderStyle = FormBorderStyle.None
        btnTitMenuL.FlatAppearance.BorderSize = 0
        btnTitMenuL.Text = varTitulo
        ' The title button is added first, so it sits at the top of the column once the menu
        ' buttons are added below it.
        pnlMenuL.Controls.Add(btnTitMenuL)
        Controls.Add(pnlMenuL)
    End Sub

    ''' <summary>
    ''' A menu button below the ones already there.
    ''' </summary>
    Protected Function AddBotao(ByVal varNome As String, ByVal varTexto As String, ByVal varIcone As FontAwesome.Sharp.IconChar) As PN_BtnFA
        Dim vBotao As New PN_BtnFA With {.Name = varNome, .Text = varTexto, .IconChar = varIcone, .Dock = DockStyle.Top, .Height = 34,
            .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White, .Font = New Font("Segoe UI", 12.0!), .TextAlign = ContentAlignment.MiddleLeft,
            .Padding = New Padding(24, 0, 0, 0), .Cursor = Cursors.Hand}
        vBotao.FlatAppearance.BorderSize = 0
        pnlMenuL.Controls.Add(vBotao)
        ' Top-docked controls at the front of the z-order are docked last. Bringing the new button
        ' to the front therefore places it under the title and under every button added before it,
        ' so buttons appear in the order AddBotao is called.
        vBotao.BringToFront()
        Return vBotao
    End Function

End Class

''' <summary>
''' These menus carry only their title; no buttons are added to them.
''' </summary>
Public Class ml_Inicio
    Inherits ml_Menu
    Public Sub New()
        MyBase.New("ml_Inicio", "Início")
    End Sub
End Class

Public Class ml_Vendas
    Inherits ml_Menu
    Friend WithEvents btnAOperacoes As PN_BtnFA
    Public Sub New()
        MyBase.New("ml_Vendas", "Vendas")
        ' The button is assigned to a WithEvents field so that the Handles clause below wires its
        ' Click.
        btnAOperacoes = AddBotao("btnAOperacoes", "Vendas / Orçamentos", FontAwesome.Sharp.IconChar.ShoppingCart)
    End Sub
    Private Sub btnAOperacoes_Click(sender As Object, e As EventArgs) Handles btnAOperacoes.Click
        ' No panel is passed, so fOperacoesInt opens as a window over the main window. It is
        ' skinned only when it is not already visible; otherwise it is just brought to the front
        ' and activated.
        cForms.openChildForm(My.Forms.fOperacoesInt)
    End Sub
End Class

Public Class ml_Financeiro
    Inherits ml_Menu
    Public Sub New()
        MyBase.New("ml_Financeiro", "Financeiro")
    End Sub
End Class

Public Class ml_Caixa
    Inherits ml_Menu
    Friend WithEvents btnAPrevisao As PN_BtnFA
    Public Sub New()
        MyBase.New("ml_Caixa", "Caixa")
        btnAPrevisao = AddBotao("btnAPrevisao", "Previsão de Caixa", FontAwesome.Sharp.IconChar.CalendarCheck)
    End Sub
    Private Sub btnAPrevisao_Click(sender As Object, e As EventArgs) Handles btnAPrevisao.Click
        ' As in ml_Vendas, fCaixaOrcamento opens as a window, skinned only when it is not yet
        ' visible.
        cForms.openChildForm(My.Forms.fCaixaOrcamento)
    End Sub
End Class

Public Class ml_Estoque
    Inherits ml_Menu
    Public Sub New()
        MyBase.New("ml_Estoque", "Estoque")
    End Sub
End Class
