''' <summary>
''' Exercises the HTTP-backed parts of the program: account registration and lookup by CNPJ and
''' system code, charges with their payment status and pending days, PIX payment codes, the
''' executable update check, helper-program downloads and plain file downloads. MarcaPaga posts a
''' JSON body naming a charge and expects a reply containing 200, so a charge can be marked paid
''' between two reads of the list.
''' </summary>
<Collection("Corcel")>
Public Class WebTeste

    Private Shared Sub MarcaPaga(ByVal varCobrancaID As String)
        Dim vWS As New cConsomeWSAPI With {.URLWSDL = "http://ws3.service.example/Teste/Pagar"}
        vWS.AddJSon("CobrancaID", varCobrancaID)
        vWS.ConteudoBody = vWS.GetJSonStr
        Assert.Contains("200", vWS.SendRequestPOST("application/json", 5000))
    End Sub

    <Fact>
    Public Sub AddCliente_DepoisGetClienteAcha()
        Dim vNovo As New cPNAuth
        Dim vCNPJ As String = Ambiente.NovoCNPJ()
        ' A registered account gets a KeyID; the same CNPJ looked up under another system code is
        ' expected to return an empty KeyID.
        Assert.True(vNovo.AddCliente(vCNPJ, "Fulano", "PI2", "", False))
        Assert.NotEqual("", vNovo.KeyID)
        Dim vBusca As New cPNAuth
        vBusca.GetCliente(vCNPJ, "PI2")
        Assert.Equal(vNovo.KeyID, vBusca.KeyID)
        Dim vOutro As New cPNAuth
        vOutro.GetCliente(vCNPJ, "OUTRO")
        Assert.Equal("", vOutro.KeyID)
    End Sub

    <Fact>
    Public Sub Cobrancas_PendentesContamDiasEPagaDeixaDeContar()
        Dim vConta As New cPNAuth
        Assert.True(vConta.AddCliente(Ambiente.NovoCNPJ(), "Loja Cobrada", "PI2", "Prime", True))
        Dim vAntiga As New cPNAuth.Cobranca With {.DataVencimento = Today.AddDays(-10), .Valor = 130.5, .Descricao = "Parcela 1"}
        Dim vRecente As New cPNAuth.Cobranca With {.DataVencimento = Today.AddDays(-3), .Valor = 89, .Descricao = "Mensalidade"}
        Assert.True(vConta.AddCobranca(vAntiga))
        Assert.True(vConta.AddAssinatura(vRecente))
        Assert.NotEqual("", vAntiga.Id)

        vConta.GetCobrancas()
        Assert.Equal(2, vConta.vListCob.Count)
        Assert.All(vConta.vListCob, Sub(c) Assert.Equal(cPNAuth.Cobranca.eSituacaoPgto.Aguardando, c.SituacaoPgto))
        ' The first listed charge is the older one, worth 130,5, which is the one marked paid
        ' below.
        Assert.Equal(130.5, vConta.vListCob(0).Valor)
        ' Pending days follow the oldest unpaid charge: 10 while both are open, and 3 once the
        ' 10-day charge is paid.
        Assert.Equal(10, vConta.DiasPendente)

        MarcaPaga(vAntiga.Id)
        vConta.GetCobrancas()
        Assert.Equal(cPNAuth.Cobranca.eSituacaoPgto.Recebida, vConta.vListCob(0).SituacaoPgto)
        Assert.Equal(3, vConta.DiasPendente)

        Assert.StartsWith("000201", vConta.GetPayPIX(vRecente.Id))
        Assert.Equal("", vConta.GetPayPIX("pay_inexistente"))
    End Sub

    <Fact>
    Public Sub AddCobranca_SemClienteNemKeyIDNaoEnvia()
        Dim vSemConta As New cPNAuth
        Dim vCob As New cPNAuth.Cobranca With {.customer = "", .DataVencimento = Today, .Valor = 10}
        ' With no customer and no KeyID, nothing is sent, and the charge's Id stays Nothing.
        Assert.False(vSemConta.AddCobranca(vCob))
        Assert.Null(vCob.Id)
    End Sub

    <Fact>
    Public Sub VerificaAtualizacao_VersoesIguaisNaoAtualiza()
        Dim vStatus As New Label
        ' Update.txt is deleted first, so its absence after the check shows that equal versions
        ' start no download.
        IO.File.Delete(App_Path() & "/Update.txt")
        Assert.Equal(vgVersaoBuild, Verifica_Versao_ArquivoExe())
        Assert.True(Verifica_AtualizaoEXE(vStatus))
        Assert.False(IO.File.Exists(App_Path() & "/Update.txt"))
        Assert.Equal("Error", Newtonsoft.Json.JsonConvert.DeserializeObject(Of String)(New cConsomeWSAPI With {.URLWSDL = "http://wsi.softhouse.example/api/versao/GetValue?Sistema=Outro&Tipo=exe"}.SendRequestGET(5000)))

        ' An older build: the stand-in announces a newer version, whose download is not to be had.
        Dim vBuild As String = vgVersaoBuild
        Dim vAvisos As New List(Of String)
        ' Each tick closes every modal form and records its caption, so the update notices cannot
        ' block the test.
        Dim vTimer As New Timer With {.Interval = 100}
        AddHandler vTimer.Tick, Sub()
                                    For Each vModal In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                        vAvisos.Add(vModal.Text)
                                        vModal.Close()
                                    Next
                                End Sub
        ' Lowering the build makes the check announce a newer version; the file then holds the
        ' progress text, and one "Aviso" notice is recorded for each of the two calls.
        vgVersaoBuild = "0.9.0.0"
        vTimer.Start()
        Try
            Assert.True(Verifica_AtualizaoEXE(vStatus))
            Assert.True(Verifica_AtualizaoEXE())
        Finally
            vTimer.Dispose()
            vgVersaoBuild = vBuild
        End Try
        Assert.Equal("Iniciando down...", IO.File.ReadAllText(App_Path() & "/Update.txt"))
        Assert.Equal({"Aviso", "Aviso"}, vAvisos)
    End Sub

    <Fact>
    Public Sub ProgramasAuxiliares_DescompactaOServidoESegueParaOProximo()
        ' The folder is deleted so the first call has to download and extract the first package;
        ' the second call moves on to the next package, whose archive name the log's last line is
        ' expected to hold.
        cFile.Apaga_Pasta("C:/VeltaTia/P.Auxiliares", True)
        ProgramasAuxiliares(New Label)
        Assert.StartsWith("Stand-in", IO.File.ReadAllText("C:/VeltaTia/P.Auxiliares/SumatraPDF/PDFView.exe"))
        ProgramasAuxiliares(New Label)
        Assert.Contains("mysqldump.rar", IO.File.ReadAllLines(App_Path() & "/Log.txt").Last)
    End Sub

    <Fact>
    Public Sub WebDown_SalvaOServidoEFalhaNo404()
        Dim vDestino As String = IO.Path.Combine(IO.Path.GetTempPath(), "corcel-down", "Leiame.txt")
        IO.File.Delete(vDestino)
        Dim vDown As New cDown
        Assert.True(vDown.Web_Down("http://updates.example/Downs/Leiame.txt", vDestino, Nothing))
        Assert.Contains("stand-in", IO.File.ReadAllText(vDestino))
        ' A failed download must leave no file behind, and extracting the missing archive returns
        ' False.
        Assert.False(vDown.Web_DownSync("http://updates.example/Downs/Falta.rar", vDestino & ".rar", Nothing))
        Assert.False(IO.File.Exists(vDestino & ".rar"))
        Assert.False(RAR_Descompacta(vDestino & ".rar", IO.Path.GetTempPath()))
    End Sub

End Class
