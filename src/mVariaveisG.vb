''' <summary>
''' Globals shared across modules: the program name and build used by the updater, the database
''' connections, the terminal number and the company data.
''' </summary>
Module mVariaveisG

    Public vgVersaoNome As String = ""
    Public vgVersaoBuild As String = ""
    Public vgSistemaSubVersao As String = ""

    Public vgADOComLoc As cBancoDados
    Public vgADOComLoc2 As cBancoDados
    Public vgADOComWeb As cBancoDados


    Public vgEmpresaCodigo As String = "000001"

    Public varServidorWebBool As Boolean

    Public vgNTerminal As String = ""

    Public vgEmpresaDados As NFeEmitente

End Module
