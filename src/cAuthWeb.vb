Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

Public Class cAuthWeb

    ''' <summary>
    ''' Builds a fresh cAuth on every call, so no user or connection is reused between checks.
    ''' </summary>
    Public Shared Function UsuarioAcessoBack(ByVal vPUK As String, ByVal varNomeTela As String, ByVal varCodigoFuncao As String) As Boolean
        Dim vlAuth As New cAuth
        Return vlAuth.Usuario_Acesso(vPUK, varNomeTela, varCodigoFuncao)
    End Function

End Class
