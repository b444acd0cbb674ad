''' <summary>
''' Renders reports to PDF and reads them back as text through pdftotext, so the asserts check
''' wording and numbers rather than layout. The first test pours a form and its grid into an HTML
''' template with cPDF. The second prints from the cash form with its template folder gone. The
''' third builds the NF-e DANFE that fPrincipal's logo click makes from an XML file. The last two
''' change files under App_Path() and C:/Color, and the Corcel collection keeps them from running
''' alongside the other test classes.
''' </summary>
<Collection("Corcel")>
Public Class RelatoriosTeste

    ''' <summary>
    ''' Runs pdftotext with -layout and writes to standard output ("-"). The output is read to the
    ''' end before WaitForExit, since waiting first can block once the pipe buffer fills.
    ''' </summary>
    Private Shared Function TextoPDF(ByVal varPDF As String) As String
        Dim vInfo As New ProcessStartInfo("pdftotext", "-layout """ & varPDF & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using vProcesso = Process.Start(vInfo)
            Dim vTexto As String = vProcesso.StandardOutput.ReadToEnd()
            vProcesso.WaitForExit()
            Return vTexto
        End Using
    End Function

    <Fact>
    Public Sub Imprime_FormularioComGradeViraPDFComValoresELinhas()
        Dim vPasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "corcel-rel")
        IO.Directory.CreateDirectory(vPasta)
        Dim vTemplate As String = IO.Path.Combine(vPasta, "Teste.html")
        ' The placeholders name controls of the form built below, and in the row marked
        ' data-tabela="0", columns of the grid.
        IO.File.WriteAllText(vTemplate, "<html><meta charset=""utf-8""><body><p>Loja {{lblLoja}} total {{lblTotal}}</p><table>" &
                             "<tr data-tabela=""0""><td>{{colNome}}</td><td>{{colValor}}</td></tr></table></body></html>")
        Using vForm As New Form
            vForm.Controls.Add(New Label With {.Name = "lblLoja", .Text = "Matriz Ação"})
            Dim vPainel As New Panel
            ' lblTotal sits inside a panel, so its value in the output shows that Form2JSon
            ' reaches nested controls too.
            vPainel.Controls.Add(New Label With {.Name = "lblTotal", .Text = "1.234,56"})
            vForm.Controls.Add(vPainel)
            Dim vGrade As New DataGridView With {.Name = "grdItens"}
            vGrade.Columns.Add("colNome", "Nome")
            vGrade.Columns.Add("colValor", "Valor")
            vGrade.Rows.Add("Parafuso", "10,00")
            vGrade.Rows.Add("Porca", "2,50")
            vForm.Controls.Add(vGrade)

            Dim vPDF As New cPDF
            vPDF.JSonObj = cForms.Form2JSon(vForm)
            ' The grid becomes the only DataTable. The template's single data-tabela="0" row is
            ' expected to repeat once per grid row, for Parafuso and for Porca.
            vPDF.DatatableObj.Add(cForms.GridviewToDataTable(vGrade, -1))
            vPDF.Imprime_HTML(vTemplate)
            vPDF.PDFOpen(vPDF.HTMLMascara, False)

            ' The PDF is read from beside the filled HTML, under the same name with a .pdf
            ' extension.
            Dim vTexto As String = TextoPDF(IO.Path.ChangeExtension(vPDF.HTMLMascara, ".pdf"))
            ' "Ação" checks that non-ASCII text survives the UTF-8 template.
            Assert.Contains("Loja Matriz Ação total 1.234,56", vTexto)
            ' \s+ allows any amount of spacing, which -layout varies with column widths.
            Assert.Matches("Parafuso\s+10,00", vTexto)
            Assert.Matches("Porca\s+2,50", vTexto)
        End Using
    End Sub

    <Fact>
    Public Sub CaixaSemTemplate_RelatorioIndisponivel()
        ' The Caixa templates are moved aside, not deleted, so that Finally can move them back
        ' even when an assert fails.
        Dim vPasta As String = App_Path() & "/Relatorios/Caixa"
        IO.Directory.Move(vPasta, vPasta & "-fora")
        Dim vTela As New fCaixaOrcamento
        Try
            ' Earlier alerts are closed first so the one checked comes from this click.
            FechaAlertas()
            ' The click handler is called through Invoca on a form that is never shown.
            Invoca(vTela, "btnImprimir_Click", vTela.btnImprimir, EventArgs.Empty)
            Assert.StartsWith("Relatório indisponível.", UltimoAlerta())
            ' Printing must not recreate the missing folder.
            Assert.False(IO.Directory.Exists(vPasta))
        Finally
            vTela.Dispose()
            IO.Directory.Move(vPasta & "-fora", vPasta)
        End Try
    End Sub

    <Fact>
    Public Sub NFe_XMLDoLogoViraDANFEComNumeroPartesItensETotal()
        ' The file that fPrincipal's logo reads, C:\Color\NFe.xml, under Mono a folder "C:" where the program runs.
        IO.Directory.CreateDirectory("C:/Color")
        IO.File.WriteAllText("C:/Color/NFe.xml", "<?xml version=""1.0"" encoding=""UTF-8""?><nfeProc xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""4.00""><NFe><infNFe Id=""NFe43261211222333000181550010000012341000012345"" versao=""4.00"">" &
            "<ide><cUF>43</cUF><mod>55</mod><serie>1</serie><nNF>1234</nNF><dhEmi>2026-12-10T10:00:00-03:00</dhEmi></ide>" &
            "<emit><CNPJ>11222333000181</CNPJ><xNome>Loja Exemplo Ltda</xNome><enderEmit><xLgr>Rua A</xLgr><nro>10</nro><xBairro>Centro</xBairro><cMun>4314902</cMun><xMun>Porto Alegre</xMun><UF>RS</UF><CEP>90010000</CEP></enderEmit><IE>0960000000</IE><CRT>1</CRT></emit>" &
            "<dest><CPF>52998224725</CPF><xNome>Fulano de Tal</xNome><enderDest><xLgr>Rua B</xLgr><nro>20</nro><xBairro>Centro</xBairro><cMun>4205407</cMun><xMun>Florianopolis</xMun><UF>SC</UF><CEP>88010000</CEP></enderDest><indIEDest>9</indIEDest></dest>" &
            "<det nItem=""1""><prod><cProd>000010</cProd><xProd>Caneta Azul</xProd><uCom>UN</uCom><qCom>3.0000</qCom><vUnCom>2.50</vUnCom><vProd>7.50</vProd></prod></det>" &
            "<det nItem=""2""><prod><cProd>000020</cProd><xProd>Caderno</xProd><uCom>UN</uCom><qCom>1.0000</qCom><vUnCom>15.00</vUnCom><vProd>15.00</vProd></prod></det>" &
            "<total><ICMSTot><vProd>22.50</vProd><vNF>22.50</vNF></ICMSTot></total></infNFe></NFe></nfeProc>")
        Dim vPDF As String = App_Path() & "/Relatorios/Fiscal/Nfe-M1.pdf"
        ' File.Delete does nothing when the file is missing. Removing an old PDF makes sure the
        ' text read comes from this click.
        IO.File.Delete(vPDF)
        Dim vPrincipal As fPrincipal = Global.Corcel.My.MyProject.Forms.fPrincipal

        Invoca(vPrincipal, "picLogoIcon_Click", vPrincipal.picLogoIcon, EventArgs.Empty)
        Dim vTexto As String = TextoPDF(vPDF)
        Assert.Contains("1234", vTexto)
        Assert.Contains("Loja Exemplo Ltda", vTexto)
        ' The CNPJ from the XML is printed with its mask.
        Assert.Contains("11.222.333/0001-81", vTexto)
        Assert.Contains("Porto Alegre/RS", vTexto)
        Assert.Contains("Fulano de Tal", vTexto)
        Assert.Contains("Florianopolis/SC", vTexto)
        ' The XML quantity 3.0000 prints as 3,000, and the unit and line values print with comma
        ' decimals.
        Assert.Matches("Caneta Azul\s+3,000\s+UN\s+2,50\s+7,50", vTexto)
        Assert.Contains("Caderno", vTexto)
        Assert.Contains("Valor total da nota: 22,50", vTexto)

        ' With the XML gone, the click must write no PDF and only raise the alert; the C:/Color
        ' folder is left in place.
        IO.File.Delete(vPDF)
        IO.File.Delete("C:/Color/NFe.xml")
        Invoca(vPrincipal, "picLogoIcon_Click", vPrincipal.picLogoIcon, EventArgs.Empty)
        Assert.False(IO.File.Exists(vPDF))
        Assert.StartsWith("XML da NF-e não encontrado.", UltimoAlerta())
    End Sub

End Class
