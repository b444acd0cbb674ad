Public Class cFile

    ''' <summary>
    ''' The path spelt with this system's own separator. Under Mono a "\" (as in the program's C:\
    ''' paths) is a separator to some calls and part of a name to others, so every path that this
    ''' class, cDown and RAR_Descompacta write, test or read goes through here first.
    ''' </summary>
    Public Shared Function Caminho(ByVal varArquivo As String) As String
        Return varArquivo.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Shared Function Exists(ByVal varArquivo As String) As Boolean
        Return IO.File.Exists(Caminho(varArquivo))
    End Function

    ''' <summary>
    ''' Writes varTexto to the file, appending a line when varAdiciona is True and replacing the
    ''' file otherwise.
    ''' </summary>
    Public Shared Sub GravaTXT(ByVal varArquivo As String, ByVal varTexto As String, ByVal varAdiciona As Boolean)
        Try
            If varAdiciona Then
                IO.File.AppendAllText(Caminho(varArquivo), varTexto & vbCrLf, System.Text.Encoding.UTF8)
            Else
                IO.File.WriteAllText(Caminho(varArquivo), varTexto, System.Text.Encoding.UTF8)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The whole file as text, or Nothing when it cannot be read.
    ''' </summary>
    Public Shared Function ReadAll(ByVal varArquivo As String, ByVal varEncoding As System.Text.Encoding) As String
        If Not Exists(varArquivo) Then Return Nothing
        Try
            Return IO.File.ReadAllText(Caminho(varArquivo), varEncoding)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Creates the folder with every missing parent. With varLog a failure goes to the log.
    ''' </summary>
    Public Shared Sub MKDirSub(ByVal varPasta As String, ByVal varLog As Boolean)
        Try
            IO.Directory.CreateDirectory(Caminho(varPasta))
        Catch ex As Exception
            If varLog Then AddLogArqTXT("MKDirSub " & varPasta & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes everything inside the folder; with varApagaPasta the folder itself goes too.
    ''' </summary>
    Public Shared Sub Apaga_Pasta(ByVal varPasta As String, ByVal varApagaPasta As Boolean)
        If Not IO.Directory.Exists(varPasta) Then Exit Sub
        Try
            If varApagaPasta Then
                IO.Directory.Delete(varPasta, True)
                Exit Sub
            End If
            For Each vArq In IO.Directory.GetFiles(varPasta)
                IO.File.Delete(vArq)
            Next
            For Each vSub In IO.Directory.GetDirectories(varPasta)
                IO.Directory.Delete(vSub, True)
            Next
        Catch ex As Exception
            AddLogArqTXT("Apaga_Pasta " & varPasta & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a dated line to Log.txt beside the program.
    ''' </summary>
    Public Shared Sub AddLogArqTXT(ByVal varTexto As String)
        GravaTXT(App_Path() & "\Log.txt", Format(Now, "yyyy-MM-dd HH:mm:ss") & " - " & varTexto, True)
    End Sub

End Class
