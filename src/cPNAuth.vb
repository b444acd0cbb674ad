' Wraps a remote account and billing web service. Every call builds a JSON body with
' cConsomeWSAPI, posts it, and on a reply whose text contains "200" reads values from the reply's
' "fields" object. AddCliente or GetCliente must run first, because they fill KeyID and Situacao.
' The later calls use KeyID as the default customer (AddCobranca, AddAssinatura) or as the account
' key (GetCobrancas, GetPayPIX). GetCobrancas rebuilds vListCob from the "Contas" array and
' derives DiasPendente. The nested Cobranca class maps one charge's JSON onto typed fields.
Imports System.Net.Mail

Public Class cPNAuth

    ''' <summary>
    ''' Stays empty until AddCliente or GetCliente gets a successful reply, so the charge and PIX
    ''' calls depend on one of those running first.
    ''' </summary>
    Public KeyID As String = ""
    Public Situacao As String = ""
    Public Plano As String
    ''' <summary>
    ''' Days since the earliest due date among charges still awaiting payment, never below 0. Only
    ''' GetCobrancas sets it.
    ''' </summary>
    Public DiasPendente As Integer
    ''' <summary>
    ''' Nothing until GetCobrancas runs, which replaces it with a new list on every call.
    ''' </summary>
    Public vListCob As List(Of Cobranca)
    Private vgServerAPI As String = "http://ws3.service.example/"

    ''' <summary>
    ''' Returns True and stores KeyID and Situacao only on a "200" reply. Otherwise it returns False
    ''' and leaves both fields as they were.
    ''' </summary>
    Public Function AddCliente(ByVal varClienteID As String, ByVal varClienteNome As String, ByVal varSistema As String, ByVal varPlano As String, ByVal varAddASAAS As Boolean) As Boolean
        Dim wsAPI As New cConsomeWSAPI

        wsAPI.URLWSDL = vgServerAPI & "/Auth/AddCliente"
        ' When the flag is False, the same four fields go to AddClienteSA instead of AddCliente.
        If Not varAddASAAS Then
            wsAPI.URLWSDL = vgServerAPI & "/Auth/AddClienteSA"
        End If
        wsAPI.AddJSon("ClienteID", varClienteID)
        wsAPI.AddJSon("ClienteNome", varClienteNome)
        wsAPI.AddJSon("Sistema", varSistema)
        wsAPI.AddJSon("Plano", varPlano)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vRespWSAPI = wsAPI.SendRequestPOST("application/json", 30000)

        ' Success is a substring test on the whole reply text, not a parsed status field.
        If Not IsNothing(vRespWSAPI) AndAlso vRespWSAPI.ToString.Contains("200") Then
            Dim vFields = cJSon.GetJSonValue(vRespWSAPI, "fields")
            KeyID = cJSon.GetJSonValue(vFields, "KeyID")
            Situacao = cJSon.GetJSonValue(vFields, "Situacao")

            Return True

        End If

        Return False

    End Function

    ''' <summary>
    ''' Same lookup as AddCliente but with no return value. Callers check KeyID afterwards, and a
    ''' failed call keeps whatever KeyID held before.
    ''' </summary>
    Public Sub GetCliente(ByVal varCliente As String, ByVal varSistema As String)
        Dim wsAPI As New cConsomeWSAPI
        wsAPI.URLWSDL = vgServerAPI & "/Auth/GetCliente"
        wsAPI.AddJSon("ClienteID", varCliente)
        wsAPI.AddJSon("Sistema", varSistema)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vRespWSAPI = wsAPI.SendRequestPOST("application/json", 30000)
        If Not IsNothing(vRespWSAPI) AndAlso vRespWSAPI.ToString.Contains("200") Then
            Dim vFields = cJSon.GetJSonValue(vRespWSAPI, "fields")
            KeyID = cJSon.GetJSonValue(vFields, "KeyID")
            Situacao = cJSon.GetJSonValue(vFields, "Situacao")

        End If

    End Sub

    ''' <summary>
    ''' The caller's Cobranca receives the defaulted customer and, on success, the server's
    ''' CobrancaID as its Id. If both customer and KeyID are empty, it returns False without sending
    ''' anything.
    ''' </summary>
    Public Function AddCobranca(ByRef varCob As Cobranca) As Boolean
        ' The fallback writes KeyID into the caller's object, so it stays there after the call.
        If varCob.customer = "" Then varCob.customer = KeyID
        If varCob.customer = "" Then Return False

        Dim wsAPI As New cConsomeWSAPI
        wsAPI.URLWSDL = vgServerAPI & "/Auth/AddCobranca"
        wsAPI.AddJSon("ClienteID", varCob.customer)
        ' The type goes out as the enum member's name. For example, eTipo.PIX sends "PIX", and a
        ' Cobranca left at its default sends "BOLETO".
        wsAPI.AddJSon("TipoCob", [Enum].GetName(GetType(Cobranca.eTipo), varCob.Tipo))
        wsAPI.AddJSon("Vencimento", varCob.DataVencimento)
        wsAPI.AddJSon("Valor", varCob.Valor)
        wsAPI.AddJSon("Descricao", varCob.Descricao)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vRespWSAPI = wsAPI.SendRequestPOST("application/json", 30000)
        If Not IsNothing(vRespWSAPI) AndAlso vRespWSAPI.ToString.Contains("200") Then
            Dim vFields = cJSon.GetJSonValue(vRespWSAPI, "fields")
            varCob.Id = cJSon.GetJSonValue(vFields, "CobrancaID")
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Same checks, payload and reply handling as AddCobranca; only the endpoint differs, and the
    ''' new Id is still read from "CobrancaID".
    ''' </summary>
    Public Function AddAssinatura(ByRef varCob As Cobranca) As Boolean
        If varCob.customer = "" Then varCob.customer = KeyID
        If varCob.customer = "" Then Return False

        Dim wsAPI As New cConsomeWSAPI
        wsAPI.URLWSDL = vgServerAPI & "/Auth/AddAssinatura"
        wsAPI.AddJSon("ClienteID", varCob.customer)
        wsAPI.AddJSon("TipoCob", [Enum].GetName(GetType(Cobranca.eTipo), varCob.Tipo))
        wsAPI.AddJSon("Vencimento", varCob.DataVencimento)
        wsAPI.AddJSon("Valor", varCob.Valor)
        wsAPI.AddJSon("Descricao", varCob.Descricao)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vRespWSAPI = wsAPI.SendRequestPOST("application/json", 30000)
        If Not IsNothing(vRespWSAPI) AndAlso vRespWSAPI.ToString.Contains("200") Then
            Dim vFields = cJSon.GetJSonValue(vRespWSAPI, "fields")
            varCob.Id = cJSon.GetJSonValue(vFields, "CobrancaID")
            Return True
        End If

        Return False

    End Function

    Public Sub GetCobrancas()
        ' The list is reset before the request, so entries from an earlier call never survive into
        ' this one.
        vListCob = New List(Of Cobranca)
        Dim wsAPI As New cConsomeWSAPI
        wsAPI.URLWSDL = vgServerAPI & "/Auth/GetCobrancas"

        wsAPI.AddJSon("KeyID", KeyID)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vRespWSAPI = wsAPI.SendRequestPOST("application/json", 10000)

        Dim vJSonFields = cJSon.GetJSonValue(vRespWSAPI, "fields")
        Dim vJSonCob = cJSon.GetJSonValue(vJSonFields, "Contas")
        Dim vJSonCobs As New cJSon(vJSonCob)
        ' The start value lies five years ahead. If no charge is awaiting payment, the reference
        ' stays in the future and DiasPendente is clamped to 0 below.
        Dim vDataBaseVencidaRef = Now.AddYears(5)
        For i = 0 To vJSonCobs.vJArray.Count - 1
            Dim vJSonCob1 As New cJSon(vJSonCobs.vJArray(i))
            Dim vCob1 As New Cobranca
            vCob1.CobJSon2Cob(vJSonCob1.GetJSonStr)

            ' Only Aguardando (PENDING) charges lower the reference; overdue ones map to Vencida
            ' and do not count. For example, pending charges due 10 and 3 days ago leave the
            ' reference at the 10-day one, so DiasPendente becomes 10.
            If (vCob1.DataVencimento < vDataBaseVencidaRef) And vCob1.SituacaoPgto = Cobranca.eSituacaoPgto.Aguardando Then vDataBaseVencidaRef = vCob1.DataVencimento

            vListCob.Add(vCob1)

        Next

        ' DateDiff counts day boundaries from the reference to now. The result is negative when
        ' every pending due date is still ahead, hence the clamp.
        DiasPendente = DateDiff(DateInterval.Day, vDataBaseVencidaRef, Now)
        If DiasPendente < 0 Then DiasPendente = 0

    End Sub

    ''' <summary>
    ''' Sends KeyID under the name "KeyString" and returns the "PIX" field of the reply, or "" when
    ''' the reply lacks "200".
    ''' </summary>
    Public Function GetPayPIX(ByVal varCobId As String) As String
        Dim wsAPI As New cConsomeWSAPI
        wsAPI.URLWSDL = vgServerAPI & "/Auth/GetPIX"

        wsAPI.AddJSon("KeyString", KeyID)
        wsAPI.AddJSon("CobrancaID", varCobId)
        wsAPI.ConteudoBody = wsAPI.GetJSonStr

        Dim vJsonResponse = wsAPI.SendRequestPOST("application/json", 10000)
        If vJsonResponse.ToString.Contains("200") Then
            Dim vJsonFields = cJSon.GetJSonValue(vJsonResponse, "fields")
            Return cJSon.GetJSonValue(vJsonFields, "PIX")

        End If

        Return ""
    End Function

    ''' <summary>
    ''' One charge. The caller fills it before AddCobranca or AddAssinatura, or GetCobrancas fills
    ''' it from server JSON through CobJSon2Cob.
    ''' </summary>
    Public Class Cobranca

        Public customer As String
        Public Objeto As String
        Public Id As String
        Public DataCriacao As Date?
        Public Descricao As String
        Public Tipo As eTipo = eTipo.BOLETO
        Public SituacaoPgto As eSituacaoPgto
        Public Valor As Double
        Public DataVencimento As Date?
        Public DataPagamento As Date?
        Public URL As String
        Public PIX64 As String

        ''' <summary>
        ''' Reads id, description, value, dateCreated and dueDate, converting them implicitly to the
        ''' field types, and maps status. It always returns True. customer, Objeto, Tipo,
        ''' DataPagamento, URL and PIX64 are left untouched.
        ''' </summary>
        Public Function CobJSon2Cob(ByVal varCobJsonIn As String) As Boolean
            Dim vCobIn = New cJSon(varCobJsonIn)

            Me.Id = vCobIn.GetJSonValue("id")
            Me.Descricao = vCobIn.GetJSonValue("description")
            Me.Valor = vCobIn.GetJSonValue("value")
            Me.DataCriacao = vCobIn.GetJSonValue("dateCreated")
            Me.DataVencimento = vCobIn.GetJSonValue("dueDate")
            ' Exact, case-sensitive string match. Any status not listed, including an empty one,
            ' becomes Desconhecida, and "RECEIVED_IN_CASH" becomes Baixada.
            Select Case vCobIn.GetJSonValue("status")
                Case "PENDING"
                    Me.SituacaoPgto = eSituacaoPgto.Aguardando
                Case "RECEIVED"
                    Me.SituacaoPgto = eSituacaoPgto.Recebida
                Case "CONFIRMED"
                    Me.SituacaoPgto = eSituacaoPgto.Confirmada
                Case "OVERDUE"
                    Me.SituacaoPgto = eSituacaoPgto.Vencida
                Case "RECEIVED_IN_CASH"
                    Me.SituacaoPgto = eSituacaoPgto.Baixada
                Case Else
                    Me.SituacaoPgto = eSituacaoPgto.Desconhecida
            End Select

            Return True

        End Function

        ''' <summary>
        ''' Member names are sent verbatim as TipoCob, so renaming a member changes the value the
        ''' server receives.
        ''' </summary>
        Enum eTipo
            BOLETO
            CREDIT_CARD
            PIX
            UNDEFINED
        End Enum

        ''' <summary>
        ''' Only Aguardando affects DiasPendente in GetCobrancas.
        ''' </summary>
        Enum eSituacaoPgto
            Aguardando
            Recebida
            Confirmada
            Vencida
            Baixada
            Desconhecida
        End Enum

    End Class

End Class
