' Shell until [Sales].
Public Class fConsultaOperacoes
    Inherits Form
End Class
