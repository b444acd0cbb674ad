Module MUsuarios

    ''' <summary>
    ''' The user logged in on this terminal (set by fUsuarioLogon).
    ''' </summary>
    Public vgUsuario As cUsuario

End Module
