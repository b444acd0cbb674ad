Public Class cFuncoes

    Private Const vChave As String = "Corcel"

    ''' <summary>
    ''' Scrambles a setting such as the database login before it is written to an INI file:
    ''' each byte of the UTF-8 text is mixed with the key, and the result is Base64. DesCripto
    ''' undoes it.
    ''' </summary>
    Public Shared Function Cripto(ByVal varTexto As String) As String
        Return Convert.ToBase64String(Mistura(System.Text.Encoding.UTF8.GetBytes(If(varTexto, ""))))
    End Function

    ''' <summary>
    ''' The text that Cripto scrambled; text that is not Cripto's output gives "".
    ''' </summary>
    Public Shared Function DesCripto(ByVal varTexto As String) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(Mistura(Convert.FromBase64String(If(varTexto, ""))))
        Catch ex As FormatException
            Return ""
        End Try
    End Function

    Private Shared Function Mistura(ByVal varBytes As Byte()) As Byte()
        Dim vSaida(varBytes.Length - 1) As Byte
        For i As Integer = 0 To varBytes.Length - 1
            vSaida(i) = varBytes(i) Xor CByte(AscW(vChave(i Mod vChave.Length)))
        Next
        Return vSaida
    End Function

    ''' <summary>
    ''' Waits varMilisec milliseconds; with varDoEvents the window keeps painting meanwhile.
    ''' </summary>
    Public Shared Sub TempoMilisec(ByVal varMilisec As Integer, ByVal varDoEvents As Boolean)
        Dim vFim As Date = Now.AddMilliseconds(varMilisec)
        Do
            If varDoEvents Then Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop While Now < vFim
    End Sub

End Class
