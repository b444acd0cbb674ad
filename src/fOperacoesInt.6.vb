' Shell until [Sales].
Partial Public Class fOperacoesInt
    Dim X, Y, mXJan, mYJan As Integer

    Private Sub Calcula_SubTotalItem(ByVal varLinha As Integer)
    End Sub
    Private Sub Calcula_Total()
    End Sub
    Private Sub Excluir_ItemGrdProdutos()
    End Sub
    Private Sub PreencheVendedor_grdProdutos()
    End Sub
    Private Sub MaximizeCheckOut()
    End Sub
    Private Function Grava_Registro() As Boolean
        Return False
    End Function
End Class
