Imports Newtonsoft.Json.Linq

' Shell until [Reports]: the members the print buttons call.
Public Class cPDF
    Public JSonObj As New JObject
    Public DatatableObj As New List(Of DataTable)
    Public HTMLMascara As String = ""

    Public Sub Imprime_HTML(ByVal varTemplate As String)
    End Sub

    Public Sub PDFOpen(ByVal varHTML As String, ByVal varAbre As Boolean)
    End Sub
End Class
