Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Small reader over a JSON object or array. Values come back as text: a scalar as its value, an
''' object or array as its JSON, a missing key as "".
''' </summary>
Public Class cJSon

    Public vJObject As New JObject
    Public vJArray As New JArray

    Public Sub New(Optional ByVal varJSon As Object = Nothing)
        Dim vToken As JToken = Token(varJSon)
        If TypeOf vToken Is JObject Then vJObject = vToken
        If TypeOf vToken Is JArray Then vJArray = vToken
    End Sub

    Public Function GetJSonValue(ByVal varChave As String) As String
        Return Texto(vJObject(varChave))
    End Function

    Public Shared Function GetJSonValue(ByVal varJSon As Object, ByVal varChave As String) As String
        Dim vToken As JToken = Token(varJSon)
        If Not TypeOf vToken Is JObject Then Return ""
        Return Texto(vToken(varChave))
    End Function

    Public Function GetJSonStr() As String
        If vJArray.Count > 0 Then Return vJArray.ToString(Formatting.None)
        Return vJObject.ToString(Formatting.None)
    End Function

    ''' <summary>
    ''' Dates stay the text they were sent as.
    ''' </summary>
    Private Shared Function Token(ByVal varJSon As Object) As JToken
        If TypeOf varJSon Is JToken Then Return varJSon
        Dim vTexto As String = If(IsNothing(varJSon), "", varJSon.ToString.Trim)
        If vTexto = "" Then Return Nothing
        Try
            Using vLeitor As New JsonTextReader(New IO.StringReader(vTexto))
                vLeitor.DateParseHandling = DateParseHandling.None
                Return JToken.ReadFrom(vLeitor)
            End Using
        Catch ex As JsonException
            Return Nothing
        End Try
    End Function

    Private Shared Function Texto(ByVal varToken As JToken) As String
        If IsNothing(varToken) OrElse varToken.Type = JTokenType.Null Then Return ""
        If TypeOf varToken Is JValue Then Return CType(varToken, JValue).Value.ToString
        Return varToken.ToString(Formatting.None)
    End Function

End Class
