''' <summary>
''' What cBancoDados.FindRow found: an existing row, a new empty row, or an error.
''' </summary>
Public Enum vRowRet
    Erro = -1
    Novo = 0
    Existe = 1
End Enum
