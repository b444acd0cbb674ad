Imports Newtonsoft.Json.Linq
Imports System.Text.RegularExpressions

''' <summary>
''' Prints a report from an HTML template: {{Nome}} marks take the values of JSonObj (a form's
''' values by control name, see cForms.Form2JSon), and a table row marked data-tabela="N" is repeated
''' once for each row of DatatableObj(N), its {{Coluna}} marks taking that row's values.
''' Imprime_HTML writes the filled page into the template's Impressos folder and keeps its name in
''' HTMLMascara; PDFOpen turns a page into a PDF beside it (wkhtmltopdf) and opens it.
''' </summary>
Public Class cPDF

    Public JSonObj As New JObject
    Public DatatableObj As New List(Of DataTable)
    Public HTMLMascara As String = ""

    Private Shared ReadOnly vMarca As New Regex("\{\{\s*([\w.]+)\s*\}\}")
    Private Shared ReadOnly vLinhaTabela As New Regex("<tr[^>]*data-tabela=""(\d+)""[^>]*>.*?</tr>", RegexOptions.Singleline Or RegexOptions.IgnoreCase)

    Public Sub Imprime_HTML(ByVal varTemplate As String)
        Dim vHTML As String = IO.File.ReadAllText(varTemplate, System.Text.Encoding.UTF8)

        vHTML = vLinhaTabela.Replace(vHTML, Function(m)
                                                Dim vIndice As Integer = CInt(m.Groups(1).Value)
                                                If vIndice >= DatatableObj.Count Then Return ""
                                                Dim vLinhas As New System.Text.StringBuilder
                                                For Each vRow As DataRow In DatatableObj(vIndice).Rows
                                                    vLinhas.Append(vMarca.Replace(m.Value, Function(c) If(vRow.Table.Columns.Contains(c.Groups(1).Value), Texto(vRow(c.Groups(1).Value)), "")))
                                                Next
                                                Return vLinhas.ToString
                                            End Function)
        vHTML = vMarca.Replace(vHTML, Function(c) Texto(If(JSonObj(c.Groups(1).Value), "")))

        Dim vPasta As String = IO.Path.Combine(IO.Path.GetDirectoryName(varTemplate), "Impressos")
        cFile.MKDirSub(vPasta, True)
        HTMLMascara = IO.Path.Combine(vPasta, IO.Path.GetFileNameWithoutExtension(varTemplate) & "-" & Format(Now, "yyyyMMdd-HHmmssfff") & ".html")
        IO.File.WriteAllText(HTMLMascara, vHTML, System.Text.Encoding.UTF8)
    End Sub

    Private Shared Function Texto(ByVal varValor As Object) As String
        Return Net.WebUtility.HtmlEncode(If(varValor, "").ToString)
    End Function

    ''' <summary>
    ''' Makes varHTML's PDF beside it; with varAbre it is opened in the viewer that
    ''' ProgramasAuxiliares installs, else in the system's own. Without a viewer the PDF stays on disk.
    ''' </summary>
    Public Sub PDFOpen(ByVal varHTML As String, ByVal varAbre As Boolean)
        Dim vPDF As String = IO.Path.ChangeExtension(varHTML, ".pdf")
        Dim vInfo As New ProcessStartInfo("wkhtmltopdf", "-q --encoding utf-8 """ & varHTML.Replace("\", "/") & """ """ & vPDF.Replace("\", "/") & """") With {
            .UseShellExecute = False, .CreateNoWindow = True}
        vInfo.EnvironmentVariables("QT_QPA_PLATFORM") = "offscreen"
        Try
            Using vProcesso As Process = Process.Start(vInfo)
                vProcesso.WaitForExit(60000)
            End Using
        Catch ex As Exception
            mPNAlert.ShowAlert("Não foi possível gerar o PDF.", mPNAlert.PNAlertType.Error, ex.Message)
            Exit Sub
        End Try
        If Not varAbre Or Not cFile.Exists(vPDF) Then Exit Sub

        Dim vVisualizador As String = "C:\VeltaTia\P.Auxiliares\SumatraPDF\PDFView.exe"
        Try
            If cFile.Exists(vVisualizador) Then
                Process.Start(vVisualizador, """" & vPDF & """")
            Else
                Process.Start(New ProcessStartInfo(vPDF.Replace("\", "/")) With {.UseShellExecute = True})
            End If
        Catch ex As Exception
            mPNAlert.ShowAlert("PDF gravado.", mPNAlert.PNAlertType.Info, vPDF)
        End Try
    End Sub

End Class
