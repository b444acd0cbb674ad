Imports Newtonsoft.Json.Linq

<Collection("Corcel")>
Public Class DadosTeste

    ''' <summary>
    ''' Reads a table's comment, which the sync sets to the model's version (the tests compare it
    ''' with _tabelas.Versao). The table name is pasted into the SQL, and Rows(0) throws when the
    ''' table does not exist.
    ''' </summary>
    Private Shared Function Comentario(ByVal varBD As cBancoDados, ByVal varTabela As String) As String
        Return varBD.FillTable("Show table status where name = '" & varTabela & "'").Rows(0)("Comment").ToString
    End Function

    <Fact>
    Public Sub Sincronia_PrimeiraCriaAsTabelasECopiaAsLinhas()
        ' BancoNovo creates veltatia_sync1 and runs the sync into it. Leaving Using drops that
        ' database and gives vgADOComLoc back to the shared test database.
        Using vBanco As New BancoNovo("veltatia_sync1")
            ' Every table that the model lists in _tabelas must exist in the new database with
            ' comment "1", the version the model starts at.
            For Each vTabela As DataRow In SQL_Tabela(vBanco.BD, "Select TabelaNome from gdmodelo2._tabelas").Rows
                Assert.Equal("1", Comentario(vBanco.BD, vTabela(0)))
            Next
            ' Rows come along with the tables: tipoopi gets the model's 4 rows, and empresas gets
            ' company 000001 with its CNPJ.
            Assert.Equal(4, vBanco.BD.FillTable("tipoopi", "Id <> ''").Rows.Count)
            Assert.Equal("11222333000181", vBanco.BD.FillTable("empresas", "Codigo = '000001'").Rows(0)("CNPJ"))
        End Using
    End Sub

    <Fact>
    Public Sub Sincronia_VersaoNovaAcrescentaColunaEUpdateRecriaATabela()
        Using vBanco As New BancoNovo("veltatia_sync2")
            Try
                ' These rows are not in the model; they show which table keeps its own rows
                ' through the next sync.
                vBanco.BD.Comando_SQL("Insert into tipoopi (Codigo) values ('XXX')")
                vBanco.BD.Comando_SQL("Insert into clientes (Codigo, Nome) values ('000009', 'Mantido')")
                ' The model gains a column and a two-column index on clientes, and both tables
                ' move to version 2 so the next sync acts on them.
                BancoNovo.Modelo("ALTER TABLE clientes ADD Email VARCHAR(100) NOT NULL DEFAULT '' AFTER Nome, ADD INDEX idx_nome_cpf (Nome, CPF); " &
                                 "UPDATE _tabelas SET Versao = '2' WHERE TabelaNome in ('clientes', 'tipoopi')")
                ' This sync runs against vBanco.BD because BancoNovo left it in vgADOComLoc.
                Verifica_AtualizaoTabelas(New Label)

                Assert.Equal("2", Comentario(vBanco.BD, "clientes"))
                Assert.Equal(1, vBanco.BD.FillTable("SHOW Fields from clientes where field = 'Email'").Rows.Count)
                ' SHOW INDEX returns one row per indexed column, so idx_nome_cpf over Nome and CPF
                ' gives 2.
                Assert.Equal(2, vBanco.BD.FillTable("SHOW index from clientes where key_name = 'idx_nome_cpf'").Rows.Count)
                ' clientes is altered in place: the new column arrives and the row added before
                ' the sync is still there.
                Assert.Equal(1, vBanco.BD.FillTable("clientes", "Nome = 'Mantido'").Rows.Count)
                Assert.Equal("2", Comentario(vBanco.BD, "tipoopi"))
                ' tipoopi instead loses the added XXX row and holds the model's 4 rows again, so
                ' it was rebuilt from the model.
                Assert.Equal(0, vBanco.BD.FillTable("tipoopi", "Codigo = 'XXX'").Rows.Count)
                Assert.Equal(4, vBanco.BD.FillTable("tipoopi", "Id <> ''").Rows.Count)
            Finally
                BancoNovo.Modelo("ALTER TABLE clientes DROP Email, DROP INDEX idx_nome_cpf; UPDATE _tabelas SET Versao = '1' WHERE TabelaNome in ('clientes', 'tipoopi')")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Autoexec_RodaSoOsComandosDestaLojaETerminal()
        ' Two test products, both active; only the first autoexec command should touch them.
        Ambiente.SQL("Insert into produtos (CodigoProduto, Descricao, Ativo) values ('AUTO1', 'A', '1'), ('AUTO2', 'B', '1')")
        ' _autoexec is emptied first so these two commands are the only ones. The first matches
        ' CNPJ 11222333000181 of company 000001, terminal 001 and sub-version Gold, all set up by
        ' Ambiente. The second carries another CNPJ. Quotes inside the SQL text are doubled.
        BancoNovo.Modelo("DELETE FROM _autoexec; INSERT INTO _autoexec (cnpj, Terminal, Executado, Sistema, comando, parametro) VALUES " &
                         "('11222333000181', '001', '0', 'Gold', 'sql', 'Update produtos set Ativo = ''0'' Where CodigoProduto like ''AUTO%'''), " &
                         "('99888777000100', '001', '0', 'Gold', 'sql', 'Delete from produtos')")
        Try
            Autoexec(New Label)
            Assert.Equal("0", Ambiente.Valor("Select Ativo from produtos Where CodigoProduto = 'AUTO2'"))
            ' A direct connection to gdmodelo2, because the execution marks are checked in the
            ' model database.
            Dim vModelo As New cBancoDados() With {.vConnectionString = "server=localhost;user id=DB_USER;password=DB_PASSWORD;database=gdmodelo2;pooling=false"}
            Dim vComandos As DataTable = vModelo.FillTable("Select cnpj, Executado, Aff from _autoexec Order by id")
            ' The matching command is marked executed, and Aff holds 2, the number of products its
            ' update changed; the other command stays at 0.
            Assert.Equal("1", vComandos.Rows(0)("Executado"))
            Assert.Equal("2", vComandos.Rows(0)("Aff").ToString)
            Assert.Equal("0", vComandos.Rows(1)("Executado"))
            ' Both AUTO products still exist, so the Delete for the other CNPJ never ran.
            Assert.Equal("2", Ambiente.Valor("Select count(*) from produtos Where CodigoProduto like 'AUTO%'"))
        Finally
            BancoNovo.Modelo("DELETE FROM _autoexec")
            Ambiente.SQL("Delete from produtos Where CodigoProduto like 'AUTO%'")
        End Try
    End Sub

    <Fact>
    Public Sub cAuth_EntraPeloPUKNoBancoDaEmpresaDoUsuario()
        ' A second shop database holding only the tables this test uses, copied in structure from
        ' the test database with LIKE, plus one config value of its own.
        BancoNovo.Modelo("DROP DATABASE IF EXISTS veltatia_loja2; CREATE DATABASE veltatia_loja2; " &
                         "CREATE TABLE veltatia_loja2.configpn LIKE veltatia_teste.configpn; " &
                         "CREATE TABLE veltatia_loja2.usuarios LIKE veltatia_teste.usuarios; CREATE TABLE veltatia_loja2.usuarios_acessos LIKE veltatia_teste.usuarios_acessos; " &
                         "INSERT INTO veltatia_loja2.configpn (Codigo, Valor) VALUES ('Loja.Nome', 'Loja 2')", True)
        ' User 050 is kept in the test database, with BDEmpresa pointing to veltatia_loja2 and
        ' EmpresaDestino giving the CNPJ its rights belong to.
        Ambiente.SQL("Insert into usuarios (Codigo, Nome, SenhaPUK, BDEmpresa, EmpresaDestino, Ativo) values ('050', 'Caixa Loja 2', '5050', 'veltatia_loja2', '99888777000100', '1')")
        Dim vId As String = Ambiente.Valor("Select Id from usuarios Where Codigo = '050'")
        ' The user row is copied with its Id so that the access row's UsuarioId matches it; the
        ' only right granted is Vendas/Desconto for that CNPJ. vId is pasted into the SQL
        ' unquoted.
        BancoNovo.Modelo("INSERT INTO veltatia_loja2.usuarios SELECT * FROM veltatia_teste.usuarios WHERE Codigo = '050'; " &
                         "INSERT INTO veltatia_loja2.usuarios_acessos (UsuarioId, Empresa, Tela, Funcao) VALUES (" & vId & ", '99888777000100', 'Vendas', 'Desconto')", True)
        Try
            Dim vAuth As New cAuth
            ' Given the PUK, cAuth finds the user and reads Loja.Nome from that user's shop
            ' database, not from veltatia_teste.
            Assert.Equal("Loja 2", vAuth.Config_VeltatiaGet("5050", "Loja.Nome", "padrão"))
            Assert.Equal("veltatia_loja2", vAuth.vgADOComAuth.vBancoDados)
            ' A value set through the PUK is read back from the same database, and a key with no
            ' row gives the default passed in.
            Assert.True(vAuth.Config_VeltatiaSet("5050", "Loja.Cor", "azul"))
            Assert.Equal("azul", vAuth.Config_VeltatiaGet("5050", "Loja.Cor", "padrão"))
            Assert.Equal("padrão", vAuth.Config_VeltatiaGet("5050", "Loja.Falta", "padrão"))

            ' Access is granted only for the exact screen and function stored, and an unknown PUK
            ' gets none.
            Assert.True(cAuthWeb.UsuarioAcessoBack("5050", "Vendas", "Desconto"))
            Assert.False(cAuthWeb.UsuarioAcessoBack("5050", "Vendas", "Estorno"))
            Assert.False(vAuth.Usuario_Acesso("0000", "Vendas", "Desconto"))
        Finally
            ' Cleanup runs even on failure. The Delete removes only the copy in veltatia_teste;
            ' the other copy goes with the dropped database.
            Ambiente.SQL("Delete from usuarios Where Codigo = '050'")
            BancoNovo.Modelo("DROP DATABASE IF EXISTS veltatia_loja2", True)
        End Try
    End Sub

    <Fact>
    Public Sub Config_VeltaTia2_ValorDoTerminalDaLojaOuPadrao()
        ' Two rows with one key: one with an empty Terminal holds the shop-wide value, and one
        ' with 001, Ambiente's terminal, holds this terminal's value.
        Ambiente.SQL("Insert into configpn (Codigo, Valor, Terminal) values ('Teste.Cfg', 'loja', ''), ('Teste.Cfg', 'terminal', '001')")
        Try
            ' With True the terminal's row wins and with False the shop-wide row; a key with no
            ' row gives the default "x".
            Assert.Equal("terminal", Config_VeltaTia2("Teste.Cfg", "x", True, False))
            Assert.Equal("loja", Config_VeltaTia2("Teste.Cfg", "x", False, False))
            Assert.Equal("x", Config_VeltaTia2("Teste.Falta", "x", True, False))
        Finally
            Ambiente.SQL("Delete from configpn Where Codigo = 'Teste.Cfg'")
        End Try
    End Sub

    <Fact>
    Public Sub cRespCtl_EnvelopeComCamposComTabelaESemNenhum()
        ' Fields added with AddJson come back under "fields" in the envelope.
        Dim vCampos As New cRespCtl("200", "OK")
        vCampos.AddJson("KeyID", "cus_1")
        Assert.Equal("cus_1", vCampos.Response()("fields")("KeyID").ToString)

        ' Rows added to vJArray come back under "table", and vText sets responseText.
        Dim vTabela As New cRespCtl("200")
        vTabela.vJArray.Add(New JObject From {{"id", 1}})
        Dim vResp As JObject = vTabela.Response(vText:="Lista")
        Assert.Equal("Lista", vResp("responseText").ToString)
        Assert.Equal(1, CType(vResp("table"), JArray).Count)

        ' The code passed to Response replaces the one given to the constructor and reads back as
        ' 404 through CInt. With nothing added, neither "fields" nor "table" appears.
        Dim vVazio As JObject = New cRespCtl("x", "Erro").Response("404")
        Assert.Equal(404, CInt(vVazio("responseCode")))
        Assert.False(vVazio.ContainsKey("fields") Or vVazio.ContainsKey("table"))
    End Sub

End Class
