Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Calls a JSON web service: the fields added with AddJSon make the body (GetJSonStr), which is
''' posted from ConteudoBody. A host that does not answer gives Nothing; a host that answers with an
''' error status gives the body it sent.
''' </summary>
Public Class cConsomeWSAPI

    Public URLWSDL As String = ""
    Public ConteudoBody As String = ""
    ''' <summary>
    ''' Filled by AddJSon. A repeated field overwrites its earlier value, and Nothing is stored as
    ''' JSON null.
    ''' </summary>
    Private vJSon As New JObject

    Public Sub AddJSon(ByVal varCampo As String, ByVal varValor As Object)
        vJSon(varCampo) = If(IsNothing(varValor), JValue.CreateNull, JToken.FromObject(varValor))
    End Sub

    Public Function GetJSonStr() As String
        ' Returns compact JSON. It is not posted by itself: the caller must copy it into
        ' ConteudoBody before calling SendRequestPOST.
        Return vJSon.ToString(Formatting.None)
    End Function

    Public Function SendRequestPOST(ByVal varContentType As String, ByVal varTimeOut As Integer) As String
        Return Envia("POST", varContentType, varTimeOut)
    End Function

    Public Function SendRequestGET(ByVal varTimeOut As Integer) As String
        Return Envia("GET", "", varTimeOut)
    End Function

    Private Function Envia(ByVal varMetodo As String, ByVal varContentType As String, ByVal varTimeOut As Integer) As String
        Try
            Dim vRequest As Net.HttpWebRequest = Net.WebRequest.Create(URLWSDL)
            vRequest.Method = varMetodo
            ' HttpWebRequest takes this timeout in milliseconds.
            vRequest.Timeout = varTimeOut
            If varMetodo = "POST" Then
                Dim vCorpo As Byte() = System.Text.Encoding.UTF8.GetBytes(If(ConteudoBody, ""))
                vRequest.ContentType = varContentType
                ' The length is the UTF-8 byte count, not the character count, so "ç" counts as 2.
                vRequest.ContentLength = vCorpo.Length
                Using vStream = vRequest.GetRequestStream()
                    vStream.Write(vCorpo, 0, vCorpo.Length)
                End Using
            End If
            Using vResponse = vRequest.GetResponse()
                Return Le(vResponse)
            End Using
        Catch ex As Net.WebException When Not IsNothing(ex.Response)
            Using ex.Response
                Return Le(ex.Response)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function Le(ByVal varResponse As Net.WebResponse) As String
        ' The body is read as UTF-8, whatever charset the server declares.
        Using vLeitor As New IO.StreamReader(varResponse.GetResponseStream(), System.Text.Encoding.UTF8)
            Return vLeitor.ReadToEnd()
        End Using
    End Function

End Class
