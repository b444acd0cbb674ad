Imports MySql.Data.MySqlClient

Public Class cAuth

    ''' <summary>
    ''' Used only for the PUK user lookup in Autentica. vgADOComAuth is the connection every data
    ''' method runs on, and it is switched to the user's company database.
    ''' </summary>
    Public vlADOComUser As cBancoDados
    Public vgADOComAuth As cBancoDados
    Public vgUsuario As cUsuario
    ''' <summary>
    ''' When False, Aguarde skips Autentica and keeps whatever database vgADOComAuth already has
    ''' open.
    ''' </summary>
    Public vgMultiBanco As Boolean = True   '----- Usa multiplos bancos de dados, padrão é usar bancos diferentes por empresa
    Public vgAutenticou As Boolean

    ''' <summary>
    ''' Hold the result and row of the last FindRow call, which Config_VeltatiaSet edits in place.
    ''' vgDataRow is replaced only on a non-Erro result, so it can still hold an earlier row.
    ''' </summary>
    Public vgRowNew As vRowRet
    Public vgDataRow As DataRow

    Private Sub Exemplos()

        '----- Usando o cAuth no Login do sistema

    End Sub

    Public Sub New()
        vlADOComUser = New cBancoDados()
        vgADOComAuth = New cBancoDados()
        vgUsuario = New cUsuario()
    End Sub

    ''' <summary>
    ''' Reloads the user whenever the cached SenhaPUK differs from vPUK, so a different PUK switches
    ''' the user. A failed lookup leaves vgUsuario as Nothing, which the first check then handles on
    ''' the next call. The database is reopened only when its name differs from BDEmpresa ignoring
    ''' case: with "Loja" open and BDEmpresa "loja", the current connection is kept.
    ''' </summary>
    Public Function Autentica(ByVal vPUK As String) As Boolean

        '----- verifica o usuário a ser conectado
        If IsNothing(vgUsuario) Then
            vgUsuario = cUsuario.Procura_UsuarioPUK(vPUK, vlADOComUser)
            If IsNothing(vgUsuario) Then Return False
        End If

        If vgUsuario.SenhaPUK <> vPUK Then  '----- Recupera o usuário para o caso do hás senhas iguais
            vgUsuario = cUsuario.Procura_UsuarioPUK(vPUK, vlADOComUser)
            If IsNothing(vgUsuario) Then Return False
        End If

        ' Clears the busy flag that Aguarde sets before authenticating, so once authentication is
        ' done the connection is no longer marked busy.
        vgADOComAuth.vOcupado = False
        If vgADOComAuth.vBancoDados.ToLower <> vgUsuario.BDEmpresa.ToLower Then  '----- Verifica se o banco aberto corresponde ao do usuário e abre o correto
            vgAutenticou = vgADOComAuth.SetBancoDados(vgUsuario.BDEmpresa)
        Else
            vgAutenticou = True
        End If

        Return vgAutenticou

    End Function

    Public Function Usuario_Acesso(ByVal vPUK As String, ByVal varNomeTela As String, ByVal varCodigoFuncao As String) As Boolean
        If Autentica(vPUK) Then
            Return cUsuario.Usuario_Acesso(vgUsuario.EmpresaDestino, varNomeTela, varCodigoFuncao, vgUsuario, vgADOComAuth)
        Else
            Return False
        End If
    End Function

    Public Function Config_VeltatiaGet(ByVal vPUK As String, ByVal varCodigo As String, ByVal varValorDefault As String) As String

        If Not Aguarde(vPUK) Then Return varValorDefault

        ' A Nothing code is searched as an empty string. The default is returned when
        ' authentication fails, the lookup gives Erro, or the stored Valor is empty. For example,
        ' a stored "" with default "10" yields "10".
        vgADOComAuth.FindRow("configpn", "Codigo = '" & MySqlHelper.EscapeString(If(varCodigo, "")) & "'")
        If vgADOComAuth.vRowNew <> vRowRet.Erro Then
            Return If(vgADOComAuth.vRowBuilder.vrbRow("Valor").ToString = "", varValorDefault, vgADOComAuth.vRowBuilder.vrbRow("Valor").ToString)
        Else
            Return varValorDefault
        End If

    End Function

    Public Function Config_VeltatiaSet(ByVal vPUK As String, ByVal varCodigo As String, ByVal varValor As String) As Boolean
        If Not Aguarde(vPUK) Then Return False
        Dim vlRowBuilder As cBancoDados.cRowBuilder
        ' Me.FindRow and Me.UpdateRow each run Aguarde again, so the user is re-checked several
        ' times per call. Any result other than Erro, such as Novo, is written through vgDataRow,
        ' which is the builder's own row; Codigo is set so a new row carries its key.
        vlRowBuilder = Me.FindRow(vPUK, "configpn", "Codigo = '" & MySqlHelper.EscapeString(If(varCodigo, "")) & "'")
        If vgRowNew <> vRowRet.Erro Then
            With vgDataRow
                .Item("Codigo") = varCodigo
                .Item("Valor") = varValor
            End With
            Return Me.UpdateRow(vPUK, vlRowBuilder)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A False from the connection's own Aguarde stops every wrapper before any query runs.
    ''' </summary>
    Private Function Aguarde(ByVal vPUK As String) As Boolean   '----- Aguarda e verifica se é preciso autenticar

        If Not vgADOComAuth.Aguarde Then Return False
        vgADOComAuth.vOcupado = True
        If vgMultiBanco Then

            If Not Autentica(vPUK) Then
                vgADOComAuth.vOcupado = False
                Return False
            End If

        Else
            vgADOComAuth.vOcupado = False

        End If

        Return True

    End Function

    Public Function UpdateRow(ByVal vPUK As String, ByRef vRowBuilder As cBancoDados.cRowBuilder) As Boolean
        If Not Me.Aguarde(vPUK) Then Return False
        Return vgADOComAuth.UpdateRow(vRowBuilder)
    End Function

    Public Function FillTable(ByVal vPUK As String, ByVal vSQL As String) As DataTable
        If Not Me.Aguarde(vPUK) Then Return Nothing
        Return vgADOComAuth.FillTable(vSQL)
    End Function

    Public Function FillTable(ByVal vPUK As String, ByVal vTable As String, ByVal vWhereOrder As String) As DataTable
        If Not Me.Aguarde(vPUK) Then Return Nothing
        Return vgADOComAuth.FillTable(vTable, vWhereOrder)
    End Function

    Public Function FindRow(ByVal vPUK As String, ByVal vSQL As String) As cBancoDados.cRowBuilder
        ' Reset first, so a failed Aguarde leaves Erro rather than the previous result.
        vgRowNew = vRowRet.Erro
        If Not Me.Aguarde(vPUK) Then Return Nothing
        vgADOComAuth.FindRow(vSQL)
        Dim vlRowBuilder As cBancoDados.cRowBuilder = vgADOComAuth.vRowBuilder
        vgRowNew = vgADOComAuth.vRowNew
        If vgADOComAuth.vRowNew <> vRowRet.Erro Then
            vgDataRow = vlRowBuilder.vrbRow
        End If
        Return vlRowBuilder
    End Function

    Public Function FindRow(ByVal vPUK As String, ByVal vTable As String, ByVal vWhere As String) As cBancoDados.cRowBuilder
        vgRowNew = vRowRet.Erro
        If Not Me.Aguarde(vPUK) Then Return Nothing
        vgADOComAuth.FindRow(vTable, vWhere)
        Dim vlRowBuilder As cBancoDados.cRowBuilder = vgADOComAuth.vRowBuilder
        vgRowNew = vgADOComAuth.vRowNew
        If vgADOComAuth.vRowNew <> vRowRet.Erro Then
            vgDataRow = vlRowBuilder.vrbRow
        End If
        Return vlRowBuilder
    End Function


    Public Function Comando_SQL(ByVal vPUK As String, ByVal vComandoSQL As String) As Long

        If Not Aguarde(vPUK) Then Return 0
        ' Returns 0 when authentication fails; the second argument is always False here.
        Return vgADOComAuth.Comando_SQL(vComandoSQL, False)

    End Function

    Public Function GetRowIDxxx(ByVal vPUK As String) As Int32
        If Not Aguarde(vPUK) Then Return 0
        Return vgADOComAuth.GetRowID()
    End Function

    Public Function GetRowID(ByVal vPUK As String, ByRef vRowBuilder As cBancoDados.cRowBuilder) As Int32
        Dim vSQL As String
        Dim vADOApp As MySqlDataAdapter
        Dim vDataTable As DataTable

        If Not Aguarde(vPUK) Then Return 0

        ' Returns -1 when the builder holds no row and the Id column for an existing row. For a
        ' Novo row it returns the current MAX(id) of the table, read on vADOComLoc: ids 1, 4 and 7
        ' give 7, and an empty table gives 0 because MAX yields NULL.
        If Not IsNothing(vRowBuilder.vrbRow) Then

            If vRowBuilder.vrRowNew = vRowRet.Novo Then

                vSQL = "Select max(id) as MaxID from " & vRowBuilder.vrbRow.Table.TableName
                vADOApp = New MySqlDataAdapter(vSQL, vgADOComAuth.vADOComLoc)
                vDataTable = New DataTable
                vADOApp.Fill(vDataTable)

                If vDataTable.Rows(0).Item("MaxID").ToString <> "" Then
                    Return CInt(vDataTable.Rows(0).Item("MaxID"))
                Else
                    Return 0
                End If

            Else
                Return CInt(vRowBuilder.vrbRow.Item("Id"))
            End If

        Else
            Return -1
        End If

    End Function

    Public Function SetCodigo(ByVal vPUK As String, ByVal vCampo As String, ByVal vFormato As String) As String
        ' Returns Nothing, not an empty string, when authentication fails.
        If Not Me.Aguarde(vPUK) Then Return Nothing
        Return vgADOComAuth.SetCodigo(vCampo, vFormato)
    End Function

End Class
