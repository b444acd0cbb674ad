''' <summary>
''' Parses a nested response with cJSon: a value pulled out as text can be fed back in to read one
''' level deeper, and a list is wrapped so vJArray exposes its items.
''' </summary>
<Collection("Corcel")>
Public Class cJSonTeste

    <Fact>
    Public Sub GetJSonValue_LeValoresAninhadosEListas()
        Dim vTexto As String = "{""responseCode"":200,""fields"":{""KeyID"":""cus_1"",""Contas"":[{""id"":""a"",""dueDate"":""2026-01-10""},{""id"":""b""}]}}"
        Dim vCampos As String = cJSon.GetJSonValue(vTexto, "fields")
        Assert.Equal("cus_1", cJSon.GetJSonValue(vCampos, "KeyID"))
        Dim vContas As New cJSon(cJSon.GetJSonValue(vCampos, "Contas"))
        Assert.Equal(2, vContas.vJArray.Count)
        Dim vPrimeira As New cJSon(vContas.vJArray(0))
        Assert.Equal("2026-01-10", vPrimeira.GetJSonValue("dueDate"))
        ' A missing key or Nothing input yields an empty string.
        Assert.Equal("", vPrimeira.GetJSonValue("falta"))
        Assert.Equal("", cJSon.GetJSonValue(Nothing, "fields"))
    End Sub

End Class
