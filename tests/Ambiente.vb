Imports MySql.Data.MySqlClient

''' <summary>
''' The test shop: the database veltatia_teste (Veltatia.ini beside the tests), made afresh and
''' given its tables by the program's own sync from the model stand-in, its company loaded and the
''' administrator logged in, as fSplash does at start-up.
''' </summary>
Public Class Ambiente

    Public Sub New()
        Using vCon As New MySqlConnection("server=localhost;user id=app_user;password=<db-password>;pooling=false")
            vCon.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS veltatia_teste; CREATE DATABASE veltatia_teste", vCon).ExecuteNonQuery()
        End Using
        vgVersaoNome = "Corcel"
        vgVersaoBuild = GetType(fSplash).Assembly.GetName().Version.ToString
        vgSistemaSubVersao = "Gold"
        vgNTerminal = "001"
        vgADOComLoc = New cBancoDados()
        Verifica_AtualizaoTabelas(New Label)
        Empresa_Dados("000001")
        MUsuarios.vgUsuario = cUsuario.Procura_UsuarioPUK("1234", vgADOComLoc)
    End Sub

    ''' <summary>
    ''' A command against the test database, values bound as @p0, @p1, ...
    ''' </summary>
    Public Shared Function SQL(ByVal varSQL As String, ParamArray varValores() As Object) As Long
        Return SQL_Comando(vgADOComLoc, varSQL, varValores)
    End Function

    Public Shared Function Valor(ByVal varSQL As String, ParamArray varValores() As Object) As String
        Dim vDt As DataTable = SQL_Tabela(vgADOComLoc, varSQL, varValores)
        If vDt.Rows.Count = 0 Then Return Nothing
        Return vDt.Rows(0)(0).ToString
    End Function

End Class

<CollectionDefinition("Corcel", DisableParallelization:=True)>
Public Class ColecaoCorcel
    Implements ICollectionFixture(Of Ambiente)
End Class
