''' <summary>
''' Checks this program against a remote version service and, when the service reports a different
''' version, downloads, unpacks and swaps in a new executable or application folder.
''' Verifica_AtualizaoEXE is the entry point: it compares the server's exe version with
''' vgVersaoBuild, triggers Atualiza_Versao_EXE and the helper downloads, enforces an age limit on
''' the local executable, then checks the app files against Info.ini. Autoexec runs queued commands
''' from the remote _autoexec table for this company, terminal and subsystem, and marks each one as
''' executed. Verifica_AtualizaoTabelas rebuilds local tables whose stored comment differs from the
''' version listed remotely. All of them rely on globals from mVariaveisG such as vgVersaoNome and
''' vgADOComLoc.
''' </summary>
Module mSistema
    ''' <summary>
    ''' Plain record of one instalment; the Nullable fields keep a missing amount or date distinct
    ''' from zero or a default date.
    ''' </summary>
    Public Class ContaWeb
        Public Id As String = ""
        Public CodigoParticipante As String = Nothing
        Public NomeParticipante As String = Nothing
        Public Situacao As String = Nothing
        Public Parcela As Nullable(Of Integer)
        Public ValorParcela As Nullable(Of Double)
        Public Vencimento As Nullable(Of Date)
        Public DataPagamento As Nullable(Of Date)
        Public IdPay As String = Nothing
    End Class

    ''' <summary>
    ''' Returns False when the check threw or the server reply contains "Err". Otherwise it also
    ''' runs the app-file check and returns True, unless the age check has already ended the
    ''' process.
    ''' </summary>
    Public Function Verifica_AtualizaoEXE(Optional ByRef vlblStatus As Label = Nothing) As Boolean
        Dim varVersaoEXE As String = ""
        Try
            varVersaoEXE = Verifica_Versao_ArquivoExe()
            ' Plain string inequality, so any difference from the running build triggers an
            ' update, not only a newer version.
            If varVersaoEXE <> vgVersaoBuild And varVersaoEXE.Contains("Err") = False Then
                ' Logs the time and the offered version to Update.txt beside the executable.
                cFile.GravaTXT(App_Path() & "/Update.txt", Date.Now & " - Atualização disponível : " & varVersaoEXE, False)
                If IsNothing(vlblStatus) = False Then
                    vlblStatus.Text = "Atualização disponível : " & varVersaoEXE
                End If
                Atualiza_Versao_EXE(vlblStatus)
            End If
            ' Helper programs are fetched whenever the server answered, even if the versions
            ' already match.
            If varVersaoEXE.Contains("Err") = False Then ProgramasAuxiliares(vlblStatus)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        Dim vArq As String = App_Path() & "\" & vgVersaoNome & ".exe"
        Dim f1 As New System.IO.FileInfo(vArq)
        ' Whole days since the executable was last written. For example, 40 days passes the 45-day
        ' stop but shows the 30-day warning.
        Dim ultModificacao As Integer = DateDiff(DateInterval.Day, f1.LastWriteTime, Date.Now)

        ' Runs even when the server was unreachable; End terminates the whole process at once, so
        ' nothing after this line executes.
        If ultModificacao > 45 Then
            MsgBox("Versão do sistema vencido, solicite upgrade.", vbCritical, "Aviso")
            End
        End If

        If ultModificacao > 30 Then
            MsgBox("Versão do sistema desatualizada, solicite upgrade.", vbInformation, "Aviso")
        End If

        ' An unreachable server still returns False after the age checks, and the app-file check
        ' is skipped.
        If varVersaoEXE.Contains("Err") = True Then Return False

        Verifica_Versao_ArquivosApp(vlblStatus)
        Return True
    End Function

    ''' <summary>
    ''' Returns the version text decoded from the service's JSON string reply, or "Err" when the
    ''' request gives Nothing; the return type is untyped, so callers receive an Object.
    ''' </summary>
    Public Function Verifica_Versao_ArquivoExe(Optional ByRef vlblStatus As Label = Nothing)
        Dim ws As New cConsomeWSAPI
        ws.URLWSDL = "http://wsi.softhouse.example/api/versao/GetValue?Sistema=" & vgVersaoNome & "&Tipo=exe"
        Dim Retorno As String = ws.SendRequestGET(10000)

        ' Callers test for this marker with Contains, so returning it makes them skip every update
        ' step.
        If IsNothing(Retorno) Then Return "Err"

        Dim result As String = Newtonsoft.Json.JsonConvert.DeserializeObject(Of String)(Retorno)

        Return result
    End Function

    Public Sub Verifica_Versao_ArquivosApp(Optional ByRef vlblStatus As Label = Nothing)
        Dim ws As New cConsomeWSAPI
        ws.URLWSDL = "http://wsi.softhouse.example/api/versao/GetValue?Sistema=" & vgVersaoNome & "&Tipo=app"
        Dim Retorno As String = ws.SendRequestGET(10000)

        If IsNothing(Retorno) Then Exit Sub

        Dim result As String = Newtonsoft.Json.JsonConvert.DeserializeObject(Of String)(Retorno)

        If IsNothing(result) Then Exit Sub
        ' An "Error" reply leaves nothing to compare, so Info.ini is left alone.
        If result = "Error" Then Exit Sub

        Dim varInfoINI As String = cFile.ReadAll(App_Path() & "\Info.ini", System.Text.Encoding.UTF8)
        ' Info.ini must hold exactly "Versão: " plus the version. For a reply "2.1" only the
        ' content "Versão: 2.1" matches; a Nothing read or any other text, such as a trailing
        ' newline, triggers the update.
        If IsNothing(varInfoINI) OrElse "Versão: " & result <> varInfoINI Then
            Atualiza_Versao_ArquivosApp(vlblStatus)
        End If
    End Sub
    Public Sub Autoexec(ByRef vlblStatus As Label)
        vlblStatus.Text = "Conectando ao servidor .... a1"
        ' Lets the label repaint before the connection blocks the UI thread.
        Application.DoEvents()

        Dim vConecta As String
        Dim varADOComWeb As New cBancoDados()

        ' The server comes from ServidorModelo in the local Veltatia.ini, with a default; the
        ' database is fixed and pooling is off.
        vConecta = String.Format("server={0};user id={1}; password={2}; database=gdmodelo2; pooling=false;", cConfig_Ini.ConfigGet(App_Path() & "\Veltatia.ini", "Veltatia", "ServidorModelo", "mysql.softhouse.example"), "DB_USER", "DB_PASSWORD")
        varADOComWeb.vConnectionString = vConecta

        ' Without a connection no command runs and AutoCorrecoes is skipped too.
        If varADOComWeb.OpenBD("") = False Then Exit Sub

        Dim vComando As String
        Dim varExecutado As String = "0"
        Dim varSubSistema As String = " and Sistema = '" & SqlTexto(vgSistemaSubVersao) & "' "
        ' Only rows not yet executed for the current CNPJ, terminal and subsystem are selected,
        ' ordered by id so commands run in the order they were queued.
        vComando = "Select * from _autoexec " &
                   "Where cnpj = '" & SqlTexto(vgEmpresaDados.CNPJ) & "' and (Terminal = '" & SqlTexto(vgNTerminal) & "') and Executado = '" & varExecutado & "' " & varSubSistema & " Order by id;"


        Dim TabelaComandos = varADOComWeb.FillTable(vComando)
        For T As Integer = 0 To TabelaComandos.Rows.Count - 1
            Dim varTipo = TabelaComandos.Rows(T)("comando").ToString

            If varTipo = "autoatualiza" Then

            End If

            If varTipo = "logconector" Then

            End If

            If varTipo = "sql" Then
                ' Runs the row's parameter against the local database and stores the returned
                ' value in the remote row's Aff column.
                Dim varAff = vgADOComLoc.Comando_SQL(TabelaComandos.Rows(T)("parametro").ToString, False)
                ' Marking the row executed with a timestamp keeps it out of the next Autoexec
                ' query.
                Dim varC2 As String = "update _autoexec set executado = '1', DataExecucao = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "', Aff = '" & varAff & "' Where id = '" & SqlTexto(TabelaComandos.Rows(T)("id").ToString) & "'"
                varADOComWeb.Comando_SQL(varC2, False)
            End If

            If varTipo = "config" Then
                Dim varParam As String = TabelaComandos.Rows(T)("parametro").ToString
                ' Writes to a fixed-path Veltatia.ini, which is not necessarily the App_Path copy
                ' read for the server name above.
                cConfig_Ini.ConfigSet("C:\VeltaTia\Sistema\Veltatia.ini", "WebServices", "Destino", varParam)
                Dim varC2 As String = "update _autoexec set executado = '1', DataExecucao = '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "' Where id = '" & SqlTexto(TabelaComandos.Rows(T)("id").ToString) & "'"
                varADOComWeb.Comando_SQL(varC2, False)
            End If


            If varTipo = "bck" Then

            End If

            If varTipo = "bck-parcial" Then

            End If


            If varTipo = "zipbck" Then

            End If

            If varTipo = "ftp-bck" Then

            End If


        Next
        varADOComWeb.Dispose()

        ' Runs after every successful connection, whether or not any command was pending.
        AutoCorrecoes()

    End Sub

    Private Function SqlTexto(ByVal varValor As String) As String
        ' Nothing becomes "" so the concatenated SQL never sees a null; other values are escaped
        ' for use inside single-quoted MySQL literals.
        If IsNothing(varValor) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(varValor)
    End Function

    ''' <summary>
    ''' Installs at most one helper per call: the PDF viewer first, and mysqldump only once the
    ''' viewer exists, so a fresh machine needs two calls to get both.
    ''' </summary>
    Public Sub ProgramasAuxiliares(ByRef vlblStatus As Label)
        Dim varURL As String = ""
        Dim Down As New cDown

        'PDFView
        If cFile.Exists("C:\VeltaTia\P.Auxiliares\SumatraPDF\PDFView.exe") = False Then
            If IsNothing(vlblStatus) = False Then vlblStatus.Text = "Baixando P.Auxiliares... PDFView"
            Application.DoEvents()

            varURL = "http://softhouse.example/Downs/Programas/P.Auxiliares/PDFView.rar"
            ' The folder is created before downloading so the destination path exists.
            cFile.MKDirSub("C:\VeltaTia\P.Auxiliares\SumatraPDF\", True)
            Down.Web_Down(varURL, "C:\VeltaTia\P.Auxiliares\SumatraPDF\PDFView.rar", vlblStatus)

            If IsNothing(vlblStatus) = False Then vlblStatus.Text = "Baixando P.Auxiliares... PDFView - Pronto"
            Application.DoEvents()
            RAR_Descompacta("C:\VeltaTia\P.Auxiliares\SumatraPDF\PDFView.rar", "C:\VeltaTia\P.Auxiliares\SumatraPDF\")
        ElseIf cFile.Exists("C:\VeltaTia\P.Auxiliares\mysqldump.exe") = False Then
            If IsNothing(vlblStatus) = False Then vlblStatus.Text = "Baixando P.Auxiliares... mysql"
            Application.DoEvents()

            varURL = "http://softhouse.example/Downs/Programas/P.Auxiliares/mysqldump.rar"
            cFile.MKDirSub("C:\VeltaTia\P.Auxiliares\", True)
            Down.Web_Down(varURL, "C:\VeltaTia\P.Auxiliares\mysqldump.rar", vlblStatus)

            If IsNothing(vlblStatus) = False Then vlblStatus.Text = "Baixando P.Auxiliares... PDFView - Pronto"
            Application.DoEvents()
            RAR_Descompacta("C:\VeltaTia\P.Auxiliares\mysqldump.rar", "C:\VeltaTia\P.Auxiliares\")
        End If

    End Sub


    ''' <summary>
    ''' Normalises local data: blank or null TipoItem becomes '00', Ativo '-' becomes '1', and
    ''' plan-of-accounts rows with id up to 94 are flagged fixed. Each update writes constant
    ''' values, so rerunning it changes nothing further.
    ''' </summary>
    Private Sub AutoCorrecoes()
        Dim varC As String
        varC = "Update produtos set TipoItem = '00' Where TipoItem = '' or TipoItem is null "
        vgADOComLoc.Comando_SQL(varC, False)

        varC = "Update produtos set Ativo = '1' Where Ativo = '-' "
        vgADOComLoc.Comando_SQL(varC, False)

        'Corrige caixa_planocontas para o novo formato NFSe Riodasostras
        'Conta Fixa
        varC = "Update caixa_planocontas set TipoContaFC = '1', Fixa = '1' Where id <= 94 "
        vgADOComLoc.Comando_SQL(varC, False)

    End Sub

    ''' <summary>
    ''' Downloads the program's .rar into Atualizacoes, fetching unrar.dll first when absent, and on
    ''' success hands over to DownloadCompleto, which replaces the executable and restarts.
    ''' </summary>
    Private Sub Atualiza_Versao_EXE(Optional ByRef vlblStatus As Label = Nothing)
        Dim varArquivoRAR As String = vgVersaoNome & ".rar"
        Dim varUrlExe As String = "https://www.softhouse.example/Downs/Executaveis/" & varArquivoRAR
        Dim varArquivo As String = App_Path() & "\Atualizacoes\" & varArquivoRAR
        cFile.GravaTXT(App_Path() & "/Update.txt", "Preparando pastas...", False)

        cFile.MKDirSub(App_Path() & "\Atualizacoes", False)
        Try
            ' Removes an earlier archive; any error, such as the file not existing, is ignored.
            Kill(varArquivo)
        Catch ex As Exception
        End Try

        'baixa unrar.dll
        cFile.GravaTXT(App_Path() & "/Update.txt", "Verificando dll...", False)
        ' Fetched only when absent; Limpa_Pasta_App never moves it, so it persists between
        ' updates.
        If System.IO.File.Exists(App_Path() & "/unrar.dll") = False Then
            If IsNothing(vlblStatus) = False Then
                vlblStatus.Text = "Down unrar.dll"
                Application.DoEvents()
            End If
            Dim varURL As String = "https://www.softhouse.example/Downs/DLLs/unrar.dll"
            Dim Down As New cDown
            Down.Web_Down(varURL, App_Path() & "/unrar.dll", Nothing)
            Down = Nothing
        End If

        Dim varDown As New cDown
        cFile.GravaTXT(App_Path() & "/Update.txt", "Iniciando down...", False)
        ' Only a download reported as successful leads to extraction and replacement.
        If varDown.Web_DownSync(varUrlExe, varArquivo, vlblStatus) = True Then
            DownloadCompleto(varArquivoRAR)
        Else
            MsgBox("Não foi possível atualizar o sistema.", vbInformation, "Aviso")
            Try
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears the staging folder, downloads the app package, copies it over the app folder, moves
    ''' out local files absent from the package, then clears staging again.
    ''' </summary>
    Public Sub Atualiza_Versao_ArquivosApp(Optional ByRef vlblStatus As Label = Nothing)
        Dim varArquivoRAR As String = vgVersaoNome & ".rar"
        Dim varURLApp As String = "https://www.softhouse.example/Downs/App/" & varArquivoRAR
        Dim varArquivo As String = App_Path() & "\Atualizacoes\" & varArquivoRAR
        cFile.MKDirSub(App_Path() & "\Atualizacoes", False)

        ' Staging must be empty here because Limpa_Pasta_App treats every file found there as part
        ' of the new package.
        cFile.Apaga_Pasta(App_Path() & "\Atualizacoes", False)

        'baixa unrar.dll
        If System.IO.File.Exists(App_Path() & "/unrar.dll") = False Then
            Dim varURL As String = "https://www.softhouse.example/Downs/DLLs/unrar.dll"
            Dim Down As New cDown
            Down.Web_Down(varURL, App_Path() & "/unrar.dll", Nothing)
            Down = Nothing
        End If

        Dim varDown As New cDown
        ' AndAlso skips extraction when the download failed; cleanup runs only if every file
        ' copied.
        If varDown.Web_Down(varURLApp, varArquivo, vlblStatus) = True AndAlso DownloadCompletoApp(varArquivoRAR) Then
            ' Must run before staging is removed, since it checks each file against its staged
            ' counterpart.
            Limpa_Pasta_App(App_Path())

            cFile.Apaga_Pasta(App_Path() & "\Atualizacoes", False)

        Else
            MsgBox("Não foi possível atualizar a pasta sistema.", vbInformation, "Aviso")
            Try
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub DownloadCompleto(ByVal varArquivoRAR As String)
        ' The executable name is the lowercased archive name with ".rar" replaced, e.g.
        ' "Veltatia.rar" becomes "veltatia.exe".
        Dim varTipo As String = varArquivoRAR.ToLower.Replace(".rar", ".exe")
        Dim varArq As String = App_Path() & "\Atualizacoes\" & varArquivoRAR
        If varTipo = "rar" Then varTipo = "exe"

        ' Removes a stale extracted exe so the copy below cannot pick up a previous package's file
        ' if extraction yields nothing.
        If IO.File.Exists(App_Path() & "\Atualizacoes\" & varTipo) Then
            Kill(App_Path() & "\Atualizacoes\" & varTipo)
        End If

        RAR_Descompacta(varArq, App_Path() & "\Atualizacoes\")

        On Error Resume Next
        ' Deletes backups left by earlier updates; errors are ignored.
        Kill(App_Path() & "\*.old")
        On Error GoTo 0

        If System.IO.File.Exists(App_Path() & "\" & varTipo) Then

            ' Windows allows renaming a running executable but not overwriting it, so the current
            ' one becomes "veltatia-exeyyyyMMdd.old".
            My.Computer.FileSystem.RenameFile(App_Path() & "\" & varTipo, varTipo.Replace(".", "-") & Format(Now(), "yyyyMMdd") & ".old")

        End If

        ' No error handler is active here, so a failed copy throws up to Verifica_AtualizaoEXE,
        ' which shows the message and returns False.
        My.Computer.FileSystem.CopyFile(App_Path() & "\Atualizacoes\" & varTipo, App_Path() & "\" & varTipo, True)

        On Error Resume Next
        ' The .config copy is optional; a missing file is ignored.
        My.Computer.FileSystem.CopyFile(App_Path() & "\Atualizacoes\" & varTipo & ".config", App_Path() & "\" & varTipo & ".config", True)
        Kill(App_Path() & "\Atualizacoes\" & varTipo)
        On Error GoTo 0

        If System.IO.File.Exists(App_Path() & "\" & varTipo) Then
            ' Starts the new executable and exits the current process so the update takes effect.
            Process.Start(App_Path() & "\" & varTipo)
            Application.Exit()
        End If
    End Sub

    Private Function DownloadCompletoApp(ByVal varArquivoRAR As String) As Boolean
        Dim varArquivo As String = App_Path() & "\Atualizacoes\" & varArquivoRAR

        RAR_Descompacta(varArquivo, App_Path() & "\Atualizacoes\")

        Try
            ' The archive is deleted before copying so it is not mirrored into the app folder.
            Kill(varArquivo)
        Catch ex As Exception
        End Try

        Return Copia_Arquivos(App_Path() & "\Atualizacoes")

    End Function
    ''' <summary>
    ''' Mirrors a staging tree onto the app folder by removing "\Atualizacoes" from each full path,
    ''' e.g. "...\Atualizacoes\Relatorios\a.rpt" goes to "...\Relatorios\a.rpt". A failed file sets
    ''' the result False but copying continues with the rest.
    ''' </summary>
    Private Function Copia_Arquivos(ByVal varPasta As String) As Boolean
        Dim oDir As System.IO.DirectoryInfo
        Dim subitem As System.IO.DirectoryInfo
        Dim sfile As System.IO.FileInfo

        'Recursive method for directories /////////////////////////////////////////////////////////////////////////
        Copia_Arquivos = True
        oDir = New System.IO.DirectoryInfo(varPasta)
        For Each subitem In oDir.GetDirectories
            ' The target folder is created before recursing so copies into it have a destination.
            cFile.MKDirSub(subitem.FullName.Replace("\Atualizacoes", ""), False)
            ' A failure deeper in the tree propagates to the top result without stopping sibling
            ' folders.
            If Copia_Arquivos(subitem.FullName) = False Then Copia_Arquivos = False
        Next subitem
        'Files of this directory
        For Each sfile In oDir.GetFiles
            Try
                My.Computer.FileSystem.CopyFile(sfile.FullName, (sfile.FullName.Replace("\Atualizacoes", "")), True)
            Catch ex As Exception
                Copia_Arquivos = False
            End Try
        Next sfile
    End Function

    ''' <summary>
    ''' Walks the app folder, except the staging folder, and moves every file with no counterpart at
    ''' the same relative path in staging into a dated folder under C:\VeltaTia\Copias.
    ''' </summary>
    Private Sub Limpa_Pasta_App(ByVal varPasta As String)
        Dim oDir As System.IO.DirectoryInfo
        Dim subitem As System.IO.DirectoryInfo
        Dim sfile As System.IO.FileInfo

        'Recursive method for directories /////////////////////////////////////////////////////////////////////////
        oDir = New System.IO.DirectoryInfo(varPasta)
        For Each subitem In oDir.GetDirectories
            ' The staged package itself is never walked or moved.
            If subitem.Name = "Atualizacoes" Then
            Else
                Limpa_Pasta_App(subitem.FullName)
            End If
        Next subitem

        'Files of this directory
        For Each sfile In oDir.GetFiles
            ' Exact comparison with App_Path(), so these exceptions protect only files directly in
            ' the root folder.
            If varPasta = App_Path() Then
                If sfile.Name.ToLower = vgVersaoNome.ToLower & ".exe" Then
                    Continue For
                End If
                If sfile.Name.ToLower = vgVersaoNome.ToLower & ".exe.config" Then
                    Continue For
                End If
                If sfile.Extension = ".ini" Then
                    Continue For
                End If
                If sfile.Name.ToLower = "unrar.dll" Then
                    Continue For
                End If
                If sfile.Name.ToLower = vgVersaoNome.ToLower & ".pdb" Then
                    Continue For
                End If
                If sfile.Name.ToLower = vgVersaoNome.ToLower & ".xml" Then
                    Continue For
                End If
                If sfile.Name.ToLower = vgVersaoNome.ToLower & ".rar" Then
                    Continue For
                End If
            End If

            ' HTML files whose name contains "PDF3P-" fall into this empty branch and are kept, in
            ' any folder.
            If sfile.Extension.ToLower = ".html" And sfile.Name.ToUpper.Contains("PDF3P-") Then
            ElseIf varPasta = App_Path() & "\Relatorios" AndAlso sfile.Extension = ".png" Then
                Continue For
            Else
                ' For example "<app>\Relatorios\x.rpt" is looked up as
                ' "<app>\Atualizacoes\Relatorios\x.rpt".
                Dim varTo As String = sfile.FullName.Replace(App_Path(), App_Path() & "\Atualizacoes")
                If System.IO.File.Exists(varTo) Then
                    'Não Apaga
                Else
                    'Apaga
                    Dim varPastaCopia As String = "C:\VeltaTia\Copias\" & Format(Date.Now, "yyyy-MM-dd")
                    cFile.MKDirSub(varPastaCopia, False)
                    Try
                        ' Moves the file; a failure, such as a same-named file already moved from
                        ' another subfolder that day, leaves it in place.
                        Rename(sfile.FullName, varPastaCopia & "\" & sfile.Name)
                    Catch ex As Exception
                    End Try
                End If
            End If

        Next sfile
    End Sub

    ''' <summary>
    ''' For each table listed for this system in the remote _tabelas, reads the local table's
    ''' comment as its version. On any difference, including a missing table, it drops the table
    ''' when Tipo is "Update", then rebuilds via Compara_Tabelas.
    ''' </summary>
    Public Sub Verifica_AtualizaoTabelas(Optional ByRef vlblStatus As Label = Nothing)
        Dim varADOComWeb As New cBancoDados()
        Dim varSQL As String
        Dim vConecta As String

        'Conectar com bd Web
        vConecta = String.Format("server={0};user id={1}; password={2}; database=gdmodelo2; pooling=false;", cConfig_Ini.ConfigGet(App_Path() & "\Veltatia.ini", "Veltatia", "ServidorModelo", "mysql.softhouse.example"), "DB_USER", "DB_PASSWORD")
        varADOComWeb.vConnectionString = vConecta
        If varADOComWeb.OpenBD("") = False Then
            Exit Sub
        End If

        'lista tabelas disponiveis para determinado sistema.
        varSQL = "SELECT * FROM _tabelas WHERE sistemas LIKE '%" & SqlTexto(vgVersaoNome) & "%'"
        Dim varTabelas As DataTable = varADOComWeb.FillTable(varSQL)

        If IsNothing(vgADOComLoc) Then
            ' Creates an instance when none exists; no connection string is set here.
            vgADOComLoc = New cBancoDados()
        End If

        If IsNothing(varTabelas) Then Exit Sub
        For i As Integer = 0 To varTabelas.Rows.Count - 1
            Dim varTabelaNome As String = varTabelas.Rows(i).Item("TabelaNome").ToString
            Dim varTabelaVersao As String = varTabelas.Rows(i).Item("Versao").ToString

            If IsNothing(vlblStatus) = False Then
                vlblStatus.Text = "Verificando tabelas... " & varTabelaNome
                Application.DoEvents()
            End If

            varSQL = "Show table status where name = '" & SqlTexto(varTabelaNome) & "' "
            Dim varTable As DataTable = vgADOComLoc.FillTable(varSQL)
            ' Default for a missing local table, so a listed table that does not exist locally
            ' gets rebuilt.
            Dim varVersao As String = "-99-"
            If varTable.Rows.Count > 0 Then
                varVersao = varTable.Rows(0).Item("comment").ToString
            End If

            If varTabelaVersao = varVersao Then Continue For

            If varTabelas.Rows(i).Item("Tipo").ToString = "Update" Then
                ' Backticks are doubled so the name stays a single quoted identifier.
                vgADOComLoc.Comando_SQL("Drop table `" & varTabelaNome.Replace("`", "``") & "`", False)
            End If

            'modifica cor do label e atualiza
            Dim varOldColor As Color
            If IsNothing(vlblStatus) = False Then
                varOldColor = vlblStatus.ForeColor
                ' The label turns red while a table is rebuilt, and its colour is restored
                ' afterwards.
                vlblStatus.ForeColor = Color.Firebrick
            End If
            Application.DoEvents()
            cFile.AddLogArqTXT("Atualizando tabela : " & varTabelaNome)
            cBancoDados.Compara_Tabelas(varADOComWeb, varTabelaNome, varTabelaVersao, vgADOComLoc, varTabelaNome, vlblStatus)
            If IsNothing(vlblStatus) = False Then vlblStatus.ForeColor = varOldColor
        Next
        varADOComWeb.Dispose()
    End Sub


End Module
