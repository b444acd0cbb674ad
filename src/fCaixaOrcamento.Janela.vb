' Handles dragging, menu toggling and startup for this form. Load positions it against fPrincipal
' and chooses the web or local connection; each activation reopens that connection, closes the
' form if it fails, and while vLoad is False runs Active_Load and checks screen access.
Imports Newtonsoft.Json

Imports MySql.Data.MySqlClient
Imports BarcodeLib

Partial Public Class fCaixaOrcamento
    Inherits System.Windows.Forms.Form

    Private Sub lblTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles lblTitulo.MouseMove
        ' With no button held, remember the grab point; while dragging, shift the form by the
        ' cursor's offset from it, e.g. grabbed at X=10, now 15 → Left += 5.
        If e.Button = MouseButtons.None Then
            mouseX = e.X
            mouseY = e.Y
        Else
            Left += e.X - mouseX
            Top += e.Y - mouseY
        End If
    End Sub

    Private Sub pnlTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTitulo.MouseMove
        If e.Button = MouseButtons.None Then
            mouseXPainel = e.X
            mouseYPainel = e.Y
        Else
            Left += e.X - mouseXPainel
            Top += e.Y - mouseYPainel
        End If
    End Sub

    Private Sub btnMenuH_Click(sender As Object, e As EventArgs) Handles btnMenuH.Click
        pnlMenuL.Visible = Not pnlMenuL.Visible
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Close()
    End Sub

    Private Sub btnMFechar_Click(sender As Object, e As EventArgs) Handles btnMFechar.Click
        pnlMenuL.Visible = False
    End Sub

    Private Sub fMe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A third of the body's spare height below the title bar: body 600, form 300 → 100.
        Top = fPrincipal.Top + fPrincipal.pnlTitulo.Height + (fPrincipal.pnlBody.Height - Height) / 3
        Left = fPrincipal.Left + fPrincipal.pnlMenuLFixo.Width + 20
        ' Keeps the right edge inside fPrincipal's width with a 4-pixel margin.
        If Left + Width > fPrincipal.Width Then
            Left = fPrincipal.Width - Width - 4
        End If

        If mVariaveisG.varServidorWebBool = True Then
            vlADOCom = mVariaveisG.vgADOComWeb
        Else
            vlADOCom = mVariaveisG.vgADOComLoc
        End If

    End Sub

    Private Sub fMe_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If vlADOCom.OpenBD("") = False Then
            MsgBox("Problemas ao conectar servidor de dados.", vbOKOnly Or vbInformation, "Aviso")
            Me.Close()
            Exit Sub
        End If

        If vLoad = False Then
            Active_Load()
            ' Failing the access check closes the form after the warning.
            If cUsuario.Usuario_Acesso(mVariaveisG.vgEmpresaDados.CNPJ, lblTitulo.Text, "DemonstCaixa.AcessarTela", MUsuarios.vgUsuario, vlADOCom) = False Then
                mPNAlert.ShowAlert("Usuário sem acesso.", mPNAlert.PNAlertType.Warning, "")
                Me.Close()
            End If
        End If

    End Sub

End Class
