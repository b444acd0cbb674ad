''' <summary>
''' Starts the application: sets visual styles and DPI awareness, downloads a config file and three
''' libraries next to the executable when they are missing, and then runs the splash form. When that
''' form's message loop ends, it disposes the two shared database connections in mVariaveisG if they
''' were created.
''' </summary>
Module app

    Private Enum DpiAwareness As Integer
        None = 0
        SystemAware = 1
        PerMonitorAware = 2
    End Enum

    Private Declare Function SetProcessDpiAwareness Lib "Shcore.dll" (ByVal PROCESS_DPI_AWARENESS As Int32) As Int32

    <STAThread()>
    Public Sub Main()

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        ' Asks for per-monitor DPI awareness before any form exists. The Int32 result is ignored,
        ' so if the call fails the process keeps its default awareness.
        SetProcessDpiAwareness(DpiAwareness.PerMonitorAware)

        Dim vlDownLoad As String = ""
        Dim vlDown As New cDown()
        Dim vlAppName As String = Application.ProductName

        ' Each file is fetched only when absent, so an existing copy is never replaced. This runs
        ' before any form, so assemblies loaded later on first use are already on disk.
        If Not cFile.Exists(App_Path() & "/" & vlAppName & ".exe.config") Then
            vlDownLoad = "http://updates.example/Downs/App/" & vlAppName & ".exe.txt"
            vlDown.Web_Down(vlDownLoad, App_Path() & "/" & vlAppName & ".exe.config", Nothing)
        End If

        If Not cFile.Exists(App_Path() & "/unrar.dll") Then
            vlDownLoad = "https://updates.example/Downs/DLLs/unrar.dll"
            vlDown.Web_Down(vlDownLoad, App_Path() & "/unrar.dll", Nothing)
        End If

        If Not cFile.Exists(App_Path() & "/Newtonsoft.Json.dll") Then
            vlDownLoad = "https://updates.example/Downs/DLLs/Newtonsoft.Json.dll"
            vlDown.Web_Down(vlDownLoad, App_Path() & "/Newtonsoft.Json.dll", Nothing)
        End If

        If Not cFile.Exists(App_Path() & "/FontAwesome.Sharp.dll") Then
            vlDownLoad = "https://updates.example/Downs/DLLs/FontAwesome.Sharp.dll"
            vlDown.Web_Down(vlDownLoad, App_Path() & "/FontAwesome.Sharp.dll", Nothing)
        End If

        vlDown = Nothing

        ' Application.Run blocks until this form closes, so the disposal below runs only at
        ' shutdown.
        Application.Run(New fSplash)

        If Not IsNothing(mVariaveisG.vgADOComLoc) Then
            mVariaveisG.vgADOComLoc.Dispose()
        End If

        If Not IsNothing(mVariaveisG.vgADOComWeb) Then
            mVariaveisG.vgADOComWeb.Dispose()
        End If

    End Sub

End Module
