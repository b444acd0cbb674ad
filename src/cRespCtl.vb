' Builds the JSON reply envelope: responseCode, responseText, and either a "fields" object or a
' "table" array. The "fields" form is the shape cPNAuth reads back. AddJsonFields wraps each field
' with value, isValid and Message. SetJsonField then flags single fields, and Response assembles
' the final object.
Imports Newtonsoft.Json.Linq

Public Class cRespCtl

    Public vresponseCode As Integer = 0
    Public vresponseText As String = ""
    Public vJObject As New JObject
    Public vJArray As New JArray

    ''' <summary>
    ''' A non-numeric or empty code leaves responseCode at 0.
    ''' </summary>
    Public Sub New(Optional ByVal vCode As String = "", Optional ByVal vText As String = "")
        If IsNumeric(vCode) Then vresponseCode = vCode
        vresponseText = vText

    End Sub

    ''' <summary>
    ''' Only the parts passed in override the stored state. An empty text keeps the earlier text,
    ''' and passing fields replaces all current fields.
    ''' </summary>
    Public Function Response(Optional ByVal vCode As String = "", Optional ByVal vText As String = "", Optional ByVal vJSonFields As JObject = Nothing) As JObject
        If IsNumeric(vCode) Then vresponseCode = vCode
        If vText <> "" Then vresponseText = vText
        If Not IsNothing(vJSonFields) Then Call AddJsonFields(vJSonFields)

        Return GetResponse()

    End Function

    ''' <summary>
    ''' Adds a flat property without the value/isValid/Message wrapper. JObject.Add throws if the
    ''' name is already present.
    ''' </summary>
    Public Sub AddJson(ByVal vCampo As String, ByVal vValor As String)
        vJObject.Add(New JProperty(vCampo, vValor))

    End Sub

    ''' <summary>
    ''' Replaces rather than merges, so anything added earlier with AddJson is dropped.
    ''' </summary>
    Public Sub AddJsonFields(ByVal vJSonFields As JObject)
        vJObject = Gera_JsonFields(vJSonFields)

    End Sub

    ''' <summary>
    ''' Works only on keys already wrapped by AddJsonFields. For a missing key or a flat AddJson
    ''' entry the indexer fails, and the exception is swallowed, so nothing changes.
    ''' </summary>
    Public Sub SetJsonField(ByVal vKey As String, ByVal vIsValid As Boolean, ByVal vMessage As String, Optional vValueReturn As String = "")
        Try
            vJObject(vKey)("isValid") = vIsValid
            vJObject(vKey)("Message") = vMessage
            If vValueReturn <> "" Then vJObject(vKey)("value") = vValueReturn

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' For example, {"a":1} becomes {"a":{"value":1,"isValid":true,"Message":""}}.
    ''' </summary>
    Private Function Gera_JsonFields(ByVal vJSON As JObject) As JObject
        Dim vJReturn = New JObject
        For Each vItem In vJSON
            Dim v0 = New JObject From {{"value", vItem.Value}, {"isValid", True}, {"Message", ""}}
            vJReturn.Add(vItem.Key, v0)

        Next

        Return vJReturn

    End Function

    Private Function GetResponse() As JObject
        Dim vReturn As JObject
        ' Fields win over the table: when both hold values, "table" is left out of the reply.
        If vJObject.HasValues Then
            vReturn = New JObject
            vReturn.Add("responseCode", vresponseCode)
            vReturn.Add("responseText", vresponseText)
            vReturn.Add("fields", vJObject)

            Return vReturn
        End If

        If vJArray.HasValues Then
            vReturn = New JObject
            vReturn.Add("responseCode", vresponseCode)
            vReturn.Add("responseText", vresponseText)
            vReturn.Add("table", vJArray)

            Return vReturn
        End If

        Dim vReturn0 = New JObject
        vReturn0.Add("responseCode", vresponseCode)
        vReturn0.Add("responseText", vresponseText)
        Return vReturn0

    End Function

End Class
