''' <summary>
''' Holds a copy of a cUsuario's Id, Email, Nome, SenhaPUK and Logado values. Built without an
''' argument, every field keeps its empty or False default.
''' </summary>
Public Class cUsuarioWeb

    Public Id As String = ""
    Public Email As String = ""
    Public Nome As String = ""
    Public SenhaPUK As String = ""
    Public Logado As Boolean = False

    Sub New(Optional varUsuario As cUsuario = Nothing)
        If Not IsNothing(varUsuario) Then
            Me.Id = varUsuario.Id
            Me.Email = varUsuario.Email
            Me.Nome = varUsuario.Nome
            Me.SenhaPUK = varUsuario.SenhaPUK
            Me.Logado = varUsuario.Logado
        End If

    End Sub

End Class
