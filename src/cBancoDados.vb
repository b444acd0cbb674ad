Imports MySql.Data.MySqlClient

''' <summary>
''' Holds one MySqlConnection plus the adapter, table and row of the last query. FindRow loads a
''' row, or adds a blank one, and UpdateRow writes it back through the command builder. Every public
''' data method polls the vOcupado busy flag through Aguarde, sets it while it works and clears it
''' before it returns.
''' </summary>
Public Class cBancoDados

    ''' <summary>
    ''' Replaced by OpenX whenever OpenBD cannot reuse it. It is reused only while it is Open and
    ''' the requested INI title matches vConexaoAberta.
    ''' </summary>
    Public vADOComLoc As MySqlConnection
    ''' <summary>
    ''' True when the last FindRow found nothing and added an empty row. GetRowID then reads max(id)
    ''' instead of the row's own Id.
    ''' </summary>
    Public vIDNew As Boolean
    Public vRowNew As vRowRet
    Public vDataSet As DataTable
    Public vRow As DataRow

    Private vAdapter As MySqlDataAdapter
    Private vBuilder As MySqlCommandBuilder
    Private vTrans As MySqlTransaction

    Public vMessage As String = ""
    Public vBancoDados As String = ""
    ''' <summary>
    ''' INI title of the current connection. The first non-empty title given to the constructor or
    ''' to OpenBD becomes the one every later OpenBD("") uses.
    ''' </summary>
    Private vConexaoAberta As String = ""

    ''' <summary>
    ''' Once filled, OpenBD connects with this string instead of rebuilding it from the INI file. An
    ''' instance made from another cBancoDados therefore reaches the same server with the same
    ''' login.
    ''' </summary>
    Public vConnectionString As String = ""
    ''' <summary>
    ''' Plain flag, not a lock: each method sets it after Aguarde returns True and must clear it on
    ''' every exit path, or later calls give up after Aguarde's polling.
    ''' </summary>
    Public vOcupado As Boolean = False

    Public vRowBuilder As cRowBuilder

    ''' <summary>
    ''' Snapshot of one FindRow result. A caller can keep it and pass it to UpdateRow after later
    ''' FindRow calls have replaced the instance fields.
    ''' </summary>
    Public Class cRowBuilder
        Public vrbDataSet As DataTable
        Public vrbRow As DataRow
        Public vrbAdapter As MySqlDataAdapter
        Public vrbBuilder As MySqlCommandBuilder
        Public vrRowNew As vRowRet
    End Class

    Private Sub ModeloSelect()
    End Sub

    ''' <summary>
    ''' Adopts a caller's connection. OpenBD keeps it if it is open, and closes and replaces it if
    ''' it is not.
    ''' </summary>
    Public Sub New(Optional ByRef varConexao As MySqlConnection = Nothing)
        If Not IsNothing(varConexao) Then
            vADOComLoc = varConexao
        End If
    End Sub

    ''' <summary>
    ''' Copies only the connection string. vADOComLoc stays Nothing, so the first OpenBD opens a
    ''' separate connection with the same settings.
    ''' </summary>
    Public Sub New(ByRef varConexaoOrigem As cBancoDados)

        vConnectionString = varConexaoOrigem.vConnectionString

    End Sub

    ''' <summary>
    ''' A non-empty title connects at once. An empty one leaves the connection for the first data
    ''' call.
    ''' </summary>
    Public Sub New(ByVal IniBancoAbrir As String)
        vConexaoAberta = IniBancoAbrir
        If (IniBancoAbrir <> "") Then
            OpenBD("")
        End If
    End Sub


    ''' <summary>
    ''' Returns True when a usable connection exists. An empty title falls back to vConexaoAberta
    ''' and then to a fixed default title, which is also stored. Example: a fresh instance calling
    ''' OpenBD("") reads its settings from the INI file named after that default title in the
    ''' application folder.
    ''' </summary>
    Public Function OpenBD(Optional ByVal varTituloINI As String = "") As Boolean
        Dim con As String

        vMessage = ""
        If vConexaoAberta = "" Then vConexaoAberta = varTituloINI


        If varTituloINI = "" Then varTituloINI = vConexaoAberta
        If varTituloINI = "" Then
            varTituloINI = "Veltatia"
            vConexaoAberta = "Veltatia"
        End If

        ' An open connection under the same title is reused with no round trip. A closed or broken
        ' one is closed and rebuilt below.
        If Not vADOComLoc Is Nothing Then
            If vADOComLoc.State = ConnectionState.Open Then
                If vConexaoAberta = varTituloINI Then
                    Return True
                End If
            Else
                vADOComLoc.Close()
            End If
        End If
        ''connecting to database
        Dim IPServidor As String = cConfig_Ini.ConfigGet(Funcoes.App_Path() & "\" & varTituloINI & ".ini", varTituloINI, "IPServidor", "localhost")
        Dim BDCliente As String = cConfig_Ini.ConfigGet(Funcoes.App_Path() & "\" & varTituloINI & ".ini", varTituloINI, "BDCliente", "veltatia")


        ' The login is read from the INI section and passed through cFuncoes.DesCripto. When it
        ' equals the "(default)" marker, a built-in login and the preset password are used;
        ' otherwise the password is read and decoded from the same section.
        Dim BDLogin As String = cFuncoes.DesCripto(cConfig_Ini.ConfigGet(Funcoes.App_Path() & "\" & varTituloINI & ".ini", varTituloINI, "BDLogin", cFuncoes.Cripto("(default)")))
        Dim BDSenha As String = "<db-password>"

        If BDLogin <> "(default)" Then
            BDSenha = cFuncoes.DesCripto(cConfig_Ini.ConfigGet(Funcoes.App_Path() & "\" & varTituloINI & ".ini", varTituloINI, "BDSenha", "-"))
        Else
            BDLogin = "app_user"
        End If

        Dim TimeOut As Int32 = 15

        ' pooling=false makes every OpenX build a new physical connection. Open waits at most 15
        ' seconds for the server.
        con = String.Format("server={0};user id={1}; password={2}; database=" & BDCliente & "; pooling=false; Connect Timeout=" & TimeOut & "; ", IPServidor, BDLogin, BDSenha)


        ' A cached string always wins, whatever title was requested.
        If vConnectionString <> "" Then
            con = vConnectionString
        Else

            vConnectionString = con
        End If


        ' Any exception from opening is turned into False, with the text kept in vMessage for the
        ' caller.
        Try
            Return OpenX(vADOComLoc, con)
        Catch ex As Exception
            vMessage = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Always creates a new connection and stores it back into the field through ByRef. Open
    ''' exceptions propagate to OpenBD's Try.
    ''' </summary>
    Private Function OpenX(ByRef varConO As MySqlConnection, ByVal connStr As String) As Boolean

        varConO = New MySqlConnection(connStr)


        varConO.Open()

        Return True
    End Function

    ''' <summary>
    ''' Goes through FindRow, so it also replaces vDataSet, vRow and vRowBuilder. Call it before
    ''' loading a row you still mean to update through the instance fields.
    ''' </summary>
    Public Function GetBancoDados() As String
        Dim vRow As DataRow

        vRow = FindRow("Select DATABASE() As 'BD'")

        If IsNothing(vRow) Then
            vBancoDados = ""
            Return ""
        End If

        vBancoDados = vRow("BD").ToString

        Return vRow("BD").ToString
    End Function

    Public Function SetBancoDados(ByVal varBancoDados As String) As Boolean
        Dim vRow As DataRow

        ' An empty name means "keep the current database" and counts as success.
        If varBancoDados = "" Then Return True

        ' The name is quoted as an identifier with inner backticks doubled, so a`b becomes `a``b`.
        Comando_SQL("use `" & varBancoDados.Replace("`", "``") & "`", False)

        vRow = FindRow("Select DATABASE() As 'BD'")

        If IsNothing(vRow) Then
            vBancoDados = ""
            Return False
        End If

        vBancoDados = vRow("BD").ToString

        ' The switch counts as done only if DATABASE() now reports the requested name, compared
        ' without case.
        Return (vBancoDados.ToLower = varBancoDados.ToLower)
    End Function

    Public Function Clone(ByRef varConexaoOrigem As cBancoDados) As cBancoDados

        Return Nothing
    End Function

    ''' <summary>
    ''' Needs vADOComLoc to have been set by a constructor or by OpenBD.
    ''' </summary>
    Public Function State() As ConnectionState
        Return vADOComLoc.State
    End Function

    Public Sub Dispose()
        If Not IsNothing(vADOComLoc) Then vADOComLoc.Close()
        Me.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Waits for another operation on this instance to finish. It checks vOcupado up to 500 times,
    ''' calling cFuncoes.TempoMilisec(2, False) between checks, and returns False if the flag is
    ''' still set.
    ''' </summary>
    Public Function Aguarde() As Boolean

        Dim vCont As Long = 0

        While vOcupado
            cFuncoes.TempoMilisec(2, False)
            vCont += 1
            If vCont >= 500 Then
                Return False
            End If
        End While

        Return True

    End Function

    ''' <summary>
    ''' Loads the first matching row of one table, or adds a blank row when none match. The adapter
    ''' and builder are kept so UpdateRow can INSERT or UPDATE it later.
    ''' </summary>
    Public Function FindRow(varTabela As String, varWhere As String) As DataRow

        ' Preset to Erro so every early Nothing return leaves Erro for the caller to see.
        vRowNew = vRowRet.Erro

        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        vMessage = ""
        ' A bare id is expanded. "15" becomes " ID = '15'", giving "Select * from t Where Id <> ''
        ' and  ID = '15'". "-1" and "+" get the same treatment; PN_Inserts passes "+" to obtain a
        ' blank row with the table's schema.
        If cFormat.Somente_Numero(varWhere, "") = varWhere Or varWhere = "-1" Or varWhere = "+" Then
            varWhere = " ID = '" & varWhere & "'"
        End If

        ' Up to two attempts, each calling OpenBD first. A Fill exception stores its message and
        ' the loop goes round again.
        For i = 1 To 2
            OpenBD("")

            Dim vQuery As String

            vQuery = "Select * from " & varTabela & " Where Id <> '' and " & varWhere

            'Armazena consulta de dados em um DataAdapter
            vAdapter = New MySqlDataAdapter(vQuery, vADOComLoc)

            'Cria DataSet para receber dados de DataAdapter
            vDataSet = New DataTable
            ' Binding the builder to the adapter gives it the INSERT, UPDATE and DELETE commands
            ' UpdateRow needs. This requires a single-table query that includes the key column.
            vBuilder = New MySqlCommandBuilder(vAdapter)
            ' Named after the table so GetRowID can build its max(id) query from
            ' vRow.Table.TableName.
            vDataSet.TableName = varTabela

            Try
                vAdapter.Fill(vDataSet)
            Catch expt As Exception
                vMessage = expt.Message
                Continue For
            End Try
            Exit For
        Next

        ' Any message stored by either attempt ends the call with Nothing.
        If vMessage <> "" Then
            vOcupado = False
            Return Nothing
        End If
        Dim vRowX As DataRow

        ' Only the first row is returned. An empty result gets a new row in Added state, which the
        ' adapter's Update will INSERT.
        If vDataSet.Rows.Count > 0 Then
            vRowX = vDataSet.Rows(0)
            vIDNew = False
            vRowNew = vRowRet.Existe

        Else
            vRowX = vDataSet.Rows.Add()
            vIDNew = True
            vRowNew = vRowRet.Novo
        End If

        vRow = vRowX

        Set_cRowBuilder()

        vOcupado = False
        Return vRowX
    End Function

    ''' <summary>
    ''' Same contract as the table/where overload, but runs the caller's full SQL and leaves the
    ''' DataTable without a table name.
    ''' </summary>
    Public Function FindRow(varSql As String) As DataRow
        vRowNew = vRowRet.Erro
        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        vMessage = ""

        For i = 1 To 2
            OpenBD("")

            'Armazena consulta de dados em um DataAdapter
            vAdapter = New MySqlDataAdapter(varSql, vADOComLoc)
            'Cria DataSet para receber dados de DataAdapter
            vDataSet = New DataTable
            vBuilder = New MySqlCommandBuilder(vAdapter)

            Try
                vAdapter.Fill(vDataSet)
            Catch expt As Exception
                vMessage = expt.Message
                Continue For
            End Try
            Exit For
        Next

        If vMessage <> "" Then
            vOcupado = False
            Return Nothing

        End If
        Dim vRowX As DataRow

        If vDataSet.Rows.Count > 0 Then
            vRowX = vDataSet.Rows(0)
            vIDNew = False
            vRowNew = vRowRet.Existe
        Else
            vRowX = vDataSet.Rows.Add()
            vIDNew = True
            vRowNew = vRowRet.Novo
        End If


        vRow = vRowX

        Set_cRowBuilder()

        vOcupado = False
        Return vRowX
    End Function
    ''' <summary>
    ''' Captures the current adapter, table, builder, row and status together, so UpdateRow(Nothing)
    ''' acts on the latest FindRow.
    ''' </summary>
    Private Sub Set_cRowBuilder()
        vRowBuilder = New cRowBuilder

        vRowBuilder.vrbAdapter = vAdapter
        vRowBuilder.vrbDataSet = vDataSet
        vRowBuilder.vrbBuilder = vBuilder
        vRowBuilder.vrbRow = vRow
        vRowBuilder.vrRowNew = vRowNew


    End Sub

    ''' <summary>
    ''' Read-only query returning the whole table. It replaces vAdapter and vDataSet but not
    ''' vRowBuilder, so a row loaded earlier can still be saved with UpdateRow(Nothing).
    ''' </summary>
    Public Function FillTable(varSql As String) As DataTable

        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        vMessage = ""
        For i = 1 To 2
            ' A connection failure ends the call at once. Only Fill errors get the second attempt.
            If OpenBD("") = False Then
                vOcupado = False
                Return Nothing
            End If

            ' Text with no space is taken as a table name, so "clientes" becomes "Select * from
            ' clientes Order by Id". The rewritten text contains spaces, so a retry does not
            ' rewrite it again.
            If InStr(varSql, " ") = 0 Then
                varSql = "Select * from " & varSql & " Order by Id"
            End If


            'Armazena consulta de dados em um DataAdapter
            vAdapter = New MySqlDataAdapter(varSql, vADOComLoc)
            'Cria DataSet para receber dados de DataAdapter
            vDataSet = New DataTable

            Try
                vAdapter.Fill(vDataSet)
                vOcupado = False

                Return vDataSet
            Catch expt As Exception
                vMessage = expt.Message
                Continue For
            End Try
        Next

        vOcupado = False
        Return Nothing
    End Function

    ''' <summary>
    ''' The second argument is either a filter or a sort. Text with =, &lt;, &gt; or the words like,
    ''' in or is becomes a WHERE clause; anything else becomes ORDER BY. Example: ("t", "nome")
    ''' gives "Select * from t Order by nome", while ("t", "ativo = 1") gives "Select * from t Where
    ''' ativo = 1". This overload makes a single attempt.
    ''' </summary>
    Public Function FillTable(varTabela As String, varWhereOrderBy As String) As DataTable

        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        vMessage = ""

        If OpenBD("") = False Then
            vOcupado = False
            Return Nothing
        End If

        Dim vQuery As String

        vQuery = "Select * from " & varTabela

        If Text.RegularExpressions.Regex.IsMatch(varWhereOrderBy, "[=<>]|\b(like|in|is)\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then
            vQuery &= " Where " & varWhereOrderBy

        Else
            ' The sort text is lower-cased and any leading "order by" removed, so "ORDER BY nome"
            ' and "nome" give the same query.
            varWhereOrderBy = varWhereOrderBy.ToLower.Trim.Replace("order by", "")
            vQuery &= " Order by " & varWhereOrderBy

        End If

        'Armazena consulta de dados em um DataAdapter
        vAdapter = New MySqlDataAdapter(vQuery, vADOComLoc)
        'Cria DataSet para receber dados de DataAdapter
        vDataSet = New DataTable

        Try
            vAdapter.Fill(vDataSet)
        Catch expt As Exception
            vMessage = expt.Message
            vOcupado = False
            Return Nothing
        End Try


        vOcupado = False
        Return vDataSet

    End Function

    ''' <summary>
    ''' Returns the Id of vRow, or -1 when there is no row or the query fails. For a row FindRow
    ''' just added, it returns the table's max(id), which is 0 for an empty table because MaxID
    ''' comes back NULL and its text is "".
    ''' </summary>
    Public Function GetRowID() As Integer
        Dim vRowID As Integer = 0
        Dim vRowControle As DataRow

        If IsNothing(vRow) = False Then
            If vIDNew Then

                Dim vComando As String = "Select max(id) as MaxID from " & vRow.Table.TableName
                Dim vAdapterLoc As MySqlDataAdapter = New MySqlDataAdapter(vComando, vADOComLoc)
                Dim vDataSetLoc As DataTable = New DataTable
                Try
                    vAdapterLoc.Fill(vDataSetLoc)
                Catch ex As Exception
                    vMessage = ex.Message
                    Return -1
                End Try

                If vDataSetLoc.Rows(0)("MaxID").ToString <> "" Then
                    vRowControle = vDataSetLoc.Rows(0)

                    vRowID = vRowControle("MaxID")
                Else
                    vRowID = 0
                End If

            Else
                vRowID = vRow("Id")
            End If

        Else
            vRowID = -1
        End If


        Return vRowID
    End Function
    ''' <summary>
    ''' Formats the current row's id with a VB Format pattern and writes it into the named column.
    ''' For example, id 42 with "00000" gives "00042". Returns "" when the id is not positive or no
    ''' row was updated.
    ''' </summary>
    Public Function SetCodigo(vNomeCampo As String, vFormato As String) As String

        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        Dim vComando As String

        ' GetRowID does not call Aguarde, so it can run while this method holds the busy flag.
        Dim vRowID As Integer = GetRowID()

        If vRowID <= 0 Then
            vOcupado = False
            Return ""

        End If

        Dim vCod As String
        vCod = Format(vRowID, vFormato)


        vComando = "Update " & vRow.Table.TableName & " Set " & vNomeCampo & " = '" & vCod & "' Where id = '" & vRowID & "'"

        ' The flag must be cleared before Comando_SQL, whose own Aguarde would otherwise wait out
        ' all its polls and give up.
        vOcupado = False

        If Comando_SQL(vComando, False) > 0 Then
            Return vCod
        End If

        vOcupado = False
        Return ""
    End Function

    ''' <summary>
    ''' Runs a statement and returns ExecuteNonQuery's affected-row count. It returns -999 when the
    ''' connection cannot be opened, when varAsync is True (nothing is executed), or when both
    ''' attempts fail.
    ''' </summary>
    Public Function Comando_SQL(varComandoSql As String, Optional varAsync As Boolean = False) As Long


        ' Nothing converted to Long is 0, so a busy instance returns 0, which callers testing for
        ' a count above 0 treat as no effect.
        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        vMessage = ""

        For i = 1 To 2
            If OpenBD("") = False Then
                vOcupado = False
                Return -999
            End If


            Try
                If varAsync = False Then
                    Dim vCommand = New MySqlCommand(varComandoSql, vADOComLoc)
                    ' Cleared before executing because ExecuteNonQuery can throw. The Catch path
                    ' clears it again only on the last attempt.
                    vOcupado = False
                    Return vCommand.ExecuteNonQuery()
                Else
                    vOcupado = False
                    Return -999
                End If
            Catch ex As Exception
                vMessage = ex.Message
                ' The first failure retries with a freshly checked connection. The second one
                ' returns -999, with vMessage kept.
                If i = 2 Then
                    vOcupado = False
                    Return -999
                End If
                Continue For

            End Try

        Next

        vOcupado = False
        Return -999
    End Function

    ''' <summary>
    ''' Saves the row held by a cRowBuilder, by default the latest FindRow snapshot.
    ''' GetUpdateCommand makes the builder generate its commands before Update. Update then INSERTs
    ''' Added rows and UPDATEs Modified ones, and exceptions become False with vMessage set. Nothing
    ''' returned on busy becomes False.
    ''' </summary>
    Public Function UpdateRow(Optional varRowBuilder As cRowBuilder = Nothing) As Boolean
        If Aguarde() = False Then
            Return Nothing
        End If

        vOcupado = True

        If IsNothing(varRowBuilder) Then varRowBuilder = vRowBuilder

        Try
            varRowBuilder.vrbBuilder.GetUpdateCommand()
            varRowBuilder.vrbAdapter.Update(varRowBuilder.vrbDataSet)
            vOcupado = False
            Return True
        Catch ex As Exception
            vMessage = ex.Message
            vOcupado = False
            Return False
        End Try

    End Function

    Public Function TransactionExecXX(varEnable As Boolean) As Boolean

        Return False

    End Function


    ''' <summary>
    ''' The name passes through cFormat.ASCII_Puro before quoting. Success depends on the server
    ''' reporting at least one affected row.
    ''' </summary>
    Public Function CriaBancoDados(varNomeBanco As String) As Boolean
        If Comando_SQL("CREATE DATABASE `" & cFormat.ASCII_Puro(varNomeBanco) & "`", False) > 0 Then
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Brings a destination table's structure in line with an origin table, using the table comment
    ''' as a version stamp. A missing destination is created and filled from the origin. An existing
    ''' one gets missing columns added, differing column types changed and missing secondary indexes
    ''' added, and then receives varVersaoO as its comment.
    ''' </summary>
    Public Shared Function Compara_Tabelas(ByRef vCBancoO As cBancoDados, varTabelaO As String, varVersaoO As String, ByRef vCBancoD As cBancoDados, varTabelaD As String, Optional ByRef vlblStatus As Label = Nothing) As Boolean

        Dim vDt As DataTable
        Dim vComando As String

        vComando = "Show table status where name = '" & MySqlHelper.EscapeString(varTabelaO) & "' "

        vDt = vCBancoO.FillTable(vComando)

        ' The origin table must exist, or nothing is done.
        If IsNothing(vDt) OrElse vDt.Rows.Count = 0 Then
            Return False
        End If

        Dim vTableCommentO As String = vDt.Rows(0)("comment").ToString
        Dim vTableCommentD As String

        vComando = "Show table status where name = '" & MySqlHelper.EscapeString(varTabelaD) & "' "
        vDt = vCBancoD.FillTable(vComando)
        If IsNothing(vDt) Then Return False

        vTableCommentD = "-99-"
        If vDt.Rows.Count = 0 Then
            If Cria_Tabela(vCBancoO, varTabelaO, vCBancoD, varTabelaD, vlblStatus) Then
                vComando = "ALTER TABLE " & varTabelaD & " COMMENT ='" & MySqlHelper.EscapeString(varVersaoO) & "'"
                vCBancoD.Comando_SQL(vComando, False)
                Return True
            Else
                Return False
            End If
        Else
            vTableCommentD = vDt.Rows(0)("comment").ToString
            If vTableCommentD = vTableCommentO Then
            End If
        End If

        vComando = "SHOW Fields from " & varTabelaO
        Dim vDtOCampos As DataTable = vCBancoO.FillTable(vComando)
        Dim vNomeCampo As String = ""

        ' Columns are walked in origin order so each missing one lands in the same position.
        ' Example: with origin id, nome, email and email missing, this gives "Alter table d ADD
        ' email <type>  After nome". A missing first column gets " First".
        For i = 0 To vDtOCampos.Rows.Count - 1
            If vDtOCampos.Rows(i)("Field").ToString <> "" Then


                vNomeCampo = vDtOCampos.Rows(i)("Field").ToString

                vComando = "SHOW Fields from " & varTabelaD & " where field = '" & vNomeCampo & "' "
                Dim vDtC = vCBancoD.FillTable(vComando)

                If vDtC.Rows.Count > 0 Then
                    ' Types are compared as the text SHOW FIELDS returns. CHANGE with the same old
                    ' and new name only retypes the column.
                    If vDtOCampos.Rows(i)("Type").ToString <> vDtC.Rows(0)("Type").ToString Then
                        vComando = "Alter table " & varTabelaD & " Change " & vNomeCampo & " " & vNomeCampo
                        vNomeCampo = vDtOCampos.Rows(i)("Type").ToString
                        vComando &= " " & vNomeCampo & " "
                        vCBancoD.Comando_SQL(vComando, False)

                    End If

                Else
                    vComando = "Alter table " & varTabelaD & " ADD " & vNomeCampo
                    vNomeCampo = vDtOCampos.Rows(i)("Type").ToString
                    vComando &= " " & vNomeCampo & " "
                    vNomeCampo = If(i = 0, "", vDtOCampos.Rows(i - 1)("Field").ToString)
                    vComando &= If(i = 0, " First", " After " & vNomeCampo)
                    vCBancoD.Comando_SQL(vComando, False)


                End If
            End If
        Next

        vComando = "SHOW index FROM " & varTabelaO
        Dim vDtOIndex As DataTable = vCBancoO.FillTable(vComando)
        Dim vKeyName As String

        For i = 0 To vDtOIndex.Rows.Count - 1
            vKeyName = LCase(vDtOIndex.Rows(i)("key_name").ToString)

            ' The primary key and the two named keys are never copied. Names are lower-cased
            ' before comparison and use.
            If vKeyName <> "" And vKeyName <> "primary" And vKeyName <> "id_chave" And vKeyName <> "cabin_data" Then


                vComando = "SHOW index from " & varTabelaD & " where key_name = '" & vKeyName & "' "
                Dim vRt = vCBancoD.FillTable(vComando)

                If vRt.Rows.Count = 0 Then
                    ' Builds the column list from every origin row of this key, sorted by
                    ' Seq_in_index. An index on (a seq 1, b seq 2) gives "a, b".
                    vNomeCampo = String.Join(", ", vDtOIndex.Select("key_name = '" & vKeyName.Replace("'", "''") & "'", "Seq_in_index").Select(Function(r) r("Column_name").ToString))
                    vComando = "Alter table " & varTabelaD & " ADD INDEX " & vKeyName & " (" & vNomeCampo & ")"
                    vCBancoD.Comando_SQL(vComando, False)

                End If

            End If

        Next


        ' Writes the version stamp that later runs read back from SHOW TABLE STATUS.
        vComando = "ALTER TABLE " & varTabelaD & " COMMENT ='" & MySqlHelper.EscapeString(varVersaoO) & "'"
        vCBancoD.Comando_SQL(vComando, False)

        Return True

    End Function


    ''' <summary>
    ''' Copies a table definition from the origin and then its rows. Column 1 of SHOW CREATE TABLE
    ''' may arrive as a String or as a byte array, so each element is read as a character or
    ''' converted with Chr.
    ''' </summary>
    Private Shared Function Cria_Tabela(ByRef vCBancoO As cBancoDados, varTabelaO As String, ByRef vCBancoD As cBancoDados, varTabelaD As String, Optional ByRef vlblStatus As Label = Nothing) As Boolean

        Dim vDt As DataTable
        Dim vComando As String

        vComando = "SHOW CREATE TABLE " & varTabelaO


        vDt = vCBancoO.FillTable(vComando)
        If vDt.Rows.Count = 0 Then
            Return False
        End If


        Dim vTableOb As Object
        Dim vTableOs As String
        Dim i As Object

        If vDt.Rows.Count > 0 Then
            vTableOb = vDt.Rows(0)(1)

        Else
            Return False
        End If
        vTableOs = ""

        For i = 0 To vTableOb.Length - 1
            vTableOs &= If(TypeOf vTableOb Is String, vTableOb(i), Chr(vTableOb(i)))
        Next

        ' Everything from "AUTO_INCREMENT=" on is dropped, so the origin's counter value and the
        ' options after it are not sent.
        If InStr(vTableOs, "AUTO_INCREMENT=") <> 0 Then
            vTableOs = Mid(vTableOs, 1, InStr(vTableOs, "AUTO_INCREMENT=") - 1)
        End If

        vCBancoD.Comando_SQL(vTableOs, False)

        PN_Inserts(vCBancoO, varTabelaO, vCBancoD, varTabelaD, vlblStatus)

        Return True

    End Function

    ''' <summary>
    ''' Copies rows in pages of 500 ordered by Id, emptying the destination before the first page.
    ''' Each row goes through FindRow("+") to get a blank row, is filled column by column by name,
    ''' and is inserted by UpdateRow. Example: with 1200 rows, the offsets are 0, 500, 1000 and
    ''' 1500, and the empty page at 1500 stops the loop.
    ''' </summary>
    Private Shared Function PN_Inserts(ByRef vCBancoO As cBancoDados, varTabelaO As String, ByRef vCBancoD As cBancoDados, varTabelaD As String, Optional ByRef vlblStatus As Label = Nothing) As Boolean

        Dim vDt As DataTable
        Dim vComando As String
        Dim vRowD As DataRow
        Dim j As Integer
        Dim vInicioTPR As Long = 0

        While True
            vComando = "Select * from " & varTabelaO & " Order by Id" & " Limit " & vInicioTPR & ", 500"
            vDt = vCBancoO.FillTable(vComando)

            If vDt.Rows.Count = 0 Then Exit While

            If vInicioTPR = 0 Then
                vCBancoD.Comando_SQL("Truncate " & varTabelaD, False)
            End If

            For i = 0 To vDt.Rows.Count - 1

                vRowD = vCBancoD.FindRow(varTabelaD, "+")

                For j = 0 To vDt.Columns.Count - 1
                    vRowD(vDt.Columns(j).ColumnName) = vDt.Rows(i)(vDt.Columns(j).ColumnName)
                Next
                vCBancoD.UpdateRow(Nothing)

                If IsNothing(vlblStatus) = False Then
                    ' Shows the running row number, page offset plus index, so a label tracks
                    ' progress.
                    vlblStatus.Text = "Baixando dados... " & vInicioTPR + i
                End If


            Next

            vInicioTPR += 500

        End While

        Return True

    End Function

    ''' <summary>
    ''' Kills every server thread whose TIME is greater than varTime seconds. A failed Fill leaves
    ''' the table empty, so nothing is killed.
    ''' </summary>
    Public Sub KillProcess(varTime As Long)
        If OpenBD("") = False Then
            Exit Sub
        End If

        Dim vComando As String = "SELECT ID, USER, HOST, DB, COMMAND, TIME, STATE, LEFT('INFO', 51200) AS 'Info' FROM information_schema.PROCESSLIST"

        vAdapter = New MySqlDataAdapter(vComando, vADOComLoc)
        Dim vDataSetLoc As DataTable = New DataTable
        Try
            vAdapter.Fill(vDataSetLoc)
        Catch ex As Exception

        End Try

        For i = 0 To vDataSetLoc.Rows.Count - 1

            ' Multiplying the text by 1 makes VB convert it to a number before the comparison.
            If vDataSetLoc.Rows(i)("Time").ToString * 1 > varTime Then
                Comando_SQL("Kill " & vDataSetLoc.Rows(i)("ID").ToString, False)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs mysqldump from a fixed path, with each argument quoted by ArgumentoProcesso. The
    ''' password is joined to -p as one token, and table names are split on spaces. The dump is
    ''' appended to the target file, so repeated calls add to it. Returns True once the process has
    ''' ended.
    ''' </summary>
    Public Shared Function MySql_Backup(varArquivoDestino As String, varIP As String, varUsuario As String, varSenha As String, varBancoDados As String, Optional varTabela As String = "", Optional varWhere As String = "")

        Dim vProcessStartInfo As New ProcessStartInfo
        Dim vProcess As Diagnostics.Process

        vProcessStartInfo.FileName = "C:\VeltaTia\P.Auxiliares\mysqldump.exe"

        Dim vArgumentos As New System.Text.StringBuilder
        vArgumentos.Append("-h ").Append(ArgumentoProcesso(varIP))
        vArgumentos.Append(" -u ").Append(ArgumentoProcesso(varUsuario))
        vArgumentos.Append(" ").Append(ArgumentoProcesso("-p" & varSenha))
        vArgumentos.Append(" -e ").Append(ArgumentoProcesso(varBancoDados))
        If Not IsNothing(varTabela) Then
            For Each vTab As String In varTabela.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                vArgumentos.Append(" ").Append(ArgumentoProcesso(vTab))
            Next
        End If
        If varWhere <> "" Then
            vArgumentos.Append(" ").Append(ArgumentoProcesso("--where=" & varWhere))
        End If

        vProcessStartInfo.Arguments = vArgumentos.ToString()
        vProcessStartInfo.WindowStyle = ProcessWindowStyle.Hidden
        vProcessStartInfo.UseShellExecute = False
        vProcessStartInfo.CreateNoWindow = True
        vProcessStartInfo.RedirectStandardOutput = True

        Using vArquivo As New System.IO.FileStream(varArquivoDestino, System.IO.FileMode.Append, System.IO.FileAccess.Write)
            vProcess = Process.Start(vProcessStartInfo)
            ' Standard output is copied to the file before WaitForExit, so the child cannot block
            ' on a full pipe while this side waits for it to exit.
            vProcess.StandardOutput.BaseStream.CopyTo(vArquivo)
            vProcess.WaitForExit()
        End Using

        ' Waits until ExitTime is earlier than the current time. If reading ExitTime throws, a
        ' process that reports not Responding also ends the wait.
        While True
            Try
                If vProcess.ExitTime < Now() Then
                    Exit While
                End If
            Catch ex As Exception
                Try
                    If vProcess.Responding = False Then
                        Exit While
                    End If
                Catch exb As Exception

                End Try

            End Try
        End While

        Return True

    End Function

    ''' <summary>
    ''' Quotes one argument so a Windows argv parser reads it back unchanged. Backslashes before a
    ''' quote, and those at the end, are doubled, and the quote itself is escaped; other backslashes
    ''' stay as they are. Example: a\"b becomes "a\\\"b", and C:\dir\ becomes "C:\dir\\".
    ''' </summary>
    Private Shared Function ArgumentoProcesso(ByVal varValor As String) As String
        If IsNothing(varValor) Then varValor = ""
        Dim vSb As New System.Text.StringBuilder
        Dim vBarras As Integer = 0
        vSb.Append(""""c)
        For Each c As Char In varValor
            If c = "\"c Then
                vBarras += 1
            ElseIf c = """"c Then
                vSb.Append("\"c, vBarras * 2 + 1)
                vSb.Append(c)
                vBarras = 0
            Else
                vSb.Append("\"c, vBarras)
                vSb.Append(c)
                vBarras = 0
            End If
        Next
        vSb.Append("\"c, vBarras * 2)
        vSb.Append(""""c)
        Return vSb.ToString()
    End Function

End Class
