' Shell until [Reports].
Public Class NFe_VeltaTia
    Public Sub LeiaXML(ByVal varArquivo As String)
    End Sub

    Public Sub GeraNFePDF2(ByVal varPDF As String)
    End Sub
End Class
