Imports System.Xml.Linq
Imports Newtonsoft.Json.Linq

''' <summary>
''' Reads an NF-e (the XML of an electronic invoice: ide, emit, dest, det items and total) and prints
''' its DANFE-like PDF through cPDF with the template Relatorios\Fiscal\PDF3-DANFE.html.
''' </summary>
Public Class NFe_VeltaTia

    ''' <summary>
    ''' Filled by LeiaXML and read by GeraNFePDF2, so LeiaXML must run first: vCampos holds the
    ''' header fields by name and vItens holds one row per product.
    ''' </summary>
    Private vCampos As JObject
    Private vItens As DataTable

    ''' <summary>
    ''' Loads the invoice in varArquivo. A missing or unreadable file is told to the user and leaves
    ''' nothing loaded.
    ''' </summary>
    Public Sub LeiaXML(ByVal varArquivo As String)
        ' Cleared before any check, so a failed load leaves GeraNFePDF2 nothing to print instead
        ' of the previous invoice.
        vCampos = Nothing
        vItens = Nothing
        If Not cFile.Exists(varArquivo) Then
            mPNAlert.ShowAlert("XML da NF-e não encontrado.", mPNAlert.PNAlertType.Error, varArquivo)
            Exit Sub
        End If
        Dim vDoc As XDocument
        Try
            vDoc = XDocument.Load(cFile.Caminho(varArquivo))
        Catch ex As Exception
            mPNAlert.ShowAlert("XML da NF-e inválido.", mPNAlert.PNAlertType.Error, ex.Message)
            Exit Sub
        End Try

        ' No searches the whole tree by local name, so these fields are found whatever namespace
        ' the file uses and whether the root is the NFe itself or a wrapper around it. The first
        ' match in document order wins.
        Dim vIde = No(vDoc.Root, "ide")
        Dim vEmit = No(vDoc.Root, "emit")
        Dim vDest = No(vDoc.Root, "dest")
        Dim vEnderEmit = No(vEmit, "enderEmit")
        Dim vEnderDest = No(vDest, "enderDest")
        Dim vInf = No(vDoc.Root, "infNFe")
        ' DataEmissao joins dhEmi and dEmi, of which a file carries one, and keeps the first 10
        ' characters, which is the date part of dhEmi. Chave is infNFe's Id attribute with the NFe
        ' prefix removed.
        vCampos = New JObject From {
            {"Numero", Valor(vIde, "nNF")}, {"Serie", Valor(vIde, "serie")},
            {"DataEmissao", cFormat.Data(Strings.Left(Valor(vIde, "dhEmi") & Valor(vIde, "dEmi"), 10))},
            {"Chave", If(IsNothing(vInf), "", If(vInf.Attribute("Id")?.Value, "").Replace("NFe", ""))},
            {"EmitenteNome", Valor(vEmit, "xNome")}, {"EmitenteCNPJ", cFormat.Format_CPFCNPJ(Valor(vEmit, "CNPJ"), False)},
            {"EmitenteMunicipio", Valor(vEnderEmit, "xMun")}, {"EmitenteUF", Valor(vEnderEmit, "UF")},
            {"DestinatarioNome", Valor(vDest, "xNome")}, {"DestinatarioCPF", cFormat.Format_CPFCNPJ(Valor(vDest, "CNPJ") & Valor(vDest, "CPF"), False)},
            {"DestinatarioMunicipio", Valor(vEnderDest, "xMun")}, {"DestinatarioUF", Valor(vEnderDest, "UF")},
            {"ValorTotal", Numero(Valor(No(vDoc.Root, "ICMSTot"), "vNF"), 2)}}

        ' The columns are untyped, so each cell holds the formatted text rather than a number.
        vItens = New DataTable("det")
        For Each vColuna In {"cProd", "xProd", "qCom", "uCom", "vUnCom", "vProd"}
            vItens.Columns.Add(vColuna)
        Next
        ' Each prod element anywhere in the document gives one row, in document order. Quantities
        ' keep 3 decimals and money keeps 2.
        For Each vProd In vDoc.Descendants().Where(Function(e) e.Name.LocalName = "prod")
            vItens.Rows.Add(Valor(vProd, "cProd"), Valor(vProd, "xProd"), Numero(Valor(vProd, "qCom"), 3), Valor(vProd, "uCom"),
                            Numero(Valor(vProd, "vUnCom"), 2), Numero(Valor(vProd, "vProd"), 2))
        Next
    End Sub

    ''' <summary>
    ''' Writes the loaded invoice's PDF to varPDF. With no invoice loaded, or no template, it writes
    ''' nothing.
    ''' </summary>
    Public Sub GeraNFePDF2(ByVal varPDF As String)
        If IsNothing(vCampos) Then Exit Sub
        Dim vTemplate As String = App_Path() & "\Relatorios\Fiscal\PDF3-DANFE.html"
        If Not cFile.Exists(vTemplate) Then
            mPNAlert.ShowAlert("Relatório indisponível.", mPNAlert.PNAlertType.Error, vTemplate)
            Exit Sub
        End If
        Dim vPDF As New cPDF With {.JSonObj = vCampos}
        vPDF.DatatableObj.Add(vItens)
        vPDF.Imprime_HTML(vTemplate)
        vPDF.PDFOpen(vPDF.HTMLMascara, False)
        ' The PDF is looked for beside HTMLMascara with a .pdf extension. When it is not there,
        ' varPDF is left untouched.
        Dim vGerado As String = IO.Path.ChangeExtension(vPDF.HTMLMascara, ".pdf")
        If Not cFile.Exists(vGerado) Then Exit Sub
        cFile.MKDirSub(IO.Path.GetDirectoryName(varPDF), True)
        IO.File.Copy(vGerado, varPDF, True)
    End Sub

    ''' <summary>
    ''' Returns the first element named varNome among varPai and its descendants, ignoring
    ''' namespace. A Nothing parent gives Nothing, so a chain of calls under a missing element ends
    ''' in Nothing without failing.
    ''' </summary>
    Private Shared Function No(ByVal varPai As XElement, ByVal varNome As String) As XElement
        If IsNothing(varPai) Then Return Nothing
        Return varPai.DescendantsAndSelf().FirstOrDefault(Function(e) e.Name.LocalName = varNome)
    End Function

    Private Shared Function Valor(ByVal varPai As XElement, ByVal varNome As String) As String
        If IsNothing(varPai) Then Return ""
        ' Unlike No, only direct children count, so a nested element with the same name is not
        ' taken. A missing element gives an empty string.
        Dim vNo = varPai.Elements().FirstOrDefault(Function(e) e.Name.LocalName = varNome)
        Return If(IsNothing(vNo), "", vNo.Value)
    End Function

    ''' <summary>
    ''' An XML number (dot decimals) in the shop's money format.
    ''' </summary>
    Private Shared Function Numero(ByVal varTexto As String, ByVal varDecimais As Integer) As String
        Dim vNumero As Double
        ' XML numbers use a dot, so the text is parsed with the invariant culture: "1234.5" with 2
        ' places becomes "1.234,50". Text that is not a number, including an empty string, comes
        ' back unchanged.
        If Not Double.TryParse(varTexto, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, vNumero) Then Return varTexto
        Return cFormat.Moeda(vNumero, "", varDecimais)
    End Function

End Class
