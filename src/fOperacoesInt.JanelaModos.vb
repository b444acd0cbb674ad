' Lets the user pick an operation mode (Condicional, Venda, Orçamento or Pré-Venda) for a product
' grid, and lets the window be dragged by its title. Load places the form relative to fPrincipal,
' picks the web or local data connection from varServidorWebBool, and saves each grid column's
' ReadOnly flag into varColunasRead. Habilita_Controles later restores those flags, so Load must
' run before any screen reset. Activated opens the connection on every activation and runs
' Active_Load only once, guarded by vLoad. Each mode handler may clear a saved operation first,
' then sets the mode label, its colour and the Gravar/Imprimir buttons.
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data

Partial Public Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no button held, the cursor offset inside the label is stored in X/Y. While a button is
    ''' held, the form moves by how far the cursor has drifted from that offset: stored X=10 and
    ''' e.X=25 gives Left += 15.
    ''' </summary>
    Private Sub lblTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles lblTitulo.MouseMove
        If e.Button() = Windows.Forms.MouseButtons.None Then

            Me.X = e.X
            Me.Y = e.Y
        Else
            Me.Left = Me.Left + (e.X - Me.X)
            Me.Top = Me.Top + (e.Y - Me.Y)
        End If
    End Sub

    ''' <summary>
    ''' Works like the label drag, but keeps its own offset in mXJan/mYJan.
    ''' </summary>
    Private Sub pnlTitulo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTitulo.MouseMove
        If e.Button() = Windows.Forms.MouseButtons.None Then
            mXJan = e.X
            mYJan = e.Y
        Else
            Me.Left = Me.Left + (e.X - mXJan)
            Me.Top = Me.Top + (e.Y - mYJan)
        End If
    End Sub

    Private Sub btnMenuH_Click(sender As Object, e As EventArgs) Handles btnMenuH.Click

        If pnlMenuL.Visible Then
            pnlMenuL.Visible = False
        Else
            pnlMenuL.Visible = True
        End If

        ' The logo width is recalculated on every toggle whether the menu opens or closes; a body
        ' 1300 wide gives a logo 400 wide.
        pnlLogo.Width = pnlBody.Width - 900
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub
    Private Sub btnMFechar_Click(sender As Object, e As EventArgs) Handles btnMFechar.Click
        pnlMenuL.Visible = False
    End Sub

    Private Sub fMe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form sits below fPrincipal's title panel, moved down by a third of the free body
        ' height: a body 600 high and a form 300 high give an offset of 100.
        Me.Top = fPrincipal.Top + fPrincipal.pnlTitulo.Height + ((fPrincipal.pnlBody.Height - Me.Height) / 3)
        Me.Left = fPrincipal.Left + fPrincipal.pnlMenuLFixo.Width + 20

        ' If the right edge would pass fPrincipal's right edge, the form is pulled back so it ends
        ' 4 pixels inside it.
        If Me.Left + Me.Width > fPrincipal.Left + fPrincipal.Width Then Me.Left = fPrincipal.Left + fPrincipal.Width - Me.Width - 4

        If varServidorWebBool Then
            vlADOCom = vgADOComWeb
        Else
            vlADOCom = vgADOComLoc
        End If
        Dim lCont As Integer
        ' varColunasRead is indexed by column position, so it needs at least as many slots as the
        ' grid has columns.
        For lCont = 0 To grdProdutos.Columns.Count - 1
            varColunasRead(lCont) = grdProdutos.Columns(lCont).ReadOnly
        Next

    End Sub

    Private Sub fMe_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The connection is checked on every activation. On failure the form closes before
        ' Active_Load runs.
        If Not vlADOCom.OpenBD("") Then
            MsgBox("Problemas ao conectar servidor de dados.", MsgBoxStyle.Information, "Aviso")
            Me.Close()
            Exit Sub
        End If

        ' vLoad is set at the end of Active_Load, so later activations skip the setup.
        If Not vLoad Then Active_Load()
    End Sub

    Private Sub fMe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then

            ' Enter acts like Tab except in these three fields. e.Handled is set only when focus
            ' actually moved.
            If Me.ActiveControl.Name = "txtCPF" Then Exit Sub
            If Me.ActiveControl.Name = "txtObservacao" Then Exit Sub
            If Me.ActiveControl.Name = "txtLimiteCredito" Then Exit Sub
            SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True
        End If

        If e.KeyChar = ChrW(Keys.Escape) Then

        End If
        ' A period key removes the grid item whichever control has focus.
        If e.KeyChar = "." Then
            Excluir_ItemGrdProdutos()
        End If
    End Sub

    Private Sub fMe_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
            If Me.ActiveControl.Name = "txtObservacao" Then Exit Sub
            If Me.ActiveControl.Name = "grdContatos" Then Exit Sub
            ' Up arrow sends Shift+Tab to move focus back, except in the observation field and
            ' grdContatos.
            My.Computer.Keyboard.SendKeys("+{TAB}")
            e.Handled = True
        End If

        If e.KeyCode = Keys.F1 Then

        End If
        If e.KeyCode = Keys.Delete Then
            ' Delete removes an item only while grdContatos has focus.
            If Me.ActiveControl.Name = "grdContatos" Then Excluir_ItemGrdProdutos()
        End If
    End Sub

    Private Sub Active_Load()

        ' Each mode button's state comes from a configuration value converted with CBool.
        btnAOrcamento.Enabled = CBool(Config_VeltaTia2("Operacao.Orcamento", "0", True, False))
        btnAPreVenda.Enabled = CBool(Config_VeltaTia2("Operacao.PreVenda", "0", True, False))
        btnACondicional.Visible = CBool(Config_VeltaTia2("Operacao.Condicional", "0", True, False))
        btnAVender.Enabled = CBool(Config_VeltaTia2("Operacao.Venda", "1", True, False))

        Permissoes_Get()

        btnImprimir.Enabled = False
        ' Pré-Venda is preselected when enabled, otherwise Venda. Only the button check mark is
        ' set for Pré-Venda, not its label or Gravar state.
        If btnAPreVenda.Enabled Then
            btnAPreVenda.PN_Checked = True
            btnImprimir.Enabled = CBool(Config_VeltaTia2("PreVenda.Impressao", True, False, False))
        ElseIf btnAVender.Enabled Then
            Vender_Click()
        End If

        Verifica_Vendedores()

        ' The screen is cleared after the mode is chosen. Limpa_Tela keeps Gravar disabled only
        ' for Orçamento.
        Limpa_Tela()
        vLoad = True

        ' Access is checked after setup, so a denied user closes the form with vLoad already True.
        If Not cUsuario.Usuario_Acesso(vgEmpresaDados.CNPJ, lblTitulo.Text, "AcessarOpInternas", vgUsuario, vlADOCom) Then
            mPNAlert.ShowAlert("Usuário sem acesso.", mPNAlert.PNAlertType.Warning, "")
            Me.Close()
        End If

        If varModoCheckOut Then MaximizeCheckOut()

        lblCaixa.Text = "Caixa - " & vCaixa

    End Sub
    Private Sub Limpa_Tela()

        mForms.cForms.Clear(Me)
        mForms.cCombobox.SetIndex(cboTele, "Sem Cobrança", -1)
        LblGravado.Visible = False
        LblCreditoSuspenso.Visible = False
        LblNFGaucha.Visible = False
        Habilita_Controles()
        lblTotalLiquido.Text = "0,00"

        ' Orçamento keeps Gravar disabled, matching btnOrcamentoClick.
        If LblOperacao.Text <> "Orçamento" Then btnGravar.Enabled = True

        grdProdutos.Select()

        pnlPagamento.Visible = False

    End Sub

    Private Sub Habilita_Controles()
        txtCodigoCliente.Enabled = True
        txtCPF.Enabled = True
        btnFindCliente.Enabled = True
        Dim lCont As Integer
        grdProdutos.ReadOnly = False
        ' The saved flags are restored first, then the quantity column is forced editable and the
        ' return columns are hidden.
        For lCont = 0 To grdProdutos.Columns.Count - 1
            grdProdutos.Columns(lCont).ReadOnly = varColunasRead(lCont)
        Next
        grdProdutos.Columns("colbQuantidade").ReadOnly = False
        grdProdutos.Columns("colbRetorno").Visible = False
        grdProdutos.Columns("colDigRetorno").Visible = False

        btnFaturar.Visible = False
        btnEstorno.Visible = False
        btnFindProdutos.Enabled = True
        btnExcluirProduto.Enabled = False

    End Sub

    Private Sub Permissoes_Get()
        cPermissoes.DescontoSuperior = cUsuario.Usuario_Acesso(vgEmpresaDados.CNPJ, lblTitulo.Text, "DescontoSuperior", vgUsuario, vlADOCom)
        cPermissoes.ImpressaoNFCe = cUsuario.Usuario_Acesso(vgEmpresaDados.CNPJ, lblTitulo.Text, "NFCe-Impressao", vgUsuario, vlADOCom)
    End Sub

    Private Sub btnACondicional_Click(sender As Object, e As EventArgs) Handles btnACondicional.Click
        ' Condicional clears only when a saved operation of another mode is showing. Orçamento and
        ' Pré-Venda clear whenever anything saved is shown.
        If LblGravado.Visible And LblOperacao.Text <> "Condicional" Then Limpa_Tela()
        LblOperacao.Text = "Condicional"
        LblOperacao.ForeColor = Color.DarkGoldenrod
        btnGravar.Text = "Condicional"
        btnImprimir.Enabled = True
        btnImprimir.Text = "Imprimir"
        txtObservacao.Text = ""
    End Sub

    Private Sub btnAVender_Click(sender As Object, e As EventArgs) Handles btnAVender.Click
        Vender_Click()
    End Sub
    Public Sub Vender_Click()
        If LblGravado.Visible And LblOperacao.Text <> "Venda" Then Limpa_Tela()

        btnAVender.PN_Checked = True

        LblOperacao.Text = "Venda"
        LblOperacao.ForeColor = Color.IndianRed
        btnGravar.Text = "Venda"
        ' Gravar stays disabled while the saved label is visible, so a saved sale can't be saved
        ' again.
        btnGravar.Enabled = Not LblGravado.Visible
        ' Imprimir needs both the NFCe configuration and the user's NFCe-Impressao access. The
        ' access is queried again rather than read from cPermissoes.ImpressaoNFCe.
        If CBool(Config_VeltaTia2("Operacao.NFCe", "1", False, False)) Then
            btnImprimir.Enabled = cUsuario.Usuario_Acesso(vgEmpresaDados.CNPJ, lblTitulo.Text, "NFCe-Impressao", vgUsuario, vlADOCom)
        Else
            btnImprimir.Enabled = False

        End If

        ' For MEI the button text and tooltip stay as the previous mode left them.
        If (vgEmpresaDados.RegimeApuracao <> "MEI") Then
            btnImprimir.Text = "NFC-e"
            tTip.SetToolTip(btnImprimir, "{F6}")
        End If
    End Sub

    Private Sub btnAOrcamento_Click(sender As Object, e As EventArgs) Handles btnAOrcamento.Click
        Call btnOrcamentoClick()
    End Sub

    Private Sub btnOrcamentoClick()
        If LblGravado.Visible Then Limpa_Tela()
        LblOperacao.Text = "Orçamento"
        LblOperacao.ForeColor = Color.SteelBlue
        btnGravar.Text = "Orçamento"
        btnGravar.Enabled = False
        btnImprimir.Text = "Imprimir"

        btnImprimir.Enabled = True
        tTip.SetToolTip(btnImprimir, "{F8}")
        ' The observation text comes from configuration, with a validity note as the default.
        txtObservacao.Text = mBDRaldevel.Config_VeltaTia2("Orcamento.Observacao", "Validade: 15 dias", False, False)

    End Sub

    Private Sub btnAPreVenda_Click(sender As Object, e As EventArgs) Handles btnAPreVenda.Click
        If LblGravado.Visible Then Limpa_Tela()
        LblOperacao.Text = "Pré-Venda"
        LblOperacao.ForeColor = Color.SeaGreen
        btnGravar.Text = "Pré-Venda"
        btnGravar.Enabled = True
        btnImprimir.Text = "Imprimir"
        btnImprimir.Enabled = CBool(Config_VeltaTia2("PreVenda.Impressao", True, False, False))
        ' Pré-Venda has no shortcut hint, so the tooltip is removed.
        tTip.SetToolTip(btnImprimir, Nothing)
        txtObservacao.Text = ""
    End Sub

    Private Sub btnAConsOpInterna_Click(sender As Object, e As EventArgs) Handles btnAConsOpInterna.Click
        mForms.cForms.openChildForm(fConsultaOperacoes)
    End Sub

End Class
