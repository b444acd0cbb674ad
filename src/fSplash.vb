''' <summary>
''' The start: checks for updates and the program's age, opens the shop database, brings its tables
''' up to the model, loads the company, runs the remote commands, asks for the user and then shows
''' fPrincipal, staying hidden behind it until the program ends.
''' </summary>
Public Class fSplash
    Inherits Form

    ''' <summary>
    ''' Docking follows the order the controls are added, so the Fill title is added before the
    ''' Bottom status label; the status label is then docked first and the title takes only the
    ''' space left above it.
    ''' </summary>
    Friend WithEvents lblTitulo As New Label With {.Name = "lblTitulo", .Dock = DockStyle.Fill, .Text = "Corcel", .ForeColor = Color.White,
        .Font = New Font("Segoe UI", 26.0!), .TextAlign = ContentAlignment.MiddleCenter}
    Friend WithEvents lblStatus As New Label With {.Name = "lblStatus", .Dock = DockStyle.Bottom, .Height = 30, .ForeColor = Color.White,
        .Font = New Font("Segoe UI", 9.75!), .TextAlign = ContentAlignment.MiddleCenter, .Text = "Iniciando..."}

    Public Sub New()
        Name = "fSplash"
        Text = "Corcel"
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(480, 260)
        BackColor = Color.FromArgb(22, 112, 201)
        Controls.Add(lblTitulo)
        Controls.Add(lblStatus)
    End Sub

    ''' <summary>
    ''' The start-up steps run one after another on the UI thread. Before each long call the status
    ''' text is set and Application.DoEvents lets the label repaint, since the form cannot redraw
    ''' while a blocking call runs.
    ''' </summary>
    Private Sub fSplash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The terminal number read here goes into vgNTerminal, which Config_VeltaTia2 later uses
        ' to choose per-terminal rows of configpn.
        Dim vIni As String = App_Path() & "\Veltatia.ini"
        vgVersaoNome = IO.Path.GetFileNameWithoutExtension(GetType(fSplash).Assembly.Location)
        vgVersaoBuild = GetType(fSplash).Assembly.GetName().Version.ToString
        vgSistemaSubVersao = cConfig_Ini.ConfigGet(vIni, "Veltatia", "SubVersao", "Gold")
        vgNTerminal = cConfig_Ini.ConfigGet(vIni, "Veltatia", "Terminal", "001")
        Application.DoEvents()

        lblStatus.Text = "Verificando atualizações..."
        Application.DoEvents()
        Verifica_AtualizaoEXE(lblStatus)

        lblStatus.Text = "Conectando ao banco de dados..."
        Application.DoEvents()
        vgADOComLoc = New cBancoDados()
        ' When OpenBD fails, the message shows the text left in vMessage, the splash closes and no
        ' later step runs.
        If Not vgADOComLoc.OpenBD("") Then
            MsgBox("Não foi possível conectar ao banco de dados." & vbCrLf & vgADOComLoc.vMessage, vbCritical, "Aviso")
            Close()
            Exit Sub
        End If

        Verifica_AtualizaoTabelas(lblStatus)
        ' An unknown code makes Empresa_Dados return False and leave vgEmpresaDados and
        ' vgEmpresaCodigo as they were; the sequence goes on either way.
        Empresa_Dados(vgEmpresaCodigo)
        Autoexec(lblStatus)

        lblStatus.Text = "Aguardando usuário..."
        ' Any result other than OK closes the splash before fPrincipal is created.
        If cForms.OpenModal(My.Forms.fUsuarioLogon) <> DialogResult.OK Then
            Close()
            Exit Sub
        End If

        ' The splash is hidden, not closed. The handler added next closes it only when fPrincipal
        ' closes, and with no panel given, openChildForm shows fPrincipal as its own window.
        Hide()
        AddHandler My.Forms.fPrincipal.FormClosed, Sub() Close()
        cForms.openChildForm(My.Forms.fPrincipal)
    End Sub

End Class
