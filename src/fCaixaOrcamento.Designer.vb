Partial Class fCaixaOrcamento
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.   
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fCaixaOrcamento))
        Me.pnlMenuL = New System.Windows.Forms.Panel()
        Me.btnAVendas = New FontAwesome.Sharp.IconButton()
        Me.btnAReceber = New FontAwesome.Sharp.IconButton()
        Me.btnTitMenuH = New FontAwesome.Sharp.IconButton()
        Me.btnAOutros = New Corcel.PN_BtnFA()
        Me.btnADemonstrativo = New Corcel.PN_BtnFA()
        Me.btnAConsulta = New Corcel.PN_BtnFA()
        Me.btnMFechar = New Corcel.PN_BtnFA()
        Me.btnTitMenuL = New FontAwesome.Sharp.IconButton()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.picIcon = New FontAwesome.Sharp.IconButton()
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.btnMenuH = New Corcel.PN_BtnFA()
        Me.btnFlutuar = New Corcel.PN_BtnFA()
        Me.btnMin = New Corcel.PN_BtnFA()
        Me.btnMax = New Corcel.PN_BtnFA()
        Me.btnFechar = New Corcel.PN_BtnFA()
        Me.pnlBorda = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.tabAbas = New Corcel.PN_Tab()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtPrevistoFim = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboNivel = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtPrevistoIni = New System.Windows.Forms.DateTimePicker()
        Me.tabDem = New Corcel.PN_Tab()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grdPrevisto = New System.Windows.Forms.DataGridView()
        Me.colCId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCTipoES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCDescricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCPrevisto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCRealizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCComprometido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblTotReceitas = New System.Windows.Forms.Label()
        Me.lblTotDespesas = New System.Windows.Forms.Label()
        Me.btnImprimir = New Corcel.PN_BtnFA()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDocumento = New Corcel.PN_Text()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtParticipante = New Corcel.PN_Text()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtComplemento = New Corcel.PN_Text()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtValorFim = New Corcel.PN_Text()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtValorIni = New Corcel.PN_Text()
        Me.btnFindCC = New Corcel.PN_BtnFA()
        Me.lblCentroCusto = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCentroCusto = New Corcel.PN_Text()
        Me.btnFindPC = New Corcel.PN_BtnFA()
        Me.lblPlanoContas = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCodigoPC = New Corcel.PN_Text()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnFiltro = New Corcel.PN_BtnFA()
        Me.btnAtualizar = New Corcel.PN_BtnFA()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dtEditFim = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dtEditIni = New System.Windows.Forms.DateTimePicker()
        Me.btnPrevisao = New Corcel.PN_BtnFA()
        Me.cboAno = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.grdPrevisao = New System.Windows.Forms.DataGridView()
        Me.colPId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPTipoES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPPlanoContas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPJaneiro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblGravando = New System.Windows.Forms.Label()
        Me.btnAtPrevisao = New Corcel.PN_BtnFA()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnImprimeFluxo = New Corcel.PN_BtnFA()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFVencidas = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboTipo = New System.Windows.Forms.ComboBox()
        Me.lblTotPrevistos = New System.Windows.Forms.Label()
        Me.lblTotExecutados = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblTotFCSaldoP = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblTotFCDespesas = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblTotFCReceitas = New System.Windows.Forms.Label()
        Me.PN_Tab1 = New Corcel.PN_Tab()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grdFluxo = New System.Windows.Forms.DataGridView()
        Me.colFId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFTipoRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFVencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFParticipante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFCodPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFPlanContas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFRealizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFComprometido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFCentroCusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVencDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.lblIDPrev = New System.Windows.Forms.Label()
        Me.btnExcluir = New Corcel.PN_BtnFA()
        Me.btnAlterar = New Corcel.PN_BtnFA()
        Me.dtpPagamento = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnFluxo = New Corcel.PN_BtnFA()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblFVencidas = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblFSaldo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlMenuL.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlBorda.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.tabAbas.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tabDem.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdPrevisto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.grdPrevisao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PN_Tab1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.grdFluxo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMenuL
        '
        Me.pnlMenuL.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pnlMenuL.Controls.Add(Me.btnAVendas)
        Me.pnlMenuL.Controls.Add(Me.btnAReceber)
        Me.pnlMenuL.Controls.Add(Me.btnTitMenuH)
        Me.pnlMenuL.Controls.Add(Me.btnAOutros)
        Me.pnlMenuL.Controls.Add(Me.btnADemonstrativo)
        Me.pnlMenuL.Controls.Add(Me.btnAConsulta)
        Me.pnlMenuL.Controls.Add(Me.btnMFechar)
        Me.pnlMenuL.Controls.Add(Me.btnTitMenuL)
        Me.pnlMenuL.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenuL.Location = New System.Drawing.Point(0, 58)
        Me.pnlMenuL.Name = "pnlMenuL"
        Me.pnlMenuL.Size = New System.Drawing.Size(188, 567)
        Me.pnlMenuL.TabIndex = 13
        '
        'btnAVendas
        '
        Me.btnAVendas.BackColor = System.Drawing.Color.Transparent
        Me.btnAVendas.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAVendas.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnAVendas.FlatAppearance.BorderSize = 0
        Me.btnAVendas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAVendas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnAVendas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAVendas.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAVendas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAVendas.ForeColor = System.Drawing.Color.White
        Me.btnAVendas.IconChar = FontAwesome.Sharp.IconChar.ShoppingCart
        Me.btnAVendas.IconColor = System.Drawing.Color.White
        Me.btnAVendas.IconSize = 22
        Me.btnAVendas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAVendas.Location = New System.Drawing.Point(0, 216)
        Me.btnAVendas.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAVendas.Name = "btnAVendas"
        Me.btnAVendas.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAVendas.Rotation = 0R
        Me.btnAVendas.Size = New System.Drawing.Size(188, 30)
        Me.btnAVendas.TabIndex = 40
        Me.btnAVendas.Text = "Vendas"
        Me.btnAVendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAVendas.UseVisualStyleBackColor = False
        Me.btnAVendas.Visible = False
        '
        'btnAReceber
        '
        Me.btnAReceber.BackColor = System.Drawing.Color.Transparent
        Me.btnAReceber.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAReceber.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnAReceber.FlatAppearance.BorderSize = 0
        Me.btnAReceber.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAReceber.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnAReceber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAReceber.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAReceber.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAReceber.ForeColor = System.Drawing.Color.White
        Me.btnAReceber.IconChar = FontAwesome.Sharp.IconChar.MoneyCheckAlt
        Me.btnAReceber.IconColor = System.Drawing.Color.White
        Me.btnAReceber.IconSize = 22
        Me.btnAReceber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAReceber.Location = New System.Drawing.Point(0, 186)
        Me.btnAReceber.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAReceber.Name = "btnAReceber"
        Me.btnAReceber.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAReceber.Rotation = 0R
        Me.btnAReceber.Size = New System.Drawing.Size(188, 30)
        Me.btnAReceber.TabIndex = 39
        Me.btnAReceber.Text = "Receber"
        Me.btnAReceber.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAReceber.UseVisualStyleBackColor = False
        Me.btnAReceber.Visible = False
        '
        'btnTitMenuH
        '
        Me.btnTitMenuH.BackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuH.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTitMenuH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btnTitMenuH.FlatAppearance.BorderSize = 0
        Me.btnTitMenuH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitMenuH.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnTitMenuH.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitMenuH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnTitMenuH.IconChar = FontAwesome.Sharp.IconChar.WindowRestore
        Me.btnTitMenuH.IconColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnTitMenuH.IconSize = 28
        Me.btnTitMenuH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitMenuH.Location = New System.Drawing.Point(0, 144)
        Me.btnTitMenuH.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTitMenuH.Name = "btnTitMenuH"
        Me.btnTitMenuH.Rotation = 0R
        Me.btnTitMenuH.Size = New System.Drawing.Size(188, 42)
        Me.btnTitMenuH.TabIndex = 29
        Me.btnTitMenuH.Text = "Atalhos"
        Me.btnTitMenuH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTitMenuH.UseVisualStyleBackColor = False
        Me.btnTitMenuH.Visible = False
        '
        'btnAOutros
        '
        Me.btnAOutros.BackColor = System.Drawing.Color.Transparent
        Me.btnAOutros.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAOutros.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOutros.FlatAppearance.BorderSize = 0
        Me.btnAOutros.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnAOutros.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOutros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAOutros.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAOutros.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAOutros.ForeColor = System.Drawing.Color.White
        Me.btnAOutros.IconChar = FontAwesome.Sharp.IconChar.Retweet
        Me.btnAOutros.IconColor = System.Drawing.Color.White
        Me.btnAOutros.IconSize = 24
        Me.btnAOutros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAOutros.Location = New System.Drawing.Point(0, 110)
        Me.btnAOutros.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAOutros.Name = "btnAOutros"
        Me.btnAOutros.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAOutros.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAOutros.PN_BorderRadius = 0
        Me.btnAOutros.PN_BorderSize = 0
        Me.btnAOutros.PN_Checked = False
        Me.btnAOutros.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOutros.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOutros.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAOutros.PN_IsCheck = True
        Me.btnAOutros.PN_Style = Nothing
        Me.btnAOutros.Rotation = 0R
        Me.btnAOutros.Size = New System.Drawing.Size(188, 34)
        Me.btnAOutros.TabIndex = 10
        Me.btnAOutros.Text = "Fluxo de Caixa"
        Me.btnAOutros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAOutros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAOutros.UseVisualStyleBackColor = False
        '
        'btnADemonstrativo
        '
        Me.btnADemonstrativo.BackColor = System.Drawing.Color.Transparent
        Me.btnADemonstrativo.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnADemonstrativo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnADemonstrativo.FlatAppearance.BorderSize = 0
        Me.btnADemonstrativo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnADemonstrativo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnADemonstrativo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnADemonstrativo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnADemonstrativo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnADemonstrativo.ForeColor = System.Drawing.Color.White
        Me.btnADemonstrativo.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.btnADemonstrativo.IconColor = System.Drawing.Color.White
        Me.btnADemonstrativo.IconSize = 24
        Me.btnADemonstrativo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnADemonstrativo.Location = New System.Drawing.Point(0, 76)
        Me.btnADemonstrativo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnADemonstrativo.Name = "btnADemonstrativo"
        Me.btnADemonstrativo.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnADemonstrativo.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnADemonstrativo.PN_BorderRadius = 0
        Me.btnADemonstrativo.PN_BorderSize = 0
        Me.btnADemonstrativo.PN_Checked = False
        Me.btnADemonstrativo.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnADemonstrativo.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnADemonstrativo.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnADemonstrativo.PN_IsCheck = True
        Me.btnADemonstrativo.PN_Style = Nothing
        Me.btnADemonstrativo.Rotation = 0R
        Me.btnADemonstrativo.Size = New System.Drawing.Size(188, 34)
        Me.btnADemonstrativo.TabIndex = 9
        Me.btnADemonstrativo.Text = "Previsão"
        Me.btnADemonstrativo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnADemonstrativo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnADemonstrativo.UseVisualStyleBackColor = False
        '
        'btnAConsulta
        '
        Me.btnAConsulta.BackColor = System.Drawing.Color.Transparent
        Me.btnAConsulta.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAConsulta.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAConsulta.FlatAppearance.BorderSize = 0
        Me.btnAConsulta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAConsulta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAConsulta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAConsulta.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAConsulta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAConsulta.ForeColor = System.Drawing.Color.White
        Me.btnAConsulta.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnAConsulta.IconColor = System.Drawing.Color.White
        Me.btnAConsulta.IconSize = 24
        Me.btnAConsulta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAConsulta.Location = New System.Drawing.Point(0, 42)
        Me.btnAConsulta.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAConsulta.Name = "btnAConsulta"
        Me.btnAConsulta.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAConsulta.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAConsulta.PN_BorderRadius = 0
        Me.btnAConsulta.PN_BorderSize = 0
        Me.btnAConsulta.PN_Checked = False
        Me.btnAConsulta.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAConsulta.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAConsulta.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAConsulta.PN_IsCheck = True
        Me.btnAConsulta.PN_Style = Nothing
        Me.btnAConsulta.Rotation = 0R
        Me.btnAConsulta.Size = New System.Drawing.Size(188, 34)
        Me.btnAConsulta.TabIndex = 41
        Me.btnAConsulta.Text = "Consulta"
        Me.btnAConsulta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAConsulta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAConsulta.UseVisualStyleBackColor = False
        '
        'btnMFechar
        '
        Me.btnMFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMFechar.BackColor = System.Drawing.Color.Transparent
        Me.btnMFechar.FlatAppearance.BorderSize = 0
        Me.btnMFechar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMFechar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMFechar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMFechar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMFechar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnMFechar.IconChar = FontAwesome.Sharp.IconChar.Times
        Me.btnMFechar.IconColor = System.Drawing.Color.White
        Me.btnMFechar.IconSize = 24
        Me.btnMFechar.Location = New System.Drawing.Point(148, 6)
        Me.btnMFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMFechar.Name = "btnMFechar"
        Me.btnMFechar.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnMFechar.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnMFechar.PN_BorderRadius = 0
        Me.btnMFechar.PN_BorderSize = 0
        Me.btnMFechar.PN_Checked = False
        Me.btnMFechar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnMFechar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnMFechar.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnMFechar.PN_IsCheck = False
        Me.btnMFechar.PN_Style = Nothing
        Me.btnMFechar.Rotation = 0R
        Me.btnMFechar.Size = New System.Drawing.Size(30, 30)
        Me.btnMFechar.TabIndex = 28
        Me.btnMFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMFechar.UseVisualStyleBackColor = False
        '
        'btnTitMenuL
        '
        Me.btnTitMenuL.BackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuL.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTitMenuL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btnTitMenuL.FlatAppearance.BorderSize = 0
        Me.btnTitMenuL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTitMenuL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitMenuL.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnTitMenuL.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitMenuL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnTitMenuL.IconChar = FontAwesome.Sharp.IconChar.EllipsisV
        Me.btnTitMenuL.IconColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnTitMenuL.IconSize = 28
        Me.btnTitMenuL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitMenuL.Location = New System.Drawing.Point(0, 0)
        Me.btnTitMenuL.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTitMenuL.Name = "btnTitMenuL"
        Me.btnTitMenuL.Rotation = 0R
        Me.btnTitMenuL.Size = New System.Drawing.Size(188, 42)
        Me.btnTitMenuL.TabIndex = 20
        Me.btnTitMenuL.Text = "Abas"
        Me.btnTitMenuL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTitMenuL.UseVisualStyleBackColor = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitulo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(58, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblTitulo.Size = New System.Drawing.Size(418, 58)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Previsão de Caixa"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.Color.Transparent
        Me.picIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.picIcon.FlatAppearance.BorderSize = 0
        Me.picIcon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.picIcon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.picIcon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picIcon.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.picIcon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.picIcon.IconChar = FontAwesome.Sharp.IconChar.CalendarCheck
        Me.picIcon.IconColor = System.Drawing.Color.White
        Me.picIcon.IconSize = 48
        Me.picIcon.Location = New System.Drawing.Point(0, 0)
        Me.picIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.picIcon.Rotation = 0R
        Me.picIcon.Size = New System.Drawing.Size(58, 58)
        Me.picIcon.TabIndex = 5
        Me.picIcon.UseVisualStyleBackColor = False
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.btnMenuH)
        Me.pnlTitulo.Controls.Add(Me.btnFlutuar)
        Me.pnlTitulo.Controls.Add(Me.btnMin)
        Me.pnlTitulo.Controls.Add(Me.lblTitulo)
        Me.pnlTitulo.Controls.Add(Me.picIcon)
        Me.pnlTitulo.Controls.Add(Me.btnMax)
        Me.pnlTitulo.Controls.Add(Me.btnFechar)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(1201, 58)
        Me.pnlTitulo.TabIndex = 11
        '
        'btnMenuH
        '
        Me.btnMenuH.BackColor = System.Drawing.Color.Transparent
        Me.btnMenuH.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMenuH.FlatAppearance.BorderSize = 0
        Me.btnMenuH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMenuH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMenuH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenuH.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMenuH.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnMenuH.IconChar = FontAwesome.Sharp.IconChar.Bars
        Me.btnMenuH.IconColor = System.Drawing.Color.White
        Me.btnMenuH.IconSize = 32
        Me.btnMenuH.Location = New System.Drawing.Point(988, 0)
        Me.btnMenuH.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMenuH.Name = "btnMenuH"
        Me.btnMenuH.Padding = New System.Windows.Forms.Padding(0, 10, 1, 0)
        Me.btnMenuH.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnMenuH.PN_BorderRadius = 0
        Me.btnMenuH.PN_BorderSize = 0
        Me.btnMenuH.PN_Checked = False
        Me.btnMenuH.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnMenuH.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnMenuH.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnMenuH.PN_IsCheck = False
        Me.btnMenuH.PN_Style = Nothing
        Me.btnMenuH.Rotation = 0R
        Me.btnMenuH.Size = New System.Drawing.Size(41, 58)
        Me.btnMenuH.TabIndex = 7
        Me.btnMenuH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMenuH.UseVisualStyleBackColor = False
        '
        'btnFlutuar
        '
        Me.btnFlutuar.BackColor = System.Drawing.Color.Transparent
        Me.btnFlutuar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFlutuar.FlatAppearance.BorderSize = 0
        Me.btnFlutuar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFlutuar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFlutuar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlutuar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFlutuar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlutuar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnFlutuar.IconChar = FontAwesome.Sharp.IconChar.ExternalLinkAlt
        Me.btnFlutuar.IconColor = System.Drawing.Color.White
        Me.btnFlutuar.IconSize = 32
        Me.btnFlutuar.Location = New System.Drawing.Point(1029, 0)
        Me.btnFlutuar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFlutuar.Name = "btnFlutuar"
        Me.btnFlutuar.Padding = New System.Windows.Forms.Padding(0, 5, 1, 0)
        Me.btnFlutuar.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFlutuar.PN_BorderRadius = 0
        Me.btnFlutuar.PN_BorderSize = 0
        Me.btnFlutuar.PN_Checked = False
        Me.btnFlutuar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFlutuar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFlutuar.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFlutuar.PN_IsCheck = False
        Me.btnFlutuar.PN_Style = Nothing
        Me.btnFlutuar.Rotation = 0R
        Me.btnFlutuar.Size = New System.Drawing.Size(40, 58)
        Me.btnFlutuar.TabIndex = 8
        Me.btnFlutuar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFlutuar.UseVisualStyleBackColor = False
        Me.btnFlutuar.Visible = False
        '
        'btnMin
        '
        Me.btnMin.BackColor = System.Drawing.Color.Transparent
        Me.btnMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMin.FlatAppearance.BorderSize = 0
        Me.btnMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMin.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnMin.IconChar = FontAwesome.Sharp.IconChar.Minus
        Me.btnMin.IconColor = System.Drawing.Color.White
        Me.btnMin.IconSize = 32
        Me.btnMin.Location = New System.Drawing.Point(1069, 0)
        Me.btnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Padding = New System.Windows.Forms.Padding(0, 12, 0, 0)
        Me.btnMin.PN_BorderBackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMin.PN_BorderRadius = 0
        Me.btnMin.PN_BorderSize = 0
        Me.btnMin.PN_Checked = False
        Me.btnMin.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnMin.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnMin.PN_IconColorHover = System.Drawing.Color.DarkTurquoise
        Me.btnMin.PN_IsCheck = False
        Me.btnMin.PN_Style = Nothing
        Me.btnMin.Rotation = 0R
        Me.btnMin.Size = New System.Drawing.Size(42, 58)
        Me.btnMin.TabIndex = 6
        Me.btnMin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMin.UseVisualStyleBackColor = False
        Me.btnMin.Visible = False
        '
        'btnMax
        '
        Me.btnMax.BackColor = System.Drawing.Color.Transparent
        Me.btnMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMax.FlatAppearance.BorderSize = 0
        Me.btnMax.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMax.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMax.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMax.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnMax.IconChar = FontAwesome.Sharp.IconChar.WindowMaximize
        Me.btnMax.IconColor = System.Drawing.Color.White
        Me.btnMax.IconSize = 32
        Me.btnMax.Location = New System.Drawing.Point(1111, 0)
        Me.btnMax.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Padding = New System.Windows.Forms.Padding(0, 5, 1, 0)
        Me.btnMax.PN_BorderBackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnMax.PN_BorderRadius = 0
        Me.btnMax.PN_BorderSize = 0
        Me.btnMax.PN_Checked = False
        Me.btnMax.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnMax.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnMax.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnMax.PN_IsCheck = False
        Me.btnMax.PN_Style = Nothing
        Me.btnMax.Rotation = 0R
        Me.btnMax.Size = New System.Drawing.Size(36, 58)
        Me.btnMax.TabIndex = 3
        Me.btnMax.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMax.UseVisualStyleBackColor = False
        Me.btnMax.Visible = False
        '
        'btnFechar
        '
        Me.btnFechar.BackColor = System.Drawing.Color.Transparent
        Me.btnFechar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFechar.FlatAppearance.BorderSize = 0
        Me.btnFechar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFechar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFechar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFechar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnFechar.IconChar = FontAwesome.Sharp.IconChar.TimesCircle
        Me.btnFechar.IconColor = System.Drawing.Color.White
        Me.btnFechar.IconSize = 42
        Me.btnFechar.Location = New System.Drawing.Point(1147, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Padding = New System.Windows.Forms.Padding(0, 4, 5, 0)
        Me.btnFechar.PN_BorderBackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnFechar.PN_BorderRadius = 0
        Me.btnFechar.PN_BorderSize = 0
        Me.btnFechar.PN_Checked = False
        Me.btnFechar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFechar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFechar.PN_IconColorHover = System.Drawing.Color.Brown
        Me.btnFechar.PN_IsCheck = False
        Me.btnFechar.PN_Style = Nothing
        Me.btnFechar.Rotation = 0R
        Me.btnFechar.Size = New System.Drawing.Size(54, 58)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFechar.UseVisualStyleBackColor = False
        '
        'pnlBorda
        '
        Me.pnlBorda.BackColor = System.Drawing.Color.Silver
        Me.pnlBorda.Controls.Add(Me.pnlBody)
        Me.pnlBorda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBorda.Location = New System.Drawing.Point(188, 58)
        Me.pnlBorda.Name = "pnlBorda"
        Me.pnlBorda.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlBorda.Size = New System.Drawing.Size(1013, 567)
        Me.pnlBorda.TabIndex = 14
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlBody.Controls.Add(Me.tabAbas)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlBody.Location = New System.Drawing.Point(1, 1)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1011, 565)
        Me.pnlBody.TabIndex = 8
        '
        'tabAbas
        '
        Me.tabAbas.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabAbas.Controls.Add(Me.TabPage1)
        Me.tabAbas.Controls.Add(Me.TabPage5)
        Me.tabAbas.Controls.Add(Me.TabPage2)
        Me.tabAbas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAbas.ItemSize = New System.Drawing.Size(20, 20)
        Me.tabAbas.Location = New System.Drawing.Point(0, 0)
        Me.tabAbas.Multiline = True
        Me.tabAbas.Name = "tabAbas"
        Me.tabAbas.PN_MostraAbas = True
        Me.tabAbas.SelectedIndex = 0
        Me.tabAbas.Size = New System.Drawing.Size(1011, 565)
        Me.tabAbas.TabIndex = 4601
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.dtPrevistoFim)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.cboNivel)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.dtPrevistoIni)
        Me.TabPage1.Controls.Add(Me.tabDem)
        Me.TabPage1.Controls.Add(Me.btnFiltro)
        Me.TabPage1.Controls.Add(Me.btnAtualizar)
        Me.TabPage1.Location = New System.Drawing.Point(0, -4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1011, 550)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGray
        Me.Label14.Location = New System.Drawing.Point(499, 52)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 15)
        Me.Label14.TabIndex = 4645
        Me.Label14.Text = "Mês / ano"
        '
        'dtPrevistoFim
        '
        Me.dtPrevistoFim.CalendarFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPrevistoFim.CustomFormat = "MMMMM/yyyy"
        Me.dtPrevistoFim.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPrevistoFim.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPrevistoFim.Location = New System.Drawing.Point(502, 70)
        Me.dtPrevistoFim.Name = "dtPrevistoFim"
        Me.dtPrevistoFim.Size = New System.Drawing.Size(145, 27)
        Me.dtPrevistoFim.TabIndex = 4644
        Me.dtPrevistoFim.Tag = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkGray
        Me.Label32.Location = New System.Drawing.Point(735, 51)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 15)
        Me.Label32.TabIndex = 4643
        Me.Label32.Text = "Agrupar"
        '
        'cboNivel
        '
        Me.cboNivel.BackColor = System.Drawing.Color.White
        Me.cboNivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNivel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboNivel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNivel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboNivel.FormattingEnabled = True
        Me.cboNivel.Items.AddRange(New Object() {"Todos"})
        Me.cboNivel.Location = New System.Drawing.Point(738, 69)
        Me.cboNivel.Margin = New System.Windows.Forms.Padding(2)
        Me.cboNivel.Name = "cboNivel"
        Me.cboNivel.Size = New System.Drawing.Size(91, 25)
        Me.cboNivel.TabIndex = 4642
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(20, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label9.Size = New System.Drawing.Size(280, 47)
        Me.Label9.TabIndex = 4604
        Me.Label9.Text = "Previsto / Executado"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(329, 51)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 15)
        Me.Label18.TabIndex = 4603
        Me.Label18.Text = "Mês / ano"
        '
        'dtPrevistoIni
        '
        Me.dtPrevistoIni.CalendarFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPrevistoIni.CustomFormat = "MMMMM/yyyy"
        Me.dtPrevistoIni.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPrevistoIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPrevistoIni.Location = New System.Drawing.Point(332, 69)
        Me.dtPrevistoIni.Name = "dtPrevistoIni"
        Me.dtPrevistoIni.Size = New System.Drawing.Size(145, 27)
        Me.dtPrevistoIni.TabIndex = 4602
        Me.dtPrevistoIni.Tag = ""
        '
        'tabDem
        '
        Me.tabDem.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabDem.Controls.Add(Me.TabPage3)
        Me.tabDem.Controls.Add(Me.TabPage4)
        Me.tabDem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabDem.ItemSize = New System.Drawing.Size(20, 20)
        Me.tabDem.Location = New System.Drawing.Point(3, 122)
        Me.tabDem.Name = "tabDem"
        Me.tabDem.PN_MostraAbas = True
        Me.tabDem.SelectedIndex = 0
        Me.tabDem.Size = New System.Drawing.Size(1005, 425)
        Me.tabDem.TabIndex = 4601
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.grdPrevisto)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(0, -4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(10, 4, 10, 0)
        Me.TabPage3.Size = New System.Drawing.Size(1005, 410)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "TabPage3"
        '
        'grdPrevisto
        '
        Me.grdPrevisto.AllowUserToAddRows = False
        Me.grdPrevisto.AllowUserToDeleteRows = False
        Me.grdPrevisto.AllowUserToOrderColumns = True
        Me.grdPrevisto.AllowUserToResizeRows = False
        Me.grdPrevisto.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdPrevisto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdPrevisto.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.grdPrevisto.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrevisto.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.grdPrevisto.ColumnHeadersHeight = 35
        Me.grdPrevisto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPrevisto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCId, Me.colCTipoES, Me.colCCodigo, Me.colCDescricao, Me.colCPrevisto, Me.colCRealizado, Me.colCComprometido, Me.colCSaldo})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPrevisto.DefaultCellStyle = DataGridViewCellStyle17
        Me.grdPrevisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPrevisto.EnableHeadersVisualStyles = False
        Me.grdPrevisto.GridColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdPrevisto.Location = New System.Drawing.Point(10, 4)
        Me.grdPrevisto.MultiSelect = False
        Me.grdPrevisto.Name = "grdPrevisto"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrevisto.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdPrevisto.RowHeadersVisible = False
        Me.grdPrevisto.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.grdPrevisto.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdPrevisto.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPrevisto.RowTemplate.Height = 28
        Me.grdPrevisto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdPrevisto.ShowEditingIcon = False
        Me.grdPrevisto.Size = New System.Drawing.Size(985, 352)
        Me.grdPrevisto.TabIndex = 4600
        '
        'colCId
        '
        Me.colCId.DataPropertyName = "Id"
        Me.colCId.HeaderText = "Id"
        Me.colCId.Name = "colCId"
        Me.colCId.ReadOnly = True
        Me.colCId.Visible = False
        '
        'colCTipoES
        '
        Me.colCTipoES.DataPropertyName = "TipoES"
        Me.colCTipoES.HeaderText = "TipoES"
        Me.colCTipoES.Name = "colCTipoES"
        Me.colCTipoES.ReadOnly = True
        Me.colCTipoES.Visible = False
        '
        'colCCodigo
        '
        Me.colCCodigo.DataPropertyName = "Codigo"
        Me.colCCodigo.HeaderText = "Código"
        Me.colCCodigo.Name = "colCCodigo"
        Me.colCCodigo.ReadOnly = True
        Me.colCCodigo.Width = 125
        '
        'colCDescricao
        '
        Me.colCDescricao.DataPropertyName = "Descricao"
        Me.colCDescricao.HeaderText = "Plano de Contas"
        Me.colCDescricao.Name = "colCDescricao"
        Me.colCDescricao.ReadOnly = True
        Me.colCDescricao.Width = 350
        '
        'colCPrevisto
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        Me.colCPrevisto.DefaultCellStyle = DataGridViewCellStyle20
        Me.colCPrevisto.HeaderText = "Previsto"
        Me.colCPrevisto.Name = "colCPrevisto"
        Me.colCPrevisto.ReadOnly = True
        Me.colCPrevisto.Width = 120
        '
        'colCRealizado
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        Me.colCRealizado.DefaultCellStyle = DataGridViewCellStyle21
        Me.colCRealizado.HeaderText = "Realizado"
        Me.colCRealizado.Name = "colCRealizado"
        Me.colCRealizado.ReadOnly = True
        Me.colCRealizado.Width = 120
        '
        'colCComprometido
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.colCComprometido.DefaultCellStyle = DataGridViewCellStyle22
        Me.colCComprometido.HeaderText = "Comprometido"
        Me.colCComprometido.Name = "colCComprometido"
        Me.colCComprometido.ReadOnly = True
        Me.colCComprometido.Width = 120
        '
        'colCSaldo
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.colCSaldo.DefaultCellStyle = DataGridViewCellStyle23
        Me.colCSaldo.HeaderText = "Diferença"
        Me.colCSaldo.Name = "colCSaldo"
        Me.colCSaldo.ReadOnly = True
        Me.colCSaldo.Width = 120
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.lblTotReceitas)
        Me.Panel1.Controls.Add(Me.lblTotDespesas)
        Me.Panel1.Controls.Add(Me.btnImprimir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(10, 356)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 54)
        Me.Panel1.TabIndex = 4601
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGray
        Me.Label21.Location = New System.Drawing.Point(845, 10)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 15)
        Me.Label21.TabIndex = 4616
        Me.Label21.Text = "Despesas Previstas"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGray
        Me.Label22.Location = New System.Drawing.Point(726, 10)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 15)
        Me.Label22.TabIndex = 4615
        Me.Label22.Text = "Receitas Previstas"
        '
        'lblTotReceitas
        '
        Me.lblTotReceitas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotReceitas.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotReceitas.Location = New System.Drawing.Point(725, 28)
        Me.lblTotReceitas.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotReceitas.Name = "lblTotReceitas"
        Me.lblTotReceitas.Size = New System.Drawing.Size(98, 20)
        Me.lblTotReceitas.TabIndex = 4614
        Me.lblTotReceitas.Text = "999.999,99"
        Me.lblTotReceitas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotDespesas
        '
        Me.lblTotDespesas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDespesas.ForeColor = System.Drawing.Color.Firebrick
        Me.lblTotDespesas.Location = New System.Drawing.Point(847, 28)
        Me.lblTotDespesas.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotDespesas.Name = "lblTotDespesas"
        Me.lblTotDespesas.Size = New System.Drawing.Size(98, 20)
        Me.lblTotDespesas.TabIndex = 4613
        Me.lblTotDespesas.Text = "999.999,99"
        Me.lblTotDespesas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnImprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnImprimir.FlatAppearance.BorderSize = 0
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.White
        Me.btnImprimir.IconChar = FontAwesome.Sharp.IconChar.Print
        Me.btnImprimir.IconColor = System.Drawing.Color.White
        Me.btnImprimir.IconSize = 24
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.Location = New System.Drawing.Point(426, 10)
        Me.btnImprimir.Margin = New System.Windows.Forms.Padding(0)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnImprimir.PN_BorderRadius = 4
        Me.btnImprimir.PN_BorderSize = 1
        Me.btnImprimir.PN_Checked = False
        Me.btnImprimir.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnImprimir.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnImprimir.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnImprimir.PN_IsCheck = False
        Me.btnImprimir.PN_Style = "Primary"
        Me.btnImprimir.Rotation = 0R
        Me.btnImprimir.Size = New System.Drawing.Size(132, 38)
        Me.btnImprimir.TabIndex = 4600
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.txtDocumento)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.txtParticipante)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.txtComplemento)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.txtValorFim)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.txtValorIni)
        Me.TabPage4.Controls.Add(Me.btnFindCC)
        Me.TabPage4.Controls.Add(Me.lblCentroCusto)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.txtCentroCusto)
        Me.TabPage4.Controls.Add(Me.btnFindPC)
        Me.TabPage4.Controls.Add(Me.lblPlanoContas)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.txtCodigoPC)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Location = New System.Drawing.Point(0, -4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1005, 410)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "TabPage4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(59, 96)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 4615
        Me.Label3.Text = "Documento"
        '
        'txtDocumento
        '
        Me.txtDocumento.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDocumento.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.Location = New System.Drawing.Point(62, 114)
        Me.txtDocumento.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDocumento.MaxLength = 32767
        Me.txtDocumento.MultiLineScroll = False
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Password = False
        Me.txtDocumento.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtDocumento.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtDocumento.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtDocumento.Size = New System.Drawing.Size(133, 24)
        Me.txtDocumento.TabIndex = 4612
        Me.txtDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(214, 98)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 15)
        Me.Label7.TabIndex = 4614
        Me.Label7.Text = "Participante"
        '
        'txtParticipante
        '
        Me.txtParticipante.BackColor = System.Drawing.Color.Gainsboro
        Me.txtParticipante.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParticipante.Location = New System.Drawing.Point(217, 115)
        Me.txtParticipante.Margin = New System.Windows.Forms.Padding(6)
        Me.txtParticipante.MaxLength = 32767
        Me.txtParticipante.MultiLineScroll = False
        Me.txtParticipante.Name = "txtParticipante"
        Me.txtParticipante.Password = False
        Me.txtParticipante.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtParticipante.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtParticipante.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtParticipante.Size = New System.Drawing.Size(243, 24)
        Me.txtParticipante.TabIndex = 4613
        Me.txtParticipante.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(544, 230)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 15)
        Me.Label4.TabIndex = 4611
        Me.Label4.Text = "Complemento"
        '
        'txtComplemento
        '
        Me.txtComplemento.BackColor = System.Drawing.Color.Gainsboro
        Me.txtComplemento.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.Location = New System.Drawing.Point(547, 246)
        Me.txtComplemento.Margin = New System.Windows.Forms.Padding(6)
        Me.txtComplemento.MaxLength = 32767
        Me.txtComplemento.MultiLineScroll = False
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Password = False
        Me.txtComplemento.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtComplemento.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtComplemento.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtComplemento.Size = New System.Drawing.Size(363, 25)
        Me.txtComplemento.TabIndex = 4610
        Me.txtComplemento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGray
        Me.Label16.Location = New System.Drawing.Point(61, 213)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 17)
        Me.Label16.TabIndex = 4609
        Me.Label16.Text = "Até"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(61, 183)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 17)
        Me.Label12.TabIndex = 4608
        Me.Label12.Text = "De"
        '
        'txtValorFim
        '
        Me.txtValorFim.BackColor = System.Drawing.Color.Gainsboro
        Me.txtValorFim.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorFim.Location = New System.Drawing.Point(96, 210)
        Me.txtValorFim.Margin = New System.Windows.Forms.Padding(6)
        Me.txtValorFim.MaxLength = 32767
        Me.txtValorFim.MultiLineScroll = False
        Me.txtValorFim.Name = "txtValorFim"
        Me.txtValorFim.Password = False
        Me.txtValorFim.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtValorFim.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtValorFim.PNFormato = Corcel.PN_Text.TextFormato.PMoeda
        Me.txtValorFim.Size = New System.Drawing.Size(92, 24)
        Me.txtValorFim.TabIndex = 4607
        Me.txtValorFim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(61, 162)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 15)
        Me.Label5.TabIndex = 4606
        Me.Label5.Text = "Valor Original (R$)"
        '
        'txtValorIni
        '
        Me.txtValorIni.BackColor = System.Drawing.Color.Gainsboro
        Me.txtValorIni.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorIni.Location = New System.Drawing.Point(96, 180)
        Me.txtValorIni.Margin = New System.Windows.Forms.Padding(6)
        Me.txtValorIni.MaxLength = 32767
        Me.txtValorIni.MultiLineScroll = False
        Me.txtValorIni.Name = "txtValorIni"
        Me.txtValorIni.Password = False
        Me.txtValorIni.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtValorIni.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtValorIni.PNFormato = Corcel.PN_Text.TextFormato.PMoeda
        Me.txtValorIni.Size = New System.Drawing.Size(92, 24)
        Me.txtValorIni.TabIndex = 4605
        Me.txtValorIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnFindCC
        '
        Me.btnFindCC.BackColor = System.Drawing.Color.Transparent
        Me.btnFindCC.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFindCC.FlatAppearance.BorderSize = 0
        Me.btnFindCC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFindCC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFindCC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindCC.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFindCC.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindCC.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFindCC.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnFindCC.IconColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnFindCC.IconSize = 24
        Me.btnFindCC.Location = New System.Drawing.Point(880, 169)
        Me.btnFindCC.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFindCC.Name = "btnFindCC"
        Me.btnFindCC.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFindCC.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFindCC.PN_BorderRadius = 0
        Me.btnFindCC.PN_BorderSize = 0
        Me.btnFindCC.PN_Checked = False
        Me.btnFindCC.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFindCC.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFindCC.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFindCC.PN_IsCheck = False
        Me.btnFindCC.PN_Style = Nothing
        Me.btnFindCC.Rotation = 0R
        Me.btnFindCC.Size = New System.Drawing.Size(30, 30)
        Me.btnFindCC.TabIndex = 232
        Me.btnFindCC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFindCC.UseVisualStyleBackColor = False
        '
        'lblCentroCusto
        '
        Me.lblCentroCusto.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblCentroCusto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCentroCusto.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.lblCentroCusto.ForeColor = System.Drawing.Color.Black
        Me.lblCentroCusto.Location = New System.Drawing.Point(607, 175)
        Me.lblCentroCusto.Name = "lblCentroCusto"
        Me.lblCentroCusto.Size = New System.Drawing.Size(270, 24)
        Me.lblCentroCusto.TabIndex = 231
        Me.lblCentroCusto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGray
        Me.Label10.Location = New System.Drawing.Point(544, 160)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 15)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "Centro de Custo"
        '
        'txtCentroCusto
        '
        Me.txtCentroCusto.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCentroCusto.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCentroCusto.Location = New System.Drawing.Point(547, 175)
        Me.txtCentroCusto.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCentroCusto.MaxLength = 32767
        Me.txtCentroCusto.MultiLineScroll = False
        Me.txtCentroCusto.Name = "txtCentroCusto"
        Me.txtCentroCusto.Password = False
        Me.txtCentroCusto.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtCentroCusto.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtCentroCusto.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtCentroCusto.Size = New System.Drawing.Size(59, 24)
        Me.txtCentroCusto.TabIndex = 229
        Me.txtCentroCusto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnFindPC
        '
        Me.btnFindPC.BackColor = System.Drawing.Color.Transparent
        Me.btnFindPC.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFindPC.FlatAppearance.BorderSize = 0
        Me.btnFindPC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFindPC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFindPC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindPC.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFindPC.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindPC.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFindPC.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnFindPC.IconColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btnFindPC.IconSize = 24
        Me.btnFindPC.Location = New System.Drawing.Point(880, 108)
        Me.btnFindPC.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFindPC.Name = "btnFindPC"
        Me.btnFindPC.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFindPC.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFindPC.PN_BorderRadius = 0
        Me.btnFindPC.PN_BorderSize = 0
        Me.btnFindPC.PN_Checked = False
        Me.btnFindPC.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFindPC.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFindPC.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFindPC.PN_IsCheck = False
        Me.btnFindPC.PN_Style = Nothing
        Me.btnFindPC.Rotation = 0R
        Me.btnFindPC.Size = New System.Drawing.Size(30, 30)
        Me.btnFindPC.TabIndex = 228
        Me.btnFindPC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFindPC.UseVisualStyleBackColor = False
        '
        'lblPlanoContas
        '
        Me.lblPlanoContas.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblPlanoContas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPlanoContas.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.lblPlanoContas.ForeColor = System.Drawing.Color.Black
        Me.lblPlanoContas.Location = New System.Drawing.Point(607, 114)
        Me.lblPlanoContas.Name = "lblPlanoContas"
        Me.lblPlanoContas.Size = New System.Drawing.Size(270, 24)
        Me.lblPlanoContas.TabIndex = 227
        Me.lblPlanoContas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(544, 99)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 15)
        Me.Label8.TabIndex = 226
        Me.Label8.Text = "Plano de Contas"
        '
        'txtCodigoPC
        '
        Me.txtCodigoPC.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCodigoPC.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoPC.Location = New System.Drawing.Point(547, 114)
        Me.txtCodigoPC.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCodigoPC.MaxLength = 32767
        Me.txtCodigoPC.MultiLineScroll = False
        Me.txtCodigoPC.Name = "txtCodigoPC"
        Me.txtCodigoPC.Password = False
        Me.txtCodigoPC.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtCodigoPC.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtCodigoPC.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtCodigoPC.Size = New System.Drawing.Size(59, 24)
        Me.txtCodigoPC.TabIndex = 225
        Me.txtCodigoPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(32, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label6.Size = New System.Drawing.Size(299, 58)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Filtros Avançados"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnFiltro
        '
        Me.btnFiltro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFiltro.BackColor = System.Drawing.Color.Transparent
        Me.btnFiltro.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFiltro.FlatAppearance.BorderSize = 0
        Me.btnFiltro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFiltro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltro.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltro.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFiltro.IconChar = FontAwesome.Sharp.IconChar.Filter
        Me.btnFiltro.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnFiltro.IconSize = 35
        Me.btnFiltro.Location = New System.Drawing.Point(316, 14)
        Me.btnFiltro.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFiltro.Name = "btnFiltro"
        Me.btnFiltro.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFiltro.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFiltro.PN_BorderRadius = 0
        Me.btnFiltro.PN_BorderSize = 0
        Me.btnFiltro.PN_Checked = False
        Me.btnFiltro.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFiltro.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFiltro.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFiltro.PN_IsCheck = False
        Me.btnFiltro.PN_Style = Nothing
        Me.btnFiltro.Rotation = 0R
        Me.btnFiltro.Size = New System.Drawing.Size(29, 31)
        Me.btnFiltro.TabIndex = 4591
        Me.btnFiltro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFiltro.UseVisualStyleBackColor = False
        Me.btnFiltro.Visible = False
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAtualizar.BackColor = System.Drawing.Color.Transparent
        Me.btnAtualizar.FlatAppearance.BorderSize = 0
        Me.btnAtualizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAtualizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAtualizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAtualizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAtualizar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnAtualizar.IconChar = FontAwesome.Sharp.IconChar.Sync
        Me.btnAtualizar.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnAtualizar.IconSize = 35
        Me.btnAtualizar.Location = New System.Drawing.Point(890, 61)
        Me.btnAtualizar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.PN_BorderBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAtualizar.PN_BorderRadius = 0
        Me.btnAtualizar.PN_BorderSize = 0
        Me.btnAtualizar.PN_Checked = False
        Me.btnAtualizar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnAtualizar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnAtualizar.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnAtualizar.PN_IsCheck = False
        Me.btnAtualizar.PN_Style = Nothing
        Me.btnAtualizar.Rotation = 0R
        Me.btnAtualizar.Size = New System.Drawing.Size(42, 42)
        Me.btnAtualizar.TabIndex = 4592
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.dtEditFim)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.dtEditIni)
        Me.TabPage5.Controls.Add(Me.btnPrevisao)
        Me.TabPage5.Controls.Add(Me.cboAno)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.grdPrevisao)
        Me.TabPage5.Controls.Add(Me.Panel2)
        Me.TabPage5.Location = New System.Drawing.Point(0, -4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1011, 550)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "TabPage5"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGray
        Me.Label24.Location = New System.Drawing.Point(658, 77)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 15)
        Me.Label24.TabIndex = 4649
        Me.Label24.Text = "Mês / ano"
        '
        'dtEditFim
        '
        Me.dtEditFim.CalendarFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEditFim.CustomFormat = "MMMMM/yyyy"
        Me.dtEditFim.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEditFim.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEditFim.Location = New System.Drawing.Point(661, 95)
        Me.dtEditFim.Name = "dtEditFim"
        Me.dtEditFim.Size = New System.Drawing.Size(145, 27)
        Me.dtEditFim.TabIndex = 4648
        Me.dtEditFim.Tag = ""
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkGray
        Me.Label26.Location = New System.Drawing.Point(488, 76)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 15)
        Me.Label26.TabIndex = 4647
        Me.Label26.Text = "Mês / ano"
        '
        'dtEditIni
        '
        Me.dtEditIni.CalendarFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEditIni.CustomFormat = "MMMMM/yyyy"
        Me.dtEditIni.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEditIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEditIni.Location = New System.Drawing.Point(491, 94)
        Me.dtEditIni.Name = "dtEditIni"
        Me.dtEditIni.Size = New System.Drawing.Size(145, 27)
        Me.dtEditIni.TabIndex = 4646
        Me.dtEditIni.Tag = ""
        '
        'btnPrevisao
        '
        Me.btnPrevisao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevisao.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevisao.FlatAppearance.BorderSize = 0
        Me.btnPrevisao.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevisao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevisao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevisao.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnPrevisao.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevisao.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnPrevisao.IconChar = FontAwesome.Sharp.IconChar.Sync
        Me.btnPrevisao.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnPrevisao.IconSize = 35
        Me.btnPrevisao.Location = New System.Drawing.Point(922, 87)
        Me.btnPrevisao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrevisao.Name = "btnPrevisao"
        Me.btnPrevisao.PN_BorderBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnPrevisao.PN_BorderRadius = 0
        Me.btnPrevisao.PN_BorderSize = 0
        Me.btnPrevisao.PN_Checked = False
        Me.btnPrevisao.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnPrevisao.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnPrevisao.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnPrevisao.PN_IsCheck = False
        Me.btnPrevisao.PN_Style = Nothing
        Me.btnPrevisao.Rotation = 0R
        Me.btnPrevisao.Size = New System.Drawing.Size(42, 42)
        Me.btnPrevisao.TabIndex = 4640
        Me.btnPrevisao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrevisao.UseVisualStyleBackColor = False
        '
        'cboAno
        '
        Me.cboAno.BackColor = System.Drawing.Color.White
        Me.cboAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAno.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboAno.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboAno.FormattingEnabled = True
        Me.cboAno.Location = New System.Drawing.Point(345, 93)
        Me.cboAno.Margin = New System.Windows.Forms.Padding(2)
        Me.cboAno.Name = "cboAno"
        Me.cboAno.Size = New System.Drawing.Size(113, 33)
        Me.cboAno.TabIndex = 4639
        Me.cboAno.Visible = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(20, 20)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label17.Size = New System.Drawing.Size(327, 47)
        Me.Label17.TabIndex = 4608
        Me.Label17.Text = "Previsão / Orçamentos"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGray
        Me.Label20.Location = New System.Drawing.Point(342, 76)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 15)
        Me.Label20.TabIndex = 4607
        Me.Label20.Text = "Ano"
        Me.Label20.Visible = False
        '
        'grdPrevisao
        '
        Me.grdPrevisao.AllowUserToAddRows = False
        Me.grdPrevisao.AllowUserToDeleteRows = False
        Me.grdPrevisao.AllowUserToResizeRows = False
        Me.grdPrevisao.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdPrevisao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdPrevisao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.grdPrevisao.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrevisao.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.grdPrevisao.ColumnHeadersHeight = 35
        Me.grdPrevisao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPrevisao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPId, Me.colPTipoES, Me.colPCodigo, Me.colPPlanoContas, Me.colPTotal, Me.colPJaneiro})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPrevisao.DefaultCellStyle = DataGridViewCellStyle25
        Me.grdPrevisao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdPrevisao.EnableHeadersVisualStyles = False
        Me.grdPrevisao.GridColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdPrevisao.Location = New System.Drawing.Point(3, 147)
        Me.grdPrevisao.MultiSelect = False
        Me.grdPrevisao.Name = "grdPrevisao"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrevisao.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.grdPrevisao.RowHeadersVisible = False
        Me.grdPrevisao.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!)
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        Me.grdPrevisao.RowsDefaultCellStyle = DataGridViewCellStyle27
        Me.grdPrevisao.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPrevisao.RowTemplate.Height = 28
        Me.grdPrevisao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdPrevisao.ShowEditingIcon = False
        Me.grdPrevisao.Size = New System.Drawing.Size(1005, 346)
        Me.grdPrevisao.TabIndex = 4604
        '
        'colPId
        '
        Me.colPId.DataPropertyName = "Id"
        Me.colPId.Frozen = True
        Me.colPId.HeaderText = "Id"
        Me.colPId.Name = "colPId"
        Me.colPId.Visible = False
        '
        'colPTipoES
        '
        Me.colPTipoES.DataPropertyName = "TipoES"
        Me.colPTipoES.Frozen = True
        Me.colPTipoES.HeaderText = "TipoES"
        Me.colPTipoES.Name = "colPTipoES"
        Me.colPTipoES.ReadOnly = True
        Me.colPTipoES.Visible = False
        '
        'colPCodigo
        '
        Me.colPCodigo.DataPropertyName = "Codigo"
        Me.colPCodigo.Frozen = True
        Me.colPCodigo.HeaderText = "Código"
        Me.colPCodigo.Name = "colPCodigo"
        Me.colPCodigo.ReadOnly = True
        Me.colPCodigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPCodigo.Width = 80
        '
        'colPPlanoContas
        '
        Me.colPPlanoContas.DataPropertyName = "Descricao"
        Me.colPPlanoContas.Frozen = True
        Me.colPPlanoContas.HeaderText = "Plano de Contas"
        Me.colPPlanoContas.Name = "colPPlanoContas"
        Me.colPPlanoContas.ReadOnly = True
        Me.colPPlanoContas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPPlanoContas.Width = 300
        '
        'colPTotal
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.colPTotal.DefaultCellStyle = DataGridViewCellStyle28
        Me.colPTotal.Frozen = True
        Me.colPTotal.HeaderText = "Total"
        Me.colPTotal.Name = "colPTotal"
        Me.colPTotal.ReadOnly = True
        Me.colPTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPTotal.Width = 120
        '
        'colPJaneiro
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        Me.colPJaneiro.DefaultCellStyle = DataGridViewCellStyle29
        Me.colPJaneiro.HeaderText = "Janeiro"
        Me.colPJaneiro.Name = "colPJaneiro"
        Me.colPJaneiro.Width = 120
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblGravando)
        Me.Panel2.Controls.Add(Me.btnAtPrevisao)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 493)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1005, 54)
        Me.Panel2.TabIndex = 4605
        '
        'lblGravando
        '
        Me.lblGravando.BackColor = System.Drawing.Color.Transparent
        Me.lblGravando.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGravando.ForeColor = System.Drawing.Color.Black
        Me.lblGravando.Location = New System.Drawing.Point(202, 20)
        Me.lblGravando.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblGravando.Name = "lblGravando"
        Me.lblGravando.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblGravando.Size = New System.Drawing.Size(727, 26)
        Me.lblGravando.TabIndex = 4635
        Me.lblGravando.Text = "-"
        Me.lblGravando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAtPrevisao
        '
        Me.btnAtPrevisao.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnAtPrevisao.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.btnAtPrevisao.FlatAppearance.BorderSize = 0
        Me.btnAtPrevisao.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btnAtPrevisao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btnAtPrevisao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAtPrevisao.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAtPrevisao.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtPrevisao.ForeColor = System.Drawing.Color.White
        Me.btnAtPrevisao.IconChar = FontAwesome.Sharp.IconChar.Check
        Me.btnAtPrevisao.IconColor = System.Drawing.Color.White
        Me.btnAtPrevisao.IconSize = 24
        Me.btnAtPrevisao.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAtPrevisao.Location = New System.Drawing.Point(38, 8)
        Me.btnAtPrevisao.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAtPrevisao.Name = "btnAtPrevisao"
        Me.btnAtPrevisao.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnAtPrevisao.PN_BorderRadius = 4
        Me.btnAtPrevisao.PN_BorderSize = 1
        Me.btnAtPrevisao.PN_Checked = False
        Me.btnAtPrevisao.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnAtPrevisao.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnAtPrevisao.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAtPrevisao.PN_IsCheck = False
        Me.btnAtPrevisao.PN_Style = "Success"
        Me.btnAtPrevisao.Rotation = 0R
        Me.btnAtPrevisao.Size = New System.Drawing.Size(132, 38)
        Me.btnAtPrevisao.TabIndex = 4610
        Me.btnAtPrevisao.Text = "Salvar"
        Me.btnAtPrevisao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtPrevisao.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.btnImprimeFluxo)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.lblTotFCSaldoP)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.lblTotFCDespesas)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.lblTotFCReceitas)
        Me.TabPage2.Controls.Add(Me.PN_Tab1)
        Me.TabPage2.Controls.Add(Me.btnFluxo)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.LblFVencidas)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.LblFSaldo)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(0, -4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1011, 550)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'btnImprimeFluxo
        '
        Me.btnImprimeFluxo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimeFluxo.BackColor = System.Drawing.Color.Transparent
        Me.btnImprimeFluxo.FlatAppearance.BorderSize = 0
        Me.btnImprimeFluxo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnImprimeFluxo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnImprimeFluxo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimeFluxo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnImprimeFluxo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimeFluxo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnImprimeFluxo.IconChar = FontAwesome.Sharp.IconChar.Print
        Me.btnImprimeFluxo.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnImprimeFluxo.IconSize = 35
        Me.btnImprimeFluxo.Location = New System.Drawing.Point(824, 81)
        Me.btnImprimeFluxo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnImprimeFluxo.Name = "btnImprimeFluxo"
        Me.btnImprimeFluxo.PN_BorderBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImprimeFluxo.PN_BorderRadius = 0
        Me.btnImprimeFluxo.PN_BorderSize = 0
        Me.btnImprimeFluxo.PN_Checked = False
        Me.btnImprimeFluxo.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnImprimeFluxo.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnImprimeFluxo.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnImprimeFluxo.PN_IsCheck = False
        Me.btnImprimeFluxo.PN_Style = Nothing
        Me.btnImprimeFluxo.Rotation = 0R
        Me.btnImprimeFluxo.Size = New System.Drawing.Size(42, 42)
        Me.btnImprimeFluxo.TabIndex = 4648
        Me.btnImprimeFluxo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimeFluxo.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.chkFVencidas)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.cboTipo)
        Me.Panel3.Controls.Add(Me.lblTotPrevistos)
        Me.Panel3.Controls.Add(Me.lblTotExecutados)
        Me.Panel3.Location = New System.Drawing.Point(294, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(206, 40)
        Me.Panel3.TabIndex = 4644
        Me.Panel3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkGray
        Me.Label15.Location = New System.Drawing.Point(2, 3)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 15)
        Me.Label15.TabIndex = 4639
        Me.Label15.Text = "Tipo de Conta"
        Me.Label15.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(170, 91)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 15)
        Me.Label2.TabIndex = 4643
        Me.Label2.Text = "Total Executado"
        Me.Label2.Visible = False
        '
        'chkFVencidas
        '
        Me.chkFVencidas.AutoSize = True
        Me.chkFVencidas.Checked = True
        Me.chkFVencidas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFVencidas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkFVencidas.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFVencidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.chkFVencidas.Location = New System.Drawing.Point(6, 15)
        Me.chkFVencidas.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFVencidas.Name = "chkFVencidas"
        Me.chkFVencidas.Size = New System.Drawing.Size(254, 23)
        Me.chkFVencidas.TabIndex = 4633
        Me.chkFVencidas.Text = "Considerar contas realizadas vencidas"
        Me.chkFVencidas.UseVisualStyleBackColor = True
        Me.chkFVencidas.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGray
        Me.Label19.Location = New System.Drawing.Point(64, 91)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 15)
        Me.Label19.TabIndex = 4642
        Me.Label19.Text = "Total Previsto"
        Me.Label19.Visible = False
        '
        'cboTipo
        '
        Me.cboTipo.BackColor = System.Drawing.Color.White
        Me.cboTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTipo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboTipo.FormattingEnabled = True
        Me.cboTipo.Items.AddRange(New Object() {"Todos"})
        Me.cboTipo.Location = New System.Drawing.Point(37, 52)
        Me.cboTipo.Margin = New System.Windows.Forms.Padding(2)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Size = New System.Drawing.Size(124, 25)
        Me.cboTipo.TabIndex = 4638
        Me.cboTipo.Visible = False
        '
        'lblTotPrevistos
        '
        Me.lblTotPrevistos.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPrevistos.ForeColor = System.Drawing.Color.Black
        Me.lblTotPrevistos.Location = New System.Drawing.Point(40, 109)
        Me.lblTotPrevistos.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotPrevistos.Name = "lblTotPrevistos"
        Me.lblTotPrevistos.Size = New System.Drawing.Size(98, 20)
        Me.lblTotPrevistos.TabIndex = 4641
        Me.lblTotPrevistos.Text = "999.999,99"
        Me.lblTotPrevistos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotPrevistos.Visible = False
        '
        'lblTotExecutados
        '
        Me.lblTotExecutados.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotExecutados.ForeColor = System.Drawing.Color.Black
        Me.lblTotExecutados.Location = New System.Drawing.Point(162, 109)
        Me.lblTotExecutados.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotExecutados.Name = "lblTotExecutados"
        Me.lblTotExecutados.Size = New System.Drawing.Size(98, 20)
        Me.lblTotExecutados.TabIndex = 4640
        Me.lblTotExecutados.Text = "999.999,99"
        Me.lblTotExecutados.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotExecutados.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkGray
        Me.Label27.Location = New System.Drawing.Point(667, 79)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 15)
        Me.Label27.TabIndex = 4647
        Me.Label27.Text = "Saldo Previsto"
        '
        'lblTotFCSaldoP
        '
        Me.lblTotFCSaldoP.BackColor = System.Drawing.Color.Transparent
        Me.lblTotFCSaldoP.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotFCSaldoP.ForeColor = System.Drawing.Color.Black
        Me.lblTotFCSaldoP.Location = New System.Drawing.Point(637, 94)
        Me.lblTotFCSaldoP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotFCSaldoP.Name = "lblTotFCSaldoP"
        Me.lblTotFCSaldoP.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTotFCSaldoP.Size = New System.Drawing.Size(119, 26)
        Me.lblTotFCSaldoP.TabIndex = 4646
        Me.lblTotFCSaldoP.Text = "0,00"
        Me.lblTotFCSaldoP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkGray
        Me.Label25.Location = New System.Drawing.Point(547, 81)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 15)
        Me.Label25.TabIndex = 4645
        Me.Label25.Text = "Despesas"
        '
        'lblTotFCDespesas
        '
        Me.lblTotFCDespesas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotFCDespesas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotFCDespesas.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotFCDespesas.Location = New System.Drawing.Point(483, 96)
        Me.lblTotFCDespesas.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotFCDespesas.Name = "lblTotFCDespesas"
        Me.lblTotFCDespesas.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTotFCDespesas.Size = New System.Drawing.Size(119, 26)
        Me.lblTotFCDespesas.TabIndex = 4644
        Me.lblTotFCDespesas.Text = "0,00"
        Me.lblTotFCDespesas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGray
        Me.Label23.Location = New System.Drawing.Point(402, 81)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 15)
        Me.Label23.TabIndex = 4643
        Me.Label23.Text = "Receitas"
        '
        'lblTotFCReceitas
        '
        Me.lblTotFCReceitas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotFCReceitas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotFCReceitas.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotFCReceitas.Location = New System.Drawing.Point(333, 96)
        Me.lblTotFCReceitas.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotFCReceitas.Name = "lblTotFCReceitas"
        Me.lblTotFCReceitas.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTotFCReceitas.Size = New System.Drawing.Size(119, 26)
        Me.lblTotFCReceitas.TabIndex = 4642
        Me.lblTotFCReceitas.Text = "0,00"
        Me.lblTotFCReceitas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PN_Tab1
        '
        Me.PN_Tab1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.PN_Tab1.Controls.Add(Me.TabPage6)
        Me.PN_Tab1.Controls.Add(Me.TabPage7)
        Me.PN_Tab1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PN_Tab1.ItemSize = New System.Drawing.Size(20, 20)
        Me.PN_Tab1.Location = New System.Drawing.Point(3, 147)
        Me.PN_Tab1.Name = "PN_Tab1"
        Me.PN_Tab1.PN_MostraAbas = True
        Me.PN_Tab1.SelectedIndex = 0
        Me.PN_Tab1.Size = New System.Drawing.Size(1005, 400)
        Me.PN_Tab1.TabIndex = 4641
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage6.Controls.Add(Me.grdFluxo)
        Me.TabPage6.Location = New System.Drawing.Point(0, -4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1005, 385)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "TabPage6"
        '
        'grdFluxo
        '
        Me.grdFluxo.AllowUserToAddRows = False
        Me.grdFluxo.AllowUserToDeleteRows = False
        Me.grdFluxo.AllowUserToOrderColumns = True
        Me.grdFluxo.AllowUserToResizeRows = False
        Me.grdFluxo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdFluxo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdFluxo.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.grdFluxo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFluxo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.grdFluxo.ColumnHeadersHeight = 35
        Me.grdFluxo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdFluxo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFId, Me.colFTipoRP, Me.colFVencimento, Me.colFParticipante, Me.colFCodPC, Me.colFPlanContas, Me.colFValor, Me.colFRealizado, Me.colFComprometido, Me.colFSaldo, Me.colFCentroCusto, Me.colFDocumento, Me.colVencDia})
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdFluxo.DefaultCellStyle = DataGridViewCellStyle33
        Me.grdFluxo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFluxo.EnableHeadersVisualStyles = False
        Me.grdFluxo.GridColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdFluxo.Location = New System.Drawing.Point(3, 3)
        Me.grdFluxo.MultiSelect = False
        Me.grdFluxo.Name = "grdFluxo"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFluxo.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.grdFluxo.RowHeadersVisible = False
        Me.grdFluxo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!)
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFluxo.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.grdFluxo.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFluxo.RowTemplate.Height = 28
        Me.grdFluxo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdFluxo.ShowEditingIcon = False
        Me.grdFluxo.Size = New System.Drawing.Size(999, 379)
        Me.grdFluxo.TabIndex = 4601
        '
        'colFId
        '
        Me.colFId.DataPropertyName = "Id"
        Me.colFId.HeaderText = "Id"
        Me.colFId.Name = "colFId"
        Me.colFId.Visible = False
        '
        'colFTipoRP
        '
        Me.colFTipoRP.DataPropertyName = "TipoRP"
        Me.colFTipoRP.HeaderText = "Tipo RP"
        Me.colFTipoRP.Name = "colFTipoRP"
        Me.colFTipoRP.ReadOnly = True
        Me.colFTipoRP.Visible = False
        '
        'colFVencimento
        '
        Me.colFVencimento.DataPropertyName = "Vencimento"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Format = "d"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.colFVencimento.DefaultCellStyle = DataGridViewCellStyle30
        Me.colFVencimento.HeaderText = "Mês / Ano"
        Me.colFVencimento.Name = "colFVencimento"
        Me.colFVencimento.ReadOnly = True
        Me.colFVencimento.Width = 160
        '
        'colFParticipante
        '
        Me.colFParticipante.DataPropertyName = "NomeParticipante"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.NullValue = Nothing
        Me.colFParticipante.DefaultCellStyle = DataGridViewCellStyle31
        Me.colFParticipante.HeaderText = "Participante"
        Me.colFParticipante.Name = "colFParticipante"
        Me.colFParticipante.ReadOnly = True
        Me.colFParticipante.Visible = False
        Me.colFParticipante.Width = 200
        '
        'colFCodPC
        '
        Me.colFCodPC.DataPropertyName = "PlanoContas"
        Me.colFCodPC.HeaderText = "colFCodPC"
        Me.colFCodPC.Name = "colFCodPC"
        Me.colFCodPC.Visible = False
        '
        'colFPlanContas
        '
        Me.colFPlanContas.DataPropertyName = "DPlanoContas"
        DataGridViewCellStyle36.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.colFPlanContas.DefaultCellStyle = DataGridViewCellStyle36
        Me.colFPlanContas.HeaderText = "Plano de Contas"
        Me.colFPlanContas.Name = "colFPlanContas"
        Me.colFPlanContas.ReadOnly = True
        Me.colFPlanContas.Width = 290
        '
        'colFValor
        '
        Me.colFValor.DataPropertyName = "ValorParcela"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "N2"
        Me.colFValor.DefaultCellStyle = DataGridViewCellStyle37
        Me.colFValor.HeaderText = "Previsão"
        Me.colFValor.Name = "colFValor"
        Me.colFValor.ReadOnly = True
        Me.colFValor.Width = 120
        '
        'colFRealizado
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N2"
        Me.colFRealizado.DefaultCellStyle = DataGridViewCellStyle38
        Me.colFRealizado.HeaderText = "Realizado"
        Me.colFRealizado.Name = "colFRealizado"
        Me.colFRealizado.ReadOnly = True
        Me.colFRealizado.Width = 120
        '
        'colFComprometido
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N2"
        Me.colFComprometido.DefaultCellStyle = DataGridViewCellStyle39
        Me.colFComprometido.HeaderText = "Comprometido"
        Me.colFComprometido.Name = "colFComprometido"
        Me.colFComprometido.ReadOnly = True
        Me.colFComprometido.Width = 120
        '
        'colFSaldo
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.colFSaldo.DefaultCellStyle = DataGridViewCellStyle40
        Me.colFSaldo.HeaderText = "Saldo Previsto"
        Me.colFSaldo.Name = "colFSaldo"
        Me.colFSaldo.ReadOnly = True
        Me.colFSaldo.Width = 150
        '
        'colFCentroCusto
        '
        Me.colFCentroCusto.DataPropertyName = "DCentroCusto"
        Me.colFCentroCusto.HeaderText = "Centro de Custo"
        Me.colFCentroCusto.Name = "colFCentroCusto"
        Me.colFCentroCusto.ReadOnly = True
        Me.colFCentroCusto.Visible = False
        Me.colFCentroCusto.Width = 300
        '
        'colFDocumento
        '
        Me.colFDocumento.DataPropertyName = "NumeroDocumento"
        Me.colFDocumento.HeaderText = "-"
        Me.colFDocumento.Name = "colFDocumento"
        Me.colFDocumento.ReadOnly = True
        Me.colFDocumento.Width = 200
        '
        'colVencDia
        '
        Me.colVencDia.DataPropertyName = "Vencimento"
        DataGridViewCellStyle41.Format = "d"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.colVencDia.DefaultCellStyle = DataGridViewCellStyle41
        Me.colVencDia.HeaderText = "Dia"
        Me.colVencDia.Name = "colVencDia"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage7.Controls.Add(Me.lblIDPrev)
        Me.TabPage7.Controls.Add(Me.btnExcluir)
        Me.TabPage7.Controls.Add(Me.btnAlterar)
        Me.TabPage7.Controls.Add(Me.dtpPagamento)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.Label33)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.Label30)
        Me.TabPage7.Controls.Add(Me.Label31)
        Me.TabPage7.Controls.Add(Me.Label28)
        Me.TabPage7.Controls.Add(Me.Label29)
        Me.TabPage7.Location = New System.Drawing.Point(0, -4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1005, 385)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "TabPage7"
        '
        'lblIDPrev
        '
        Me.lblIDPrev.BackColor = System.Drawing.Color.Transparent
        Me.lblIDPrev.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDPrev.ForeColor = System.Drawing.Color.Black
        Me.lblIDPrev.Location = New System.Drawing.Point(46, 181)
        Me.lblIDPrev.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIDPrev.Name = "lblIDPrev"
        Me.lblIDPrev.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblIDPrev.Size = New System.Drawing.Size(119, 26)
        Me.lblIDPrev.TabIndex = 4658
        Me.lblIDPrev.Text = "lblIDPrev"
        Me.lblIDPrev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExcluir
        '
        Me.btnExcluir.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btnExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.btnExcluir.FlatAppearance.BorderSize = 0
        Me.btnExcluir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.btnExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExcluir.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnExcluir.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluir.ForeColor = System.Drawing.Color.White
        Me.btnExcluir.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnExcluir.IconColor = System.Drawing.Color.White
        Me.btnExcluir.IconSize = 24
        Me.btnExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcluir.Location = New System.Drawing.Point(315, 197)
        Me.btnExcluir.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnExcluir.PN_BorderRadius = 4
        Me.btnExcluir.PN_BorderSize = 1
        Me.btnExcluir.PN_Checked = False
        Me.btnExcluir.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnExcluir.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnExcluir.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnExcluir.PN_IsCheck = False
        Me.btnExcluir.PN_Style = Nothing
        Me.btnExcluir.Rotation = 0R
        Me.btnExcluir.Size = New System.Drawing.Size(132, 38)
        Me.btnExcluir.TabIndex = 4657
        Me.btnExcluir.Text = "Excluir..."
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExcluir.UseVisualStyleBackColor = False
        '
        'btnAlterar
        '
        Me.btnAlterar.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnAlterar.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.btnAlterar.FlatAppearance.BorderSize = 0
        Me.btnAlterar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btnAlterar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btnAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlterar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAlterar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlterar.ForeColor = System.Drawing.Color.White
        Me.btnAlterar.IconChar = FontAwesome.Sharp.IconChar.Check
        Me.btnAlterar.IconColor = System.Drawing.Color.White
        Me.btnAlterar.IconSize = 24
        Me.btnAlterar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAlterar.Location = New System.Drawing.Point(167, 197)
        Me.btnAlterar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnAlterar.PN_BorderRadius = 4
        Me.btnAlterar.PN_BorderSize = 1
        Me.btnAlterar.PN_Checked = False
        Me.btnAlterar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnAlterar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnAlterar.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAlterar.PN_IsCheck = False
        Me.btnAlterar.PN_Style = Nothing
        Me.btnAlterar.Rotation = 0R
        Me.btnAlterar.Size = New System.Drawing.Size(132, 38)
        Me.btnAlterar.TabIndex = 4656
        Me.btnAlterar.Text = "Salvar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAlterar.UseVisualStyleBackColor = False
        '
        'dtpPagamento
        '
        Me.dtpPagamento.CalendarFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPagamento.Checked = False
        Me.dtpPagamento.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPagamento.Location = New System.Drawing.Point(384, 124)
        Me.dtpPagamento.Name = "dtpPagamento"
        Me.dtpPagamento.Size = New System.Drawing.Size(115, 27)
        Me.dtpPagamento.TabIndex = 4654
        Me.dtpPagamento.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DarkGray
        Me.Label35.Location = New System.Drawing.Point(381, 106)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 15)
        Me.Label35.TabIndex = 4655
        Me.Label35.Text = "Dia"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkGray
        Me.Label33.Location = New System.Drawing.Point(56, 131)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 15)
        Me.Label33.TabIndex = 4653
        Me.Label33.Text = "Mês referencia"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(165, 120)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label34.Size = New System.Drawing.Size(171, 26)
        Me.Label34.TabIndex = 4652
        Me.Label34.Text = "mmmm / 999"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkGray
        Me.Label30.Location = New System.Drawing.Point(56, 46)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 15)
        Me.Label30.TabIndex = 4651
        Me.Label30.Text = "Plano de Contas"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(180, 39)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label31.Size = New System.Drawing.Size(119, 26)
        Me.Label31.TabIndex = 4650
        Me.Label31.Text = "descrição"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DarkGray
        Me.Label28.Location = New System.Drawing.Point(70, 85)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(51, 15)
        Me.Label28.TabIndex = 4649
        Me.Label28.Text = "Previsão"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(143, 78)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label29.Size = New System.Drawing.Size(119, 26)
        Me.Label29.TabIndex = 4648
        Me.Label29.Text = "0,00"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFluxo
        '
        Me.btnFluxo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFluxo.BackColor = System.Drawing.Color.Transparent
        Me.btnFluxo.FlatAppearance.BorderSize = 0
        Me.btnFluxo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFluxo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFluxo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFluxo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFluxo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFluxo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnFluxo.IconChar = FontAwesome.Sharp.IconChar.Sync
        Me.btnFluxo.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnFluxo.IconSize = 35
        Me.btnFluxo.Location = New System.Drawing.Point(880, 81)
        Me.btnFluxo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFluxo.Name = "btnFluxo"
        Me.btnFluxo.PN_BorderBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFluxo.PN_BorderRadius = 0
        Me.btnFluxo.PN_BorderSize = 0
        Me.btnFluxo.PN_Checked = False
        Me.btnFluxo.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFluxo.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFluxo.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFluxo.PN_IsCheck = False
        Me.btnFluxo.PN_Style = Nothing
        Me.btnFluxo.Rotation = 0R
        Me.btnFluxo.Size = New System.Drawing.Size(42, 42)
        Me.btnFluxo.TabIndex = 4640
        Me.btnFluxo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFluxo.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkGray
        Me.Label13.Location = New System.Drawing.Point(209, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 15)
        Me.Label13.TabIndex = 4637
        Me.Label13.Text = "Contas Vencidas"
        Me.Label13.Visible = False
        '
        'LblFVencidas
        '
        Me.LblFVencidas.BackColor = System.Drawing.Color.Transparent
        Me.LblFVencidas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFVencidas.ForeColor = System.Drawing.Color.DarkRed
        Me.LblFVencidas.Location = New System.Drawing.Point(183, 94)
        Me.LblFVencidas.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblFVencidas.Name = "LblFVencidas"
        Me.LblFVencidas.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.LblFVencidas.Size = New System.Drawing.Size(119, 26)
        Me.LblFVencidas.TabIndex = 4636
        Me.LblFVencidas.Text = "0,00"
        Me.LblFVencidas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFVencidas.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(85, 81)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 15)
        Me.Label11.TabIndex = 4635
        Me.Label11.Text = "Saldo Atual"
        '
        'LblFSaldo
        '
        Me.LblFSaldo.BackColor = System.Drawing.Color.Transparent
        Me.LblFSaldo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFSaldo.ForeColor = System.Drawing.Color.Chocolate
        Me.LblFSaldo.Location = New System.Drawing.Point(33, 95)
        Me.LblFSaldo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblFSaldo.Name = "LblFSaldo"
        Me.LblFSaldo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.LblFSaldo.Size = New System.Drawing.Size(119, 26)
        Me.LblFSaldo.TabIndex = 4634
        Me.LblFSaldo.Text = "0,00"
        Me.LblFSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(391, 47)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Fluxo de Caixa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'fCaixaOrcamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1201, 625)
        Me.Controls.Add(Me.pnlBorda)
        Me.Controls.Add(Me.pnlMenuL)
        Me.Controls.Add(Me.pnlTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fCaixaOrcamento"
        Me.Text = "Demonstrativo de Caixa"
        Me.pnlMenuL.ResumeLayout(False)
        Me.pnlTitulo.ResumeLayout(False)
        Me.pnlBorda.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.tabAbas.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tabDem.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdPrevisto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.grdPrevisao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PN_Tab1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.grdFluxo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
