''' <summary>
''' The company that issues the documents (a row of empresas, see Empresa_Dados).
''' </summary>
Public Class NFeEmitente
    Public Codigo As String = ""
    Public Nome As String = ""
    Public _Apelido As String = ""
    Public CNPJ As String = ""
    Public UF As String = ""
    Public Municipio As String = ""
    Public CodigoMunicipio As String = ""
    Public CEP As String = ""
    Public CRT As String = ""
    Public RegimeApuracao As String = ""
End Class

''' <summary>
''' The buyer of a sale or document.
''' </summary>
Public Class NFeDestinatario
    Public CPF As String = ""
    Public Nome As String = ""
    Public Logradouro As String = ""
    Public Numero As String = ""
    Public CEP As String = ""
    Public Bairro As String = ""
    Public CodigoMunicipio As String = ""
    Public Municipio As String = ""
    Public UF As String = ""
    Public Telefone As String = ""
    Public ContribuinteICMS As Boolean = False
    Public InscricaoEstadual As String = ""
End Class
