Imports MySql.Data.MySqlClient

''' <summary>
''' A user of the shop (table usuarios). SenhaPUK is the user's personal key; BDEmpresa names the
''' database of the user's company and EmpresaDestino its CNPJ.
''' </summary>
Public Class cUsuario

    Public Id As String = ""
    Public Email As String = ""
    Public Nome As String = ""
    Public SenhaPUK As String = ""
    Public BDEmpresa As String = ""
    Public EmpresaDestino As String = ""
    Public Logado As Boolean = False

    ''' <summary>
    ''' The active user whose key is vPUK (and, when given, whose code is varCodigo), logged in; or
    ''' Nothing.
    ''' </summary>
    Public Shared Function Procura_UsuarioPUK(ByVal vPUK As String, ByRef varADO As cBancoDados, Optional ByVal varCodigo As String = "") As cUsuario
        If If(vPUK, "") = "" Then Return Nothing
        Dim vDt As DataTable = SQL_Tabela(varADO, "Select * from usuarios Where SenhaPUK = @p0 and Ativo = '1' and (@p1 = '' or Codigo = @p1) Order by Id", vPUK, If(varCodigo, ""))
        If vDt.Rows.Count = 0 Then Return Nothing

        Dim vRow As DataRow = vDt.Rows(0)
        Return New cUsuario With {
            .Id = vRow("Id").ToString,
            .Email = vRow("Email").ToString,
            .Nome = vRow("Nome").ToString,
            .SenhaPUK = vRow("SenhaPUK").ToString,
            .BDEmpresa = vRow("BDEmpresa").ToString,
            .EmpresaDestino = vRow("EmpresaDestino").ToString,
            .Logado = True}
    End Function

    ''' <summary>
    ''' True when the logged-in user may use varFuncao on screen varTela of company varEmpresa:
    ''' an administrator may do everything, anyone else needs a row in usuarios_acessos.
    ''' </summary>
    Public Shared Function Usuario_Acesso(ByVal varEmpresa As String, ByVal varTela As String, ByVal varFuncao As String, ByVal varUsuario As cUsuario, ByRef varADO As cBancoDados) As Boolean
        If IsNothing(varUsuario) OrElse Not varUsuario.Logado Then Return False
        Dim vDt As DataTable = SQL_Tabela(varADO, "Select Administrador from usuarios Where Id = @p0 and Ativo = '1'", varUsuario.Id)
        If vDt.Rows.Count = 0 Then Return False
        If vDt.Rows(0)("Administrador").ToString = "1" Then Return True

        vDt = SQL_Tabela(varADO, "Select Id from usuarios_acessos Where UsuarioId = @p0 and Empresa = @p1 and Tela = @p2 and Funcao = @p3", varUsuario.Id, If(varEmpresa, ""), If(varTela, ""), If(varFuncao, ""))
        Return vDt.Rows.Count > 0
    End Function

End Class
