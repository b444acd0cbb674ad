Imports SharpCompress.Archives
Imports SharpCompress.Common

Module Funcoes

    ''' <summary>
    ''' The folder of the program's own assembly, without a trailing separator.
    ''' </summary>
    Public Function App_Path() As String
        Return IO.Path.GetDirectoryName(GetType(Funcoes).Assembly.Location)
    End Function

    ''' <summary>
    ''' A number typed or shown in the shop's format ("1.234,56"), 0 when it is not one.
    ''' </summary>
    Public Function Numero(ByVal varValor As Object) As Double
        Return If(IsNumeric(varValor), CDbl(varValor), 0)
    End Function

    ''' <summary>
    ''' Extracts every entry of a RAR (or any archive SharpCompress reads) into varPasta. A missing
    ''' or unreadable archive returns False and extracts nothing.
    ''' </summary>
    Public Function RAR_Descompacta(ByVal varArquivo As String, ByVal varPasta As String) As Boolean
        varArquivo = cFile.Caminho(varArquivo)
        varPasta = cFile.Caminho(varPasta)
        If Not cFile.Exists(varArquivo) Then Return False
        Try
            cFile.MKDirSub(varPasta, False)
            Using vArquivo = ArchiveFactory.Open(varArquivo)
                For Each vEntrada In vArquivo.Entries
                    If Not vEntrada.IsDirectory Then
                        vEntrada.WriteToDirectory(varPasta, New ExtractionOptions With {.ExtractFullPath = True, .Overwrite = True})
                    End If
                Next
            End Using
            Return True
        Catch ex As Exception
            cFile.AddLogArqTXT("RAR_Descompacta " & varArquivo & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
