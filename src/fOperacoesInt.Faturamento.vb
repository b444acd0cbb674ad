' Turns a saved operation into a sale on this form. It saves first, and only on success does it
' switch the form to sale mode. It moves the current operation id into the conditional label and
' allows NFC-e printing when configuration and user access permit. It then cuts the product grid
' down to items still pending return.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Management
Imports MySql.Data.MySqlClient

Partial Public Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared flags, both starting False, common to every form instance.
    ''' </summary>
    Private Class cPermissoes
        Public Shared DescontoSuperior As Boolean = False
        Public Shared ImpressaoNFCe As Boolean = False
    End Class


    Private Sub btnFaturar_Click(sender As Object, e As EventArgs) Handles btnFaturar.Click

        ' Cleared before saving and set True again at the end, even when the save fails.
        varComprovanteRetirada = False


        If Grava_Registro() Then
            varComprovanteRetirada = True
            lblIDCondicional.Text = lblIdOp.Text
            lblIdOp.Text = ""


            btnAVender.PN_Checked = True
            LblOperacao.Text = "Venda"
            LblOperacao.ForeColor = Color.IndianRed
            btnGravar.Text = "Venda"
            LblGravado.Visible = False
            btnGravar.Enabled = True
            lblOpOrig.Text = ""

            If Config_VeltaTia2("Operacao.NFCe", "1", False, False) Then
                btnImprimir.Enabled = cUsuario.Usuario_Acesso(vgEmpresaDados.CNPJ, lblTitulo.Text, "NFCe-Impressao", vgUsuario, vlADOCom)
            Else
                btnImprimir.Enabled = False
            End If


            btnImprimir.Text = "NFC-e"
            Me.tTip.SetToolTip(Me.btnImprimir, "{F6}")

            Habilita_Controles()

' Removing a row shifts the later indexes, so after each removal the scan restarts from row 0.
Loop_Linhas:

            Dim vlLinha As Integer

            For vlLinha = 0 To grdProdutos.Rows.Count - 1
                If IsNumeric(grdProdutos.Rows(vlLinha).Cells("colbRetorno").FormattedValue) Then

                    ' Multiplying by 1 coerces the formatted text to a number; a return of 0 or
                    ' less means everything was sold.
                    If grdProdutos.Rows(vlLinha).Cells("colbRetorno").FormattedValue * 1 <= 0 Then
                        grdProdutos.Rows.Remove(grdProdutos.Rows(vlLinha))
                        'Não há mais para retornar, vendido tudo!
                        GoTo Loop_Linhas
                    Else
                        ' The quantity becomes the amount still to return, for example 2 when 3 of
                        ' 5 were sold.
                        grdProdutos.Rows(vlLinha).Cells("colbQuantidade").Value = grdProdutos.Rows(vlLinha).Cells("colbRetorno").FormattedValue
                        Calcula_SubTotalItem(vlLinha)
                    End If
                End If
            Next vlLinha
            cGridview.PaintReadOnly(grdProdutos, Color.Black)
            Calcula_Total()

        End If
        varComprovanteRetirada = True
    End Sub


    Private Sub txtCodigoCliente_Load(sender As Object, e As EventArgs) Handles txtCodigoCliente.Load

    End Sub

    Private Sub grdProdutos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdProdutos.CellContentClick

    End Sub

End Class
