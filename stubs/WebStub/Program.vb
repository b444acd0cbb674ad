' Stand-in for the vendor's web hosts, which cannot be had here: one small HTTP server on a
' loopback port that the program reaches through http_proxy, so no address in src/ changes.
'   wsi.softhouse.example  /api/versao/GetValue?Sistema=..&Tipo=exe|app -> the version in dados/versoes.txt
'                          as a JSON string, "Error" for a system or type it does not know
'   any host               /Downs/...          -> the file under dados/Downs/, 404 when it is not there
'   ws3.service.example    /Auth/...           -> billing: customers and charges kept in memory,
'                          answered in the envelope that cPNAuth reads, built with cRespCtl.
' It answers "unpaid": every charge stays PENDING; only a test's own call to /Teste/Pagar marks one
' as paid (RECEIVED).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Corcel

Module Program

    Private vPasta As String = IO.Path.Combine(AppContext.BaseDirectory, "dados")
    Private vClientes As New Dictionary(Of String, JObject)
    Private vCobrancas As New List(Of JObject)

    Sub Main(args As String())
        Dim vPorta As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        If args.Length > 1 Then vPasta = args(1)
        Dim vServidor As New TcpListener(IPAddress.Loopback, vPorta)
        vServidor.Start()
        Console.WriteLine("WebStub em 127.0.0.1:" & vPorta)
        Do
            Using vCliente = vServidor.AcceptTcpClient()
                Try
                    Atende(vCliente.GetStream())
                Catch ex As Exception
                    Console.WriteLine("Erro: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Atende(ByVal varStream As NetworkStream)
        Dim vLeitor As New IO.BinaryReader(varStream)
        Dim vLinha As String = LeLinha(varStream)
        Dim vPartes = vLinha.Split(" "c)
        If vPartes.Length < 2 Then Exit Sub
        Dim vMetodo As String = vPartes(0)
        Dim vAlvo As String = vPartes(1)
        Dim vTamanho As Integer = 0
        Dim vHost As String = ""
        Do
            Dim vCab As String = LeLinha(varStream)
            If vCab = "" Then Exit Do
            Dim vNome As String = vCab.Split(":"c)(0).Trim.ToLower
            Dim vValor As String = vCab.Substring(vCab.IndexOf(":") + 1).Trim
            If vNome = "content-length" Then vTamanho = CInt(vValor)
            If vNome = "host" Then vHost = vValor
        Loop
        Dim vCorpo As String = Encoding.UTF8.GetString(vLeitor.ReadBytes(vTamanho))
        Dim vUri As New Uri(If(vAlvo.StartsWith("http"), vAlvo, "http://" & vHost & vAlvo))
        Console.WriteLine(vMetodo & " " & vUri.ToString)

        Dim vCaminho As String = "/" & Uri.UnescapeDataString(vUri.AbsolutePath).TrimStart("/"c)
        If vCaminho.StartsWith("/Downs/") Then
            Dim vArquivo As String = IO.Path.Combine(vPasta, vCaminho.TrimStart("/"c))
            If IO.File.Exists(vArquivo) Then
                Responde(varStream, 200, "application/octet-stream", IO.File.ReadAllBytes(vArquivo))
            Else
                Responde(varStream, 404, "text/plain", Encoding.UTF8.GetBytes("Not found"))
            End If
        ElseIf vCaminho.StartsWith("/api/versao/GetValue") Then
            Responde(varStream, 200, "application/json", Encoding.UTF8.GetBytes(New JValue(Versao(vUri.Query)).ToString(Newtonsoft.Json.Formatting.None)))
        ElseIf vCaminho.StartsWith("/Auth/") Or vCaminho.StartsWith("/Teste/") Then
            Dim vPedido As New cJSon(vCorpo)
            Responde(varStream, 200, "application/json", Encoding.UTF8.GetBytes(Cobranca(vCaminho.Substring(vCaminho.IndexOf("/", 1) + 1), vPedido).ToString(Newtonsoft.Json.Formatting.None)))
        Else
            Responde(varStream, 404, "text/plain", Encoding.UTF8.GetBytes("Not found"))
        End If
    End Sub

    Private Function LeLinha(ByVal varStream As NetworkStream) As String
        Dim vBytes As New List(Of Byte)
        Do
            Dim b As Integer = varStream.ReadByte()
            If b < 0 Or b = 10 Then Exit Do
            If b <> 13 Then vBytes.Add(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(vBytes.ToArray)
    End Function

    Private Sub Responde(ByVal varStream As NetworkStream, ByVal varCodigo As Integer, ByVal varTipo As String, ByVal varCorpo As Byte())
        Dim vCab As String = "HTTP/1.1 " & varCodigo & If(varCodigo = 200, " OK", " Not Found") & vbCrLf &
                             "Content-Type: " & varTipo & vbCrLf & "Content-Length: " & varCorpo.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        Dim vBytes = Encoding.ASCII.GetBytes(vCab)
        varStream.Write(vBytes, 0, vBytes.Length)
        varStream.Write(varCorpo, 0, varCorpo.Length)
    End Sub

    ''' <summary>
    ''' The version that dados/versoes.txt gives the system and type ("Sistema Tipo Versao" lines).
    ''' </summary>
    Private Function Versao(ByVal varQuery As String) As String
        Dim vParams = Web.HttpUtility.ParseQueryString(varQuery)
        For Each vLinha In IO.File.ReadAllLines(IO.Path.Combine(vPasta, "versoes.txt"))
            Dim vCampos = vLinha.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If vCampos.Length = 3 AndAlso String.Equals(vCampos(0), vParams("Sistema"), StringComparison.OrdinalIgnoreCase) AndAlso vCampos(1) = vParams("Tipo") Then Return vCampos(2)
        Next
        Return "Error"
    End Function

    Private Function Cobranca(ByVal varAcao As String, ByVal varPedido As cJSon) As JObject
        Dim vResp As New cRespCtl("200", "OK")
        Select Case varAcao
            Case "AddCliente", "AddClienteSA"
                Dim vChave As String = varPedido.GetJSonValue("ClienteID") & "|" & varPedido.GetJSonValue("Sistema")
                If varPedido.GetJSonValue("ClienteID") = "" Then Return vResp.Response("400", "ClienteID obrigatório")
                If Not vClientes.ContainsKey(vChave) Then
                    vClientes(vChave) = New JObject From {{"KeyID", "cus_" & (vClientes.Count + 1).ToString("000000")},
                        {"Nome", varPedido.GetJSonValue("ClienteNome")}, {"Plano", varPedido.GetJSonValue("Plano")},
                        {"Situacao", If(varAcao = "AddCliente", "Ativo", "Ativo (sem cobrança)")}}
                End If
                vResp.AddJson("KeyID", vClientes(vChave)("KeyID").ToString)
                vResp.AddJson("Situacao", vClientes(vChave)("Situacao").ToString)
            Case "GetCliente"
                Dim vChave As String = varPedido.GetJSonValue("ClienteID") & "|" & varPedido.GetJSonValue("Sistema")
                If Not vClientes.ContainsKey(vChave) Then Return vResp.Response("404", "Cliente não encontrado")
                vResp.AddJson("KeyID", vClientes(vChave)("KeyID").ToString)
                vResp.AddJson("Situacao", vClientes(vChave)("Situacao").ToString)
            Case "AddCobranca", "AddAssinatura"
                Dim vKey As String = varPedido.GetJSonValue("ClienteID")
                If Not vClientes.Values.Any(Function(c) c("KeyID").ToString = vKey) Then Return vResp.Response("404", "Cliente não encontrado")
                Dim vVencimento As Date = CDate(varPedido.GetJSonValue("Vencimento"))
                Dim vCob As New JObject From {{"id", "pay_" & (vCobrancas.Count + 1).ToString("000000")}, {"customer", vKey},
                    {"description", varPedido.GetJSonValue("Descricao")}, {"value", Val(varPedido.vJObject("Valor").ToString(Newtonsoft.Json.Formatting.None))},
                    {"billingType", varPedido.GetJSonValue("TipoCob")}, {"dateCreated", Today.ToString("yyyy-MM-dd")},
                    {"dueDate", vVencimento.ToString("yyyy-MM-dd")}, {"status", "PENDING"}, {"subscription", varAcao = "AddAssinatura"}}
                vCobrancas.Add(vCob)
                vResp.AddJson("CobrancaID", vCob("id").ToString)
            Case "GetCobrancas"
                Dim vKey As String = varPedido.GetJSonValue("KeyID")
                vResp.AddJson("Contas", New JArray(vCobrancas.Where(Function(c) c("customer").ToString = vKey)).ToString(Newtonsoft.Json.Formatting.None))
            Case "GetPIX"
                Dim vCob = vCobrancas.FirstOrDefault(Function(c) c("id").ToString = varPedido.GetJSonValue("CobrancaID") And c("customer").ToString = varPedido.GetJSonValue("KeyString"))
                If IsNothing(vCob) Then Return vResp.Response("404", "Cobrança não encontrada")
                vResp.AddJson("PIX", PIX(vCob))
            Case "Pagar"
                Dim vCob = vCobrancas.FirstOrDefault(Function(c) c("id").ToString = varPedido.GetJSonValue("CobrancaID"))
                If IsNothing(vCob) Then Return vResp.Response("404", "Cobrança não encontrada")
                vCob("status") = "RECEIVED"
            Case Else
                Return vResp.Response("404", "Ação desconhecida")
        End Select
        Return vResp.Response()
    End Function

    ''' <summary>
    ''' A PIX copy-and-paste text for the charge: EMV fields (ID, size, value) with the amount and
    ''' the charge id, closed by its CRC16.
    ''' </summary>
    Private Function PIX(ByVal varCob As JObject) As String
        Dim vValor As String = CDbl(varCob("value")).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
        Dim vConta As String = Campo("00", "br.gov.bcb.pix") & Campo("01", "cobranca@softhouse.example")
        Dim vTexto As String = Campo("00", "01") & Campo("26", vConta) & Campo("52", "0000") & Campo("53", "986") & Campo("54", vValor) &
                               Campo("58", "BR") & Campo("59", "SOFTHOUSE") & Campo("60", "PORTO ALEGRE") & Campo("62", Campo("05", varCob("id").ToString)) & "6304"
        Return vTexto & CRC16(vTexto).ToString("X4")
    End Function

    Private Function Campo(ByVal varId As String, ByVal varValor As String) As String
        Return varId & varValor.Length.ToString("00") & varValor
    End Function

    Private Function CRC16(ByVal varTexto As String) As Integer
        Dim vCrc As Integer = &HFFFF
        For Each b In Encoding.UTF8.GetBytes(varTexto)
            vCrc = vCrc Xor (CInt(b) << 8)
            For i = 1 To 8
                vCrc = If((vCrc And &H8000) <> 0, ((vCrc << 1) Xor &H1021), vCrc << 1) And &HFFFF
            Next
        Next
        Return vCrc
    End Function

End Module
