Public Class cFormat

    ''' <summary>
    ''' A number as money, "1.234,56" in the shop's pt-BR culture, with varDecimais places (2 when
    ''' negative). A value that is not a number gives varPadrao.
    ''' </summary>
    Public Shared Function Moeda(ByVal varValor As Object, ByVal varPadrao As String, ByVal varDecimais As Integer) As String
        Dim vTexto As String = If(IsNothing(varValor), "", varValor.ToString.Trim)
        If Not IsNumeric(vTexto) Then Return varPadrao
        If varDecimais < 0 Then varDecimais = 2
        Return Format(CDbl(vTexto), "#,##0" & If(varDecimais > 0, "." & New String("0"c, varDecimais), ""))
    End Function

    ''' <summary>
    ''' A date as dd/MM/yyyy. Eight or six digits are read as ddMMyyyy or ddMMyy. Anything that is
    ''' not a date gives "".
    ''' </summary>
    Public Shared Function Data(ByVal varData As Object) As String
        Dim vTexto As String = If(IsNothing(varData), "", varData.ToString.Trim)
        If Somente_Numero(vTexto, "") = vTexto Then
            If vTexto.Length = 8 Then vTexto = vTexto.Substring(0, 2) & "/" & vTexto.Substring(2, 2) & "/" & vTexto.Substring(4)
            If vTexto.Length = 6 Then vTexto = vTexto.Substring(0, 2) & "/" & vTexto.Substring(2, 2) & "/" & vTexto.Substring(4)
        End If
        If Not IsDate(vTexto) Then Return ""
        Return Format(CDate(vTexto), "dd/MM/yyyy")
    End Function

    ''' <summary>
    ''' A date as MySQL's yyyy-MM-dd, or "" when it is not a date.
    ''' </summary>
    Public Shared Function DataMySQL(ByVal varData As Object) As String
        Dim vData As String = Data(varData)
        If vData = "" Then Return ""
        Return Format(CDate(vData), "yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' A numeric code padded with zeros to three places; other text is returned as it is.
    ''' </summary>
    Public Shared Function Digito3(ByVal varCodigo As String) As String
        Return Digitos(varCodigo, 3)
    End Function

    Public Shared Function Digito6(ByVal varCodigo As String) As String
        Return Digitos(varCodigo, 6)
    End Function

    Private Shared Function Digitos(ByVal varCodigo As String, ByVal varTamanho As Integer) As String
        If IsNothing(varCodigo) Then Return ""
        varCodigo = varCodigo.Trim
        If varCodigo = "" Or Somente_Numero(varCodigo, "") <> varCodigo Then Return varCodigo
        Return varCodigo.PadLeft(varTamanho, "0"c)
    End Function

    Public Shared Function Left(ByVal varTexto As String, ByVal varTamanho As Integer) As String
        Return Strings.Left(If(varTexto, ""), varTamanho)
    End Function

    ''' <summary>
    ''' Keeps only the digits of varTexto and the characters listed in varAceitos.
    ''' </summary>
    Public Shared Function Somente_Numero(ByVal varTexto As String, ByVal varAceitos As String) As String
        Dim vSb As New System.Text.StringBuilder
        For Each c As Char In If(varTexto, "")
            If Char.IsDigit(c) Or If(varAceitos, "").Contains(c) Then vSb.Append(c)
        Next
        Return vSb.ToString
    End Function

    ''' <summary>
    ''' True for a CPF (11 digits) or CNPJ (14 digits) whose two check digits are right; masks are
    ''' ignored and numbers of one repeated digit are refused.
    ''' </summary>
    Public Shared Function Confere_CPF_CNPJ(ByVal varNumero As String) As Boolean
        Dim vNum As String = Somente_Numero(varNumero, "")
        If vNum.Length <> 11 And vNum.Length <> 14 Then Return False
        If vNum.Replace(vNum(0), "") = "" Then Return False
        Dim vBase As String = vNum.Substring(0, vNum.Length - 2)
        vBase &= DigitoVerificador(vBase)
        vBase &= DigitoVerificador(vBase)
        Return vBase = vNum
    End Function

    ''' <summary>
    ''' Modulo-11 check digit: CPF weights run 2 to 11 from the right, CNPJ weights 2 to 9 and
    ''' restart.
    ''' </summary>
    Private Shared Function DigitoVerificador(ByVal varBase As String) As Integer
        Dim vSoma As Integer = 0
        Dim vPeso As Integer = 2
        Dim vCNPJ As Boolean = varBase.Length >= 12
        For i As Integer = varBase.Length - 1 To 0 Step -1
            vSoma += Val(varBase(i)) * vPeso
            vPeso += 1
            If vCNPJ And vPeso > 9 Then vPeso = 2
        Next
        Dim vResto As Integer = vSoma Mod 11
        Return If(vResto < 2, 0, 11 - vResto)
    End Function

    ''' <summary>
    ''' A CPF as 000.000.000-00 and a CNPJ as 00.000.000/0000-00; with varSomenteNumeros only the
    ''' digits. Other lengths come back as digits.
    ''' </summary>
    Public Shared Function Format_CPFCNPJ(ByVal varNumero As String, ByVal varSomenteNumeros As Boolean) As String
        Dim vNum As String = Somente_Numero(varNumero, "")
        If varSomenteNumeros Then Return vNum
        If vNum.Length = 11 Then Return Format(CLng(vNum), "000\.000\.000\-00")
        If vNum.Length = 14 Then Return Format(CLng(vNum), "00\.000\.000\/0000\-00")
        Return vNum
    End Function

    ''' <summary>
    ''' The text without accents and without any character outside plain ASCII letters, digits and
    ''' underscore.
    ''' </summary>
    Public Shared Function ASCII_Puro(ByVal varTexto As String) As String
        Dim vSb As New System.Text.StringBuilder
        For Each c As Char In If(varTexto, "").Normalize(System.Text.NormalizationForm.FormD)
            If (c >= "a"c And c <= "z"c) Or (c >= "A"c And c <= "Z"c) Or Char.IsDigit(c) Or c = "_"c Then vSb.Append(c)
        Next
        Return vSb.ToString
    End Function

End Class
