' Shell until [Cash forecast].
Partial Public Class fCaixaOrcamento
    Dim ck, cl, cm, cn As Integer

    Private Sub Active_Load()
    End Sub
End Class
