''' <summary>
''' Downloads a file. A failed download (no answer, an error status) returns False and leaves no
''' partial file behind.
''' </summary>
Public Class cDown

    Public Function Web_Down(ByVal varURL As String, ByVal varArquivo As String, ByRef vlblStatus As Label) As Boolean
        varArquivo = cFile.Caminho(varArquivo)
        Try
            Dim vPasta As String = IO.Path.GetDirectoryName(varArquivo)
            If vPasta <> "" Then cFile.MKDirSub(vPasta, False)
            Using vCliente As New Net.WebClient
                vCliente.DownloadFile(varURL, varArquivo)
            End Using
            If Not IsNothing(vlblStatus) Then vlblStatus.Text = "Download concluído : " & IO.Path.GetFileName(varArquivo)
            Return True
        Catch ex As Exception
            Try
                If cFile.Exists(varArquivo) Then IO.File.Delete(varArquivo)
            Catch exb As Exception
            End Try
            cFile.AddLogArqTXT("Web_Down " & varURL & " : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The same download, waited for before returning.
    ''' </summary>
    Public Function Web_DownSync(ByVal varURL As String, ByVal varArquivo As String, ByRef vlblStatus As Label) As Boolean
        Return Web_Down(varURL, varArquivo, vlblStatus)
    End Function

End Class
