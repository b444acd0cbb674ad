''' <summary>
''' Tests the database wrapper against the test schema. FindRow with "+" yields a new row that
''' UpdateRow inserts, and SetCodigo then fills the code from the new row's id. FillTable takes
''' either a where clause or an order clause; Comando_SQL returns the affected-row count, or −999 on
''' error. OpenBD reads the database name and encrypted login from the ini section named in the
''' constructor.
''' </summary>
<Collection("Corcel")>
Public Class cBancoDadosTeste

    <Fact>
    Public Sub FindRow_NovaLinhaGravadaEDepoisEncontrada()
        Dim vBD As New cBancoDados()
        Dim vRow As DataRow = vBD.FindRow("clientes", "+")
        Assert.Equal(vRowRet.Novo, vBD.vRowNew)
        vRow("Nome") = "Cliente Banco"
        vRow("Ativo") = "1"
        Assert.True(vBD.UpdateRow())
        Dim vCodigo As String = vBD.SetCodigo("Codigo", "000000")
        ' The code is the row id padded to six digits; for example, id 42 gives "000042".
        Assert.Equal(vBD.GetRowID().ToString("000000"), vCodigo)

        vRow = vBD.FindRow("clientes", "Codigo = '" & vCodigo & "'")
        Assert.Equal(vRowRet.Existe, vBD.vRowNew)
        vRow("Nome") = "Cliente Banco Alterado"
        Assert.True(vBD.UpdateRow())
        Assert.Equal("Cliente Banco Alterado", Ambiente.Valor("Select Nome from clientes Where Codigo = @p0", vCodigo))
    End Sub

    <Fact>
    Public Sub FillTable_ComWhereEComOrdem()
        Ambiente.SQL("Insert into pagamentos (Id_Referencia, DescricaoPagamento) values ('OPC-900', 'B'), ('OPC-900', 'A'), ('OPC-901', 'C')")
        Dim vBD As New cBancoDados()
        Assert.Equal(2, vBD.FillTable("pagamentos", "Id_Referencia = 'OPC-900'").Rows.Count)
        Dim vOrdem As DataTable = vBD.FillTable("pagamentos", "order by DescricaoPagamento")
        Assert.Equal("A", vOrdem.Rows(0)("DescricaoPagamento"))
        Assert.Equal(1, vBD.FillTable("pagamentos", "Id_Referencia IN ('OPC-901')").Rows.Count)
        ' Two OPC-900 rows and one OPC-901 row match the pattern, so 3 rows are deleted.
        Assert.Equal(3, vBD.Comando_SQL("Delete from pagamentos Where Id_Referencia like 'OPC-90%'"))
        Assert.Equal(-999, vBD.Comando_SQL("Delete from tabela_que_nao_existe"))
        vBD.Dispose()
        ' Dispose is expected to leave the connection Closed.
        Assert.Equal(ConnectionState.Closed, vBD.State())
    End Sub

    <Fact>
    Public Sub OpenBD_LeServidorELoginCifradoDoIni()
        Dim vIni As String = App_Path() & "/LojaIni.ini"
        IO.File.Delete(vIni)
        cConfig_Ini.ConfigSet(vIni, "LojaIni", "BDCliente", "veltatia_teste")
        cConfig_Ini.ConfigSet(vIni, "LojaIni", "BDLogin", cFuncoes.Cripto("app_user"))
        cConfig_Ini.ConfigSet(vIni, "LojaIni", "BDSenha", cFuncoes.Cripto("errada"))
        cConfig_Ini.ConfigSet(vIni, "Outra", "BDSenha", "x")
        Assert.Equal("padrão", cConfig_Ini.ConfigGet(vIni, "LojaIni", "Falta", "padrão"))

        Dim vErrada As New cBancoDados("LojaIni")
        ' The encrypted wrong password makes OpenBD return False and leaves an error message.
        Assert.False(vErrada.OpenBD(""))
        Assert.NotEqual("", vErrada.vMessage)

        cConfig_Ini.ConfigSet(vIni, "LojaIni", "BDSenha", cFuncoes.Cripto("<db-password>"))
        ' Setting an existing key replaces it within its own section, so exactly two BDSenha lines
        ' remain: one in LojaIni and one in Outra.
        Assert.Equal(2, IO.File.ReadAllLines(vIni).Count(Function(l) l.StartsWith("BDSenha=")))
        Dim vCerta As New cBancoDados("LojaIni")
        Assert.Equal("veltatia_teste", vCerta.GetBancoDados())
        vCerta.vADOComLoc.Close()
    End Sub

End Class
