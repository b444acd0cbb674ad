''' <summary>
''' Reads and writes Windows-style INI files ([Secao] then Chave=Valor lines).
''' </summary>
Public Class cConfig_Ini

    ''' <summary>
    ''' The value of varChave in varSecao, or varPadrao when the file, section or key is missing.
    ''' </summary>
    Public Shared Function ConfigGet(ByVal varArquivo As String, ByVal varSecao As String, ByVal varChave As String, ByVal varPadrao As String) As String
        Dim vLinhas = Linhas(varArquivo)
        Dim vSecaoAtual As String = ""
        For Each vLinha In vLinhas
            Dim vL As String = vLinha.Trim
            ' A header switches the current section. Lines before any header belong to section "".
            If vL.StartsWith("[") And vL.EndsWith("]") Then
                vSecaoAtual = vL.Substring(1, vL.Length - 2).Trim
            ElseIf String.Equals(vSecaoAtual, varSecao, StringComparison.OrdinalIgnoreCase) And vL.Contains("=") Then
                ' The key is the text before the first "=", so a value may itself contain "=":
                ' "Host = a=b" gives "a=b". Names compare case-insensitively, and the first match
                ' wins.
                If String.Equals(vL.Substring(0, vL.IndexOf("=")).Trim, varChave, StringComparison.OrdinalIgnoreCase) Then
                    Return vL.Substring(vL.IndexOf("=") + 1).Trim
                End If
            End If
        Next
        Return varPadrao
    End Function

    ''' <summary>
    ''' Sets varChave in varSecao, adding the section or key when missing and the file when absent.
    ''' </summary>
    Public Shared Function ConfigSet(ByVal varArquivo As String, ByVal varSecao As String, ByVal varChave As String, ByVal varValor As String) As Boolean
        Dim vLinhas = Linhas(varArquivo)
        Dim vSecaoAtual As String = ""
        ' This is the index where a new key goes: right after the section's last non-blank line.
        ' It stays -1 while the section has not been seen.
        Dim vFimSecao As Integer = -1
        For i As Integer = 0 To vLinhas.Count - 1
            Dim vL As String = vLinhas(i).Trim
            If vL.StartsWith("[") And vL.EndsWith("]") Then
                vSecaoAtual = vL.Substring(1, vL.Length - 2).Trim
                If String.Equals(vSecaoAtual, varSecao, StringComparison.OrdinalIgnoreCase) Then vFimSecao = i + 1
            ElseIf String.Equals(vSecaoAtual, varSecao, StringComparison.OrdinalIgnoreCase) Then
                If vL.Contains("=") AndAlso String.Equals(vL.Substring(0, vL.IndexOf("=")).Trim, varChave, StringComparison.OrdinalIgnoreCase) Then
                    ' The whole line is rewritten, so its spacing and the key's spelling become
                    ' the caller's.
                    vLinhas(i) = varChave & "=" & varValor
                    Return Grava(varArquivo, vLinhas)
                End If
                If vL <> "" Then vFimSecao = i + 1
            End If
        Next
        If vFimSecao = -1 Then
            ' A missing section is appended at the end, with the new key as its only line.
            vLinhas.Add("[" & varSecao & "]")
            vFimSecao = vLinhas.Count
        End If
        ' With the lines [A], x=1, a blank line and [B], vFimSecao ends at 2. Setting y in A
        ' therefore inserts it after x=1 and before the blank line.
        vLinhas.Insert(vFimSecao, varChave & "=" & varValor)
        Return Grava(varArquivo, vLinhas)
    End Function

    Private Shared Function Linhas(ByVal varArquivo As String) As List(Of String)
        Dim vTexto As String = cFile.ReadAll(varArquivo, System.Text.Encoding.UTF8)
        If IsNothing(vTexto) Then Return New List(Of String)
        ' Removing CR first makes CRLF and LF files split the same way. A missing or unreadable
        ' file gives an empty list.
        Return vTexto.Replace(vbCr, "").Split(vbLf).ToList
    End Function

    Private Shared Function Grava(ByVal varArquivo As String, ByVal varLinhas As List(Of String)) As Boolean
        Try
            Dim vPasta As String = IO.Path.GetDirectoryName(varArquivo)
            If vPasta <> "" Then cFile.MKDirSub(vPasta, False)
            ' The lines are joined with CRLF, so an LF file is rewritten with CRLF endings. A
            ' failure returns False instead of throwing.
            IO.File.WriteAllText(varArquivo, String.Join(vbCrLf, varLinhas), System.Text.Encoding.UTF8)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
