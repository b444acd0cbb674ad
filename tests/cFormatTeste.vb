''' <summary>
''' Checks the cFormat helpers as xUnit facts in the "Corcel" collection, so they never run in
''' parallel with other tests in that collection.
''' </summary>
<Collection("Corcel")>
Public Class cFormatTeste

    <Fact>
    Public Sub Moeda_FormataEmReaisEDaOPadraoParaTexto()
        ' Comma is the decimal mark and period groups thousands, so "1234,5" becomes "1.234,50";
        ' non-numeric text returns the second argument.
        Assert.Equal("1.234,50", cFormat.Moeda("1234,5", "", -1))
        Assert.Equal("0,00", cFormat.Moeda("abc", "0,00", -1))
        Assert.Equal("", cFormat.Moeda(Nothing, "", -1))
    End Sub

    <Fact>
    Public Sub Data_AceitaDigitosERecusaOQueNaoEData()
        Assert.Equal("05/03/2026", cFormat.Data("05032026"))
        ' An impossible date such as 31 February gives an empty string rather than rolling over.
        Assert.Equal("", cFormat.Data("31/02/2026"))
        Assert.Equal("2026-03-05", cFormat.DataMySQL("05/03/2026"))
    End Sub

    <Fact>
    Public Sub ConfereCPFCNPJ_DigitosVerificadores()
        Assert.True(cFormat.Confere_CPF_CNPJ("529.982.247-25"))
        ' Changing only the last check digit must make an otherwise valid number fail.
        Assert.False(cFormat.Confere_CPF_CNPJ("529.982.247-24"))
        Assert.True(cFormat.Confere_CPF_CNPJ("11222333000181"))
        Assert.False(cFormat.Confere_CPF_CNPJ("11222333000182"))
        ' Repeated digits are refused even though they satisfy the check-digit formula.
        Assert.False(cFormat.Confere_CPF_CNPJ("111.111.111-11"))
        Assert.Equal("11.222.333/0001-81", cFormat.Format_CPFCNPJ("11222333000181", False))
    End Sub

    <Fact>
    Public Sub Digito_PreencheSoCodigosNumericos()
        ' Numeric codes are left-padded with zeros to three places; non-numeric or empty text
        ' passes through unchanged.
        Assert.Equal("007", cFormat.Digito3("7"))
        Assert.Equal("Maria", cFormat.Digito3("Maria"))
        Assert.Equal("", cFormat.Digito3(""))
        Assert.Equal("7891234567895", cFormat.Digito6("7891234567895"))
    End Sub

End Class
