''' <summary>
''' The test shop: the database veltatia_teste (Veltatia.ini beside the tests), made afresh and
''' given its tables by the program's own sync from the model stand-in, its company loaded and the
''' administrator logged in, as fSplash does at start-up.
''' </summary>
Public Class Ambiente

    Public Sub New()
        BancoNovo.Modelo("DROP DATABASE IF EXISTS veltatia_teste; CREATE DATABASE veltatia_teste", True)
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

    ''' <summary>
    ''' A valid CNPJ not used before, so the billing stand-in, which keeps its data while it runs, sees
    ''' a new customer.
    ''' </summary>
    Public Shared Function NovoCNPJ() As String
        Dim vBase As String = (10000000 + New Random().Next(89999999)).ToString & "0001"
        Return Enumerable.Range(0, 100).Select(Function(d) vBase & d.ToString("00")).First(Function(c) cFormat.Confere_CPF_CNPJ(c))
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

''' <summary>
''' A fresh shop database of its own, synced from the model through the program's path, for the
''' tests that change the model.
''' </summary>
Public Class BancoNovo
    Implements IDisposable

    Public ReadOnly Nome As String
    Public ReadOnly BD As cBancoDados
    Private ReadOnly vAnterior As cBancoDados

    Public Sub New(ByVal varNome As String)
        Nome = varNome
        Modelo("DROP DATABASE IF EXISTS " & Nome & "; CREATE DATABASE " & Nome, True)
        BD = New cBancoDados()
        BD.vConnectionString = "server=localhost;user id=app_user;password=<db-password>;database=" & Nome & ";pooling=false"
        vAnterior = vgADOComLoc
        vgADOComLoc = BD
        Verifica_AtualizaoTabelas(New Label)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        vgADOComLoc = vAnterior
        BD.vADOComLoc.Close()
        Modelo("DROP DATABASE IF EXISTS " & Nome, True)
    End Sub

    ''' <summary>
    ''' A command on the model stand-in (gdmodelo2), or, with varLoja, as the shop's user.
    ''' </summary>
    Public Shared Sub Modelo(ByVal varSQL As String, Optional ByVal varLoja As Boolean = False)
        Dim vConecta As String = If(varLoja, "server=localhost;user id=app_user;password=<db-password>;pooling=false",
                                    "server=localhost;user id=DB_USER;password=DB_PASSWORD;database=gdmodelo2;pooling=false")
        Using vCon As New MySql.Data.MySqlClient.MySqlConnection(vConecta)
            vCon.Open()
            Call New MySql.Data.MySqlClient.MySqlCommand(varSQL, vCon).ExecuteNonQuery()
        End Using
    End Sub

End Class
