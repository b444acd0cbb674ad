''' <summary>
''' Log-on: the user's code and personal key (PUK). A right pair makes that user MUsuarios.vgUsuario
''' and closes with OK; a wrong one says so and keeps the dialog open; Cancel leaves the user as it
''' was.
''' </summary>
Public Class fUsuarioLogon
    Inherits Form

    Friend WithEvents pnlTitulo As New Panel With {.Name = "pnlTitulo", .Dock = DockStyle.Top, .Height = 40, .BackColor = Color.FromArgb(22, 112, 201)}
    Friend WithEvents lblTitulo As New Label With {.Name = "lblTitulo", .Dock = DockStyle.Fill, .Text = "Acesso ao sistema", .ForeColor = Color.White,
        .Font = New Font("Segoe UI", 12.0!), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents pnlBody As New Panel With {.Name = "pnlBody", .Dock = DockStyle.Fill}
    Friend WithEvents txtCodigo As New PN_Text With {.Name = "txtCodigo", .Location = New Point(120, 20), .Size = New Size(180, 26), .PNFormato = PN_Text.TextFormato.PInteiro}
    Friend WithEvents txtPUK As New PN_Text With {.Name = "txtPUK", .Location = New Point(120, 56), .Size = New Size(180, 26), .Password = True}
    Friend WithEvents lblMensagem As New Label With {.Name = "lblMensagem", .Location = New Point(20, 92), .Size = New Size(300, 22), .ForeColor = Color.Firebrick}
    Friend WithEvents btnEntrar As New PN_BtnFA With {.Name = "btnEntrar", .BackColor = Color.FromArgb(22, 112, 201), .FlatStyle = FlatStyle.Flat, .Text = "Entrar", .Location = New Point(120, 120), .Size = New Size(90, 32), .IconChar = FontAwesome.Sharp.IconChar.Check}
    ''' <summary>
    ''' Because this button carries DialogResult.Cancel, a click closes the modal dialog with Cancel
    ''' without any handler, and fSplash treats that as a failed log-on.
    ''' </summary>
    Friend WithEvents btnCancelar As New PN_BtnFA With {.Name = "btnCancelar", .BackColor = Color.FromArgb(22, 112, 201), .FlatStyle = FlatStyle.Flat, .Text = "Cancelar", .Location = New Point(214, 120), .Size = New Size(90, 32),
        .IconChar = FontAwesome.Sharp.IconChar.Times, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Name = "fUsuarioLogon"
        Text = "Acesso ao sistema"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(340, 210)
        ' Enter runs btnEntrar_Click and Esc presses btnCancelar.
        AcceptButton = btnEntrar
        CancelButton = btnCancelar
        pnlTitulo.Controls.Add(lblTitulo)
        pnlBody.Controls.Add(New Label With {.Text = "Usuário", .Location = New Point(20, 24), .AutoSize = True})
        pnlBody.Controls.Add(New Label With {.Text = "PUK", .Location = New Point(20, 60), .AutoSize = True})
        pnlBody.Controls.AddRange({txtCodigo, txtPUK, lblMensagem, btnEntrar, btnCancelar})
        ' pnlBody (Fill) is added before pnlTitulo (Top), so the title docks first and the body
        ' fills what is left below it.
        Controls.Add(pnlBody)
        Controls.Add(pnlTitulo)
    End Sub

    ''' <summary>
    ''' The PUK and the message are cleared each time the dialog is shown, and focus goes to the
    ''' code field.
    ''' </summary>
    Private Sub fUsuarioLogon_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lblMensagem.Text = ""
        txtPUK.Text = ""
        txtCodigo.Select()
    End Sub

    Private Sub btnEntrar_Click(sender As Object, e As EventArgs) Handles btnEntrar.Click
        ' The typed code goes through cFormat.Digito3 before the lookup. Procura_UsuarioPUK gives
        ' Nothing when the code and PUK do not match a user.
        Dim vUsuario As cUsuario = cUsuario.Procura_UsuarioPUK(txtPUK.Text, vgADOComLoc, cFormat.Digito3(txtCodigo.Text))
        If IsNothing(vUsuario) Then
            lblMensagem.Text = "Usuário ou PUK inválido."
            ' Only the PUK is wiped and refocused, so the user keeps the code they typed and
            ' retypes just the key.
            txtPUK.Text = ""
            txtPUK.Select()
            Exit Sub
        End If
        ' The user is stored before the result is set. Setting DialogResult on a modal form closes
        ' it, ShowDialog returns OK to fSplash, and MUsuarios.vgUsuario is already in place at
        ' that point.
        MUsuarios.vgUsuario = vUsuario
        DialogResult = DialogResult.OK
    End Sub

End Class
