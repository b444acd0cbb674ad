''' <summary>
''' Short notices shown in a small window at the bottom right of the screen, which closes itself
''' after a few seconds and never blocks the screen that raised it.
''' </summary>
Module mPNAlert

    Public Enum PNAlertType
        Success
        Warning
        [Error]
        Info
    End Enum

    Public Sub ShowAlert(ByVal varMensagem As String, ByVal varTipo As PNAlertType, ByVal varDetalhe As String)
        Dim vAlerta As New Form With {.Name = "fPNAlert", .FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False,
                                      .TopMost = True, .StartPosition = FormStartPosition.Manual, .Size = New Size(340, 70)}
        Select Case varTipo
            Case PNAlertType.Success : vAlerta.BackColor = Color.SeaGreen
            Case PNAlertType.Warning : vAlerta.BackColor = Color.DarkOrange
            Case PNAlertType.Error : vAlerta.BackColor = Color.Firebrick
            Case Else : vAlerta.BackColor = Color.SteelBlue
        End Select
        Dim vTexto As New Label With {.Name = "lblMensagem", .Dock = DockStyle.Fill, .ForeColor = Color.White, .Padding = New Padding(10, 6, 6, 6),
                                      .Font = New Font("Segoe UI", 10.0!), .Text = varMensagem & If(varDetalhe <> "", vbCrLf & varDetalhe, "")}
        vAlerta.Controls.Add(vTexto)
        Dim vArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        vAlerta.Location = New Point(vArea.Right - vAlerta.Width - 10, vArea.Bottom - vAlerta.Height - 10)

        Dim vTimer As New Timer With {.Interval = 3000}
        AddHandler vTimer.Tick, Sub()
                                    vTimer.Dispose()
                                    vAlerta.Close()
                                End Sub
        AddHandler vTexto.Click, Sub() vAlerta.Close()
        ' Owned by the main window while it is open, so that the window manager keeps it above it.
        vAlerta.Show(Application.OpenForms("fPrincipal"))
        vTimer.Start()
    End Sub

End Module
