Imports MySql.Data.MySqlClient

Module mBDRaldevel

    ''' <summary>
    ''' A setting from configpn. With varPorTerminal the row of this terminal (vgNTerminal) wins
    ''' over the shop-wide row (empty Terminal); with neither, or an empty value, varPadrao. With
    ''' varWeb it is read from the web connection when there is one.
    ''' </summary>
    Public Function Config_VeltaTia2(ByVal varCodigo As String, ByVal varPadrao As String, ByVal varPorTerminal As Boolean, ByVal varWeb As Boolean) As String
        Dim vADO As cBancoDados = If(varWeb AndAlso Not IsNothing(vgADOComWeb), vgADOComWeb, vgADOComLoc)
        If IsNothing(vADO) Then Return varPadrao
        Dim vDt As DataTable = SQL_Tabela(vADO, "Select Valor, Terminal from configpn Where Codigo = @p0 and (Terminal = '' or Terminal is null or Terminal = @p1) Order by Terminal desc", varCodigo, If(varPorTerminal, vgNTerminal, ""))
        For Each vRow As DataRow In vDt.Rows
            If vRow("Valor").ToString <> "" Then Return vRow("Valor").ToString
        Next
        Return varPadrao
    End Function

    ''' <summary>
    ''' Loads the company with code varCodigo from empresas into vgEmpresaDados and makes it the
    ''' current one. An unknown code leaves the current company as it is and returns False.
    ''' </summary>
    Public Function Empresa_Dados(ByVal varCodigo As String) As Boolean
        Dim vDt As DataTable = SQL_Tabela(vgADOComLoc, "Select * from empresas Where Codigo = @p0", varCodigo)
        If vDt.Rows.Count = 0 Then Return False
        Dim vRow As DataRow = vDt.Rows(0)
        vgEmpresaDados = New NFeEmitente With {
            .Codigo = vRow("Codigo").ToString,
            .Nome = vRow("Nome").ToString,
            ._Apelido = vRow("ApelidoPasta").ToString,
            .CNPJ = vRow("CNPJ").ToString,
            .UF = vRow("UF").ToString,
            .Municipio = vRow("Municipio").ToString,
            .CodigoMunicipio = vRow("CodigoMunicipio").ToString,
            .CEP = vRow("CEP").ToString,
            .CRT = vRow("CRT").ToString,
            .RegimeApuracao = vRow("RegimeApuracao").ToString}
        vgEmpresaCodigo = vgEmpresaDados.Codigo
        Return True
    End Function

    ''' <summary>
    ''' Runs a query whose values are bound as @p0, @p1, ... in order. An error gives an empty table
    ''' and its text in varADO.vMessage.
    ''' </summary>
    Public Function SQL_Tabela(ByVal varADO As cBancoDados, ByVal varSQL As String, ParamArray varValores() As Object) As DataTable
        Dim vDt As New DataTable
        Try
            If varADO.OpenBD("") Then
                Using vAdapter As New MySqlDataAdapter(Comando(varADO, varSQL, varValores))
                    vAdapter.Fill(vDt)
                End Using
            End If
        Catch ex As MySqlException
            varADO.vMessage = ex.Message
        End Try
        Return vDt
    End Function

    ''' <summary>
    ''' Runs a command whose values are bound as @p0, @p1, ...; returns the rows it touched, or -999
    ''' on an error (its text in varADO.vMessage), as cBancoDados.Comando_SQL does.
    ''' </summary>
    Public Function SQL_Comando(ByVal varADO As cBancoDados, ByVal varSQL As String, ParamArray varValores() As Object) As Long
        Try
            If Not varADO.OpenBD("") Then Return -999
            Using vCmd = Comando(varADO, varSQL, varValores)
                Return vCmd.ExecuteNonQuery()
            End Using
        Catch ex As MySqlException
            varADO.vMessage = ex.Message
            Return -999
        End Try
    End Function

    Private Function Comando(ByVal varADO As cBancoDados, ByVal varSQL As String, ByVal varValores() As Object) As MySqlCommand
        Dim vCmd As New MySqlCommand(varSQL, varADO.vADOComLoc)
        For i As Integer = 0 To varValores.Length - 1
            vCmd.Parameters.AddWithValue("@p" & i, varValores(i))
        Next
        Return vCmd
    End Function

End Module
