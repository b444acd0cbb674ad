Partial Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fOperacoesInt))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.picIcon = New FontAwesome.Sharp.IconButton()
        Me.picLogoIcon = New System.Windows.Forms.PictureBox()
        Me.btnMenuH = New Corcel.PN_BtnFA()
        Me.btnFlutuar = New Corcel.PN_BtnFA()
        Me.btnMin = New Corcel.PN_BtnFA()
        Me.btnMax = New Corcel.PN_BtnFA()
        Me.btnFechar = New Corcel.PN_BtnFA()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.LblNFGaucha = New System.Windows.Forms.Label()
        Me.lblIDCondicional = New System.Windows.Forms.Label()
        Me.btnFaturar = New Corcel.PN_BtnFA()
        Me.grdProdutos = New System.Windows.Forms.DataGridView()
        Me.colbId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbCodigoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbDescricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbQuantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDigRetorno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbRetorno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbRetornoGravado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbUnidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbValorUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbValorUnitarioOriginal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbDesconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbSubtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbSubTotalOrig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbCodVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbCFOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbCST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbNCM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbBaseICMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbAliquotaICMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbIValorICMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbAliquotaICMSST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbMVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbCSTPIS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlSubtotal = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTotalCheckOut = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboTele = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.txtDscntPrcnt = New Corcel.PN_Text()
        Me.LblCreditoSuspenso = New System.Windows.Forms.Label()
        Me.txtDescontoRS = New Corcel.PN_Text()
        Me.btnEstorno = New Corcel.PN_BtnFA()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.LblGravado = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlPagamento = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblFormaPgto = New System.Windows.Forms.Label()
        Me.lblTotalLiquido = New System.Windows.Forms.Label()
        Me.btnExcluirProduto = New Corcel.PN_BtnFA()
        Me.btnFindProdutos = New Corcel.PN_BtnFA()
        Me.txtObservacao = New Corcel.PN_Text()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblOpOrig = New System.Windows.Forms.Label()
        Me.lblIdOp = New System.Windows.Forms.Label()
        Me.btnImprimir = New Corcel.PN_BtnFA()
        Me.btnGravar = New Corcel.PN_BtnFA()
        Me.btnDesfazer = New Corcel.PN_BtnFA()
        Me.PN_BtnFA3 = New Corcel.PN_BtnFA()
        Me.btnFindVd = New Corcel.PN_BtnFA()
        Me.lblVendedor = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtVendedor = New Corcel.PN_Text()
        Me.LblOperacao = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodigoCliente = New Corcel.PN_Text()
        Me.txtCPF = New Corcel.PN_Text()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnFindCliente = New Corcel.PN_BtnFA()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.btnAddCliente = New Corcel.PN_BtnFA()
        Me.pnlMenuL = New System.Windows.Forms.Panel()
        Me.lblCaixa = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnAConsOpInterna = New Corcel.PN_BtnFA()
        Me.btnAProdutos = New Corcel.PN_BtnFA()
        Me.btnTitMenuH = New FontAwesome.Sharp.IconButton()
        Me.btnAVender = New Corcel.PN_BtnFA()
        Me.btnACondicional = New Corcel.PN_BtnFA()
        Me.btnAPreVenda = New Corcel.PN_BtnFA()
        Me.btnMFechar = New Corcel.PN_BtnFA()
        Me.btnAOrcamento = New Corcel.PN_BtnFA()
        Me.btnTitMenuL = New FontAwesome.Sharp.IconButton()
        Me.pnlBorda = New System.Windows.Forms.Panel()
        Me.tTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTitulo.SuspendLayout()
        CType(Me.picLogoIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody.SuspendLayout()
        CType(Me.grdProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSubtotal.SuspendLayout()
        Me.pnlLogo.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPagamento.SuspendLayout()
        Me.pnlMenuL.SuspendLayout()
        Me.pnlBorda.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.lblTitulo)
        Me.pnlTitulo.Controls.Add(Me.picIcon)
        Me.pnlTitulo.Controls.Add(Me.picLogoIcon)
        Me.pnlTitulo.Controls.Add(Me.btnMenuH)
        Me.pnlTitulo.Controls.Add(Me.btnFlutuar)
        Me.pnlTitulo.Controls.Add(Me.btnMin)
        Me.pnlTitulo.Controls.Add(Me.btnMax)
        Me.pnlTitulo.Controls.Add(Me.btnFechar)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(1100, 58)
        Me.pnlTitulo.TabIndex = 3
        '
        'lblTitulo
        '
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitulo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(268, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblTitulo.Size = New System.Drawing.Size(408, 58)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Operações Internas"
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
        Me.picIcon.IconChar = FontAwesome.Sharp.IconChar.ShoppingCart
        Me.picIcon.IconColor = System.Drawing.Color.White
        Me.picIcon.IconSize = 48
        Me.picIcon.Location = New System.Drawing.Point(210, 0)
        Me.picIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.picIcon.Rotation = 0R
        Me.picIcon.Size = New System.Drawing.Size(58, 58)
        Me.picIcon.TabIndex = 5
        Me.picIcon.UseVisualStyleBackColor = False
        '
        'picLogoIcon
        '
        Me.picLogoIcon.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.picLogoIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.picLogoIcon.Image = CType(resources.GetObject("picLogoIcon.Image"), System.Drawing.Image)
        Me.picLogoIcon.Location = New System.Drawing.Point(0, 0)
        Me.picLogoIcon.Name = "picLogoIcon"
        Me.picLogoIcon.Size = New System.Drawing.Size(210, 58)
        Me.picLogoIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoIcon.TabIndex = 9
        Me.picLogoIcon.TabStop = False
        Me.picLogoIcon.Visible = False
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
        Me.btnMenuH.Location = New System.Drawing.Point(887, 0)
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
        Me.btnMenuH.Visible = False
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
        Me.btnFlutuar.Location = New System.Drawing.Point(928, 0)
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
        Me.btnMin.Location = New System.Drawing.Point(968, 0)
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
        Me.btnMax.Location = New System.Drawing.Point(1010, 0)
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
        Me.btnFechar.Location = New System.Drawing.Point(1046, 0)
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
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlBody.Controls.Add(Me.LblNFGaucha)
        Me.pnlBody.Controls.Add(Me.lblIDCondicional)
        Me.pnlBody.Controls.Add(Me.btnFaturar)
        Me.pnlBody.Controls.Add(Me.grdProdutos)
        Me.pnlBody.Controls.Add(Me.pnlSubtotal)
        Me.pnlBody.Controls.Add(Me.Label7)
        Me.pnlBody.Controls.Add(Me.Label18)
        Me.pnlBody.Controls.Add(Me.cboTele)
        Me.pnlBody.Controls.Add(Me.Label4)
        Me.pnlBody.Controls.Add(Me.Label1)
        Me.pnlBody.Controls.Add(Me.Label5)
        Me.pnlBody.Controls.Add(Me.pnlLogo)
        Me.pnlBody.Controls.Add(Me.txtDscntPrcnt)
        Me.pnlBody.Controls.Add(Me.LblCreditoSuspenso)
        Me.pnlBody.Controls.Add(Me.txtDescontoRS)
        Me.pnlBody.Controls.Add(Me.btnEstorno)
        Me.pnlBody.Controls.Add(Me.lblSubTotal)
        Me.pnlBody.Controls.Add(Me.LblGravado)
        Me.pnlBody.Controls.Add(Me.Label6)
        Me.pnlBody.Controls.Add(Me.pnlPagamento)
        Me.pnlBody.Controls.Add(Me.lblTotalLiquido)
        Me.pnlBody.Controls.Add(Me.btnExcluirProduto)
        Me.pnlBody.Controls.Add(Me.btnFindProdutos)
        Me.pnlBody.Controls.Add(Me.txtObservacao)
        Me.pnlBody.Controls.Add(Me.Label9)
        Me.pnlBody.Controls.Add(Me.lblOpOrig)
        Me.pnlBody.Controls.Add(Me.lblIdOp)
        Me.pnlBody.Controls.Add(Me.btnImprimir)
        Me.pnlBody.Controls.Add(Me.btnGravar)
        Me.pnlBody.Controls.Add(Me.btnDesfazer)
        Me.pnlBody.Controls.Add(Me.PN_BtnFA3)
        Me.pnlBody.Controls.Add(Me.btnFindVd)
        Me.pnlBody.Controls.Add(Me.lblVendedor)
        Me.pnlBody.Controls.Add(Me.Label12)
        Me.pnlBody.Controls.Add(Me.txtVendedor)
        Me.pnlBody.Controls.Add(Me.LblOperacao)
        Me.pnlBody.Controls.Add(Me.Label13)
        Me.pnlBody.Controls.Add(Me.Label2)
        Me.pnlBody.Controls.Add(Me.txtCodigoCliente)
        Me.pnlBody.Controls.Add(Me.txtCPF)
        Me.pnlBody.Controls.Add(Me.Label3)
        Me.pnlBody.Controls.Add(Me.btnFindCliente)
        Me.pnlBody.Controls.Add(Me.lblCliente)
        Me.pnlBody.Controls.Add(Me.btnAddCliente)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlBody.Location = New System.Drawing.Point(1, 1)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(910, 580)
        Me.pnlBody.TabIndex = 8
        '
        'LblNFGaucha
        '
        Me.LblNFGaucha.AutoSize = True
        Me.LblNFGaucha.BackColor = System.Drawing.Color.Transparent
        Me.LblNFGaucha.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNFGaucha.ForeColor = System.Drawing.Color.Chocolate
        Me.LblNFGaucha.Location = New System.Drawing.Point(566, 45)
        Me.LblNFGaucha.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblNFGaucha.Name = "LblNFGaucha"
        Me.LblNFGaucha.Size = New System.Drawing.Size(192, 15)
        Me.LblNFGaucha.TabIndex = 4697
        Me.LblNFGaucha.Text = "(sem cadastro, Nota Fiscal Gaúcha)"
        Me.LblNFGaucha.Visible = False
        '
        'lblIDCondicional
        '
        Me.lblIDCondicional.AutoSize = True
        Me.lblIDCondicional.BackColor = System.Drawing.Color.Transparent
        Me.lblIDCondicional.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDCondicional.ForeColor = System.Drawing.Color.DarkGray
        Me.lblIDCondicional.Location = New System.Drawing.Point(54, 71)
        Me.lblIDCondicional.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIDCondicional.Name = "lblIDCondicional"
        Me.lblIDCondicional.Size = New System.Drawing.Size(43, 15)
        Me.lblIDCondicional.TabIndex = 4696
        Me.lblIDCondicional.Text = "000000"
        '
        'btnFaturar
        '
        Me.btnFaturar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFaturar.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaturar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnFaturar.FlatAppearance.BorderSize = 0
        Me.btnFaturar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnFaturar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnFaturar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFaturar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFaturar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFaturar.ForeColor = System.Drawing.Color.White
        Me.btnFaturar.IconChar = FontAwesome.Sharp.IconChar.ShoppingCart
        Me.btnFaturar.IconColor = System.Drawing.Color.White
        Me.btnFaturar.IconSize = 24
        Me.btnFaturar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFaturar.Location = New System.Drawing.Point(539, 518)
        Me.btnFaturar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFaturar.Name = "btnFaturar"
        Me.btnFaturar.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnFaturar.PN_BorderRadius = 4
        Me.btnFaturar.PN_BorderSize = 1
        Me.btnFaturar.PN_Checked = False
        Me.btnFaturar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFaturar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFaturar.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnFaturar.PN_IsCheck = False
        Me.btnFaturar.PN_Style = "Primary"
        Me.btnFaturar.Rotation = 0R
        Me.btnFaturar.Size = New System.Drawing.Size(132, 38)
        Me.btnFaturar.TabIndex = 4695
        Me.btnFaturar.Text = "Faturar"
        Me.btnFaturar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFaturar.UseVisualStyleBackColor = False
        '
        'grdProdutos
        '
        Me.grdProdutos.AllowUserToDeleteRows = False
        Me.grdProdutos.AllowUserToResizeRows = False
        Me.grdProdutos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdProdutos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.grdProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(176, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(176, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProdutos.ColumnHeadersHeight = 35
        Me.grdProdutos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbId, Me.colbItem, Me.colbCodigoProduto, Me.colbDescricao, Me.colbQuantidade, Me.colDigRetorno, Me.colbRetorno, Me.colbRetornoGravado, Me.colbUnidade, Me.colbValorUnitario, Me.colbValorUnitarioOriginal, Me.colbDesconto, Me.colbSubtotal, Me.colbSubTotalOrig, Me.colbCodVendedor, Me.colbVendedor, Me.colbCFOP, Me.colbCST, Me.colbNCM, Me.colbBaseICMS, Me.colbAliquotaICMS, Me.colbIValorICMS, Me.colbAliquotaICMSST, Me.colbMVA, Me.colbCSTPIS})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdProdutos.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdProdutos.EnableHeadersVisualStyles = False
        Me.grdProdutos.GridColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdProdutos.Location = New System.Drawing.Point(35, 172)
        Me.grdProdutos.MultiSelect = False
        Me.grdProdutos.Name = "grdProdutos"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdProdutos.RowHeadersVisible = False
        Me.grdProdutos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProdutos.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdProdutos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProdutos.RowTemplate.Height = 28
        Me.grdProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdProdutos.ShowEditingIcon = False
        Me.grdProdutos.Size = New System.Drawing.Size(842, 219)
        Me.grdProdutos.TabIndex = 4627
        '
        'colbId
        '
        Me.colbId.HeaderText = "Id"
        Me.colbId.Name = "colbId"
        Me.colbId.Visible = False
        '
        'colbItem
        '
        Me.colbItem.HeaderText = "Item"
        Me.colbItem.Name = "colbItem"
        Me.colbItem.Visible = False
        '
        'colbCodigoProduto
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colbCodigoProduto.DefaultCellStyle = DataGridViewCellStyle5
        Me.colbCodigoProduto.HeaderText = "Código"
        Me.colbCodigoProduto.Name = "colbCodigoProduto"
        Me.colbCodigoProduto.Width = 128
        '
        'colbDescricao
        '
        Me.colbDescricao.HeaderText = "Descrição"
        Me.colbDescricao.Name = "colbDescricao"
        Me.colbDescricao.ReadOnly = True
        Me.colbDescricao.Width = 300
        '
        'colbQuantidade
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colbQuantidade.DefaultCellStyle = DataGridViewCellStyle6
        Me.colbQuantidade.HeaderText = "Quant."
        Me.colbQuantidade.Name = "colbQuantidade"
        Me.colbQuantidade.Width = 60
        '
        'colDigRetorno
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDigRetorno.DefaultCellStyle = DataGridViewCellStyle7
        Me.colDigRetorno.HeaderText = "Retorno"
        Me.colDigRetorno.Name = "colDigRetorno"
        Me.colDigRetorno.Visible = False
        '
        'colbRetorno
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colbRetorno.DefaultCellStyle = DataGridViewCellStyle8
        Me.colbRetorno.HeaderText = "Faturar"
        Me.colbRetorno.Name = "colbRetorno"
        Me.colbRetorno.Visible = False
        Me.colbRetorno.Width = 60
        '
        'colbRetornoGravado
        '
        Me.colbRetornoGravado.HeaderText = "colbRetornoGravado"
        Me.colbRetornoGravado.Name = "colbRetornoGravado"
        Me.colbRetornoGravado.Visible = False
        '
        'colbUnidade
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colbUnidade.DefaultCellStyle = DataGridViewCellStyle9
        Me.colbUnidade.HeaderText = "Unid."
        Me.colbUnidade.Name = "colbUnidade"
        Me.colbUnidade.ReadOnly = True
        Me.colbUnidade.Width = 50
        '
        'colbValorUnitario
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.colbValorUnitario.DefaultCellStyle = DataGridViewCellStyle10
        Me.colbValorUnitario.HeaderText = "Vlr. Unit."
        Me.colbValorUnitario.Name = "colbValorUnitario"
        '
        'colbValorUnitarioOriginal
        '
        Me.colbValorUnitarioOriginal.HeaderText = "colbValorUnitarioOriginal"
        Me.colbValorUnitarioOriginal.Name = "colbValorUnitarioOriginal"
        Me.colbValorUnitarioOriginal.Visible = False
        '
        'colbDesconto
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.colbDesconto.DefaultCellStyle = DataGridViewCellStyle11
        Me.colbDesconto.HeaderText = "Desc."
        Me.colbDesconto.Name = "colbDesconto"
        Me.colbDesconto.Width = 80
        '
        'colbSubtotal
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        Me.colbSubtotal.DefaultCellStyle = DataGridViewCellStyle12
        Me.colbSubtotal.HeaderText = "Subtotal"
        Me.colbSubtotal.Name = "colbSubtotal"
        '
        'colbSubTotalOrig
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        Me.colbSubTotalOrig.DefaultCellStyle = DataGridViewCellStyle13
        Me.colbSubTotalOrig.HeaderText = "SubTotalOrig"
        Me.colbSubTotalOrig.Name = "colbSubTotalOrig"
        Me.colbSubTotalOrig.ReadOnly = True
        Me.colbSubTotalOrig.Visible = False
        '
        'colbCodVendedor
        '
        Me.colbCodVendedor.HeaderText = "Cód. Vendedor"
        Me.colbCodVendedor.Name = "colbCodVendedor"
        Me.colbCodVendedor.Visible = False
        '
        'colbVendedor
        '
        Me.colbVendedor.HeaderText = "Vendedor"
        Me.colbVendedor.Name = "colbVendedor"
        Me.colbVendedor.Visible = False
        '
        'colbCFOP
        '
        Me.colbCFOP.HeaderText = "CFOP"
        Me.colbCFOP.Name = "colbCFOP"
        Me.colbCFOP.Visible = False
        '
        'colbCST
        '
        Me.colbCST.HeaderText = "CST"
        Me.colbCST.Name = "colbCST"
        Me.colbCST.Visible = False
        '
        'colbNCM
        '
        Me.colbNCM.HeaderText = "colbNCM"
        Me.colbNCM.Name = "colbNCM"
        Me.colbNCM.Visible = False
        '
        'colbBaseICMS
        '
        Me.colbBaseICMS.HeaderText = "colbBaseICMS"
        Me.colbBaseICMS.Name = "colbBaseICMS"
        Me.colbBaseICMS.Visible = False
        '
        'colbAliquotaICMS
        '
        Me.colbAliquotaICMS.HeaderText = "colbIAliquotaICMS"
        Me.colbAliquotaICMS.Name = "colbAliquotaICMS"
        Me.colbAliquotaICMS.Visible = False
        '
        'colbIValorICMS
        '
        Me.colbIValorICMS.HeaderText = "colbIValorICMS"
        Me.colbIValorICMS.Name = "colbIValorICMS"
        Me.colbIValorICMS.Visible = False
        '
        'colbAliquotaICMSST
        '
        Me.colbAliquotaICMSST.HeaderText = "colbAliquotaICMSST"
        Me.colbAliquotaICMSST.Name = "colbAliquotaICMSST"
        Me.colbAliquotaICMSST.Visible = False
        '
        'colbMVA
        '
        Me.colbMVA.HeaderText = "colbMVA"
        Me.colbMVA.Name = "colbMVA"
        Me.colbMVA.Visible = False
        '
        'colbCSTPIS
        '
        Me.colbCSTPIS.HeaderText = "colbCSTPIS"
        Me.colbCSTPIS.Name = "colbCSTPIS"
        Me.colbCSTPIS.Visible = False
        '
        'pnlSubtotal
        '
        Me.pnlSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSubtotal.Controls.Add(Me.Label11)
        Me.pnlSubtotal.Controls.Add(Me.lblTotalCheckOut)
        Me.pnlSubtotal.Location = New System.Drawing.Point(539, 461)
        Me.pnlSubtotal.Name = "pnlSubtotal"
        Me.pnlSubtotal.Size = New System.Drawing.Size(338, 25)
        Me.pnlSubtotal.TabIndex = 4694
        Me.pnlSubtotal.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(338, 20)
        Me.Label11.TabIndex = 4608
        Me.Label11.Text = "Valor total"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalCheckOut
        '
        Me.lblTotalCheckOut.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCheckOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalCheckOut.Font = New System.Drawing.Font("Segoe UI", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCheckOut.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCheckOut.Location = New System.Drawing.Point(0, 0)
        Me.lblTotalCheckOut.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalCheckOut.Name = "lblTotalCheckOut"
        Me.lblTotalCheckOut.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTotalCheckOut.Size = New System.Drawing.Size(338, 25)
        Me.lblTotalCheckOut.TabIndex = 4607
        Me.lblTotalCheckOut.Text = "0,00"
        Me.lblTotalCheckOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(628, 475)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 15)
        Me.Label7.TabIndex = 4606
        Me.Label7.Text = "Valor Líquido"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(32, 406)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 15)
        Me.Label18.TabIndex = 4608
        Me.Label18.Text = "Observação"
        '
        'cboTele
        '
        Me.cboTele.BackColor = System.Drawing.Color.White
        Me.cboTele.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTele.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboTele.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTele.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboTele.FormattingEnabled = True
        Me.cboTele.Items.AddRange(New Object() {"Sem cobrança", "                  5,00", "                10,00"})
        Me.cboTele.Location = New System.Drawing.Point(477, 431)
        Me.cboTele.Margin = New System.Windows.Forms.Padding(2)
        Me.cboTele.Name = "cboTele"
        Me.cboTele.Size = New System.Drawing.Size(124, 25)
        Me.cboTele.TabIndex = 330
        Me.cboTele.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(474, 413)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 331
        Me.Label4.Text = "Valor da Tele"
        Me.Label4.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(642, 443)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 15)
        Me.Label1.TabIndex = 333
        Me.Label1.Text = "Descontos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(748, 443)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 334
        Me.Label5.Text = "%   R$"
        '
        'pnlLogo
        '
        Me.pnlLogo.Controls.Add(Me.picLogo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlLogo.Location = New System.Drawing.Point(895, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Padding = New System.Windows.Forms.Padding(40)
        Me.pnlLogo.Size = New System.Drawing.Size(15, 580)
        Me.pnlLogo.TabIndex = 4693
        Me.pnlLogo.Visible = False
        '
        'picLogo
        '
        Me.picLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.InitialImage = Nothing
        Me.picLogo.Location = New System.Drawing.Point(40, 40)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(0, 500)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 4692
        Me.picLogo.TabStop = False
        '
        'txtDscntPrcnt
        '
        Me.txtDscntPrcnt.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDscntPrcnt.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDscntPrcnt.Location = New System.Drawing.Point(710, 438)
        Me.txtDscntPrcnt.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDscntPrcnt.MaxLength = 32767
        Me.txtDscntPrcnt.MultiLineScroll = False
        Me.txtDscntPrcnt.Name = "txtDscntPrcnt"
        Me.txtDscntPrcnt.Password = False
        Me.txtDscntPrcnt.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtDscntPrcnt.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtDscntPrcnt.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtDscntPrcnt.Size = New System.Drawing.Size(37, 24)
        Me.txtDscntPrcnt.TabIndex = 332
        Me.txtDscntPrcnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblCreditoSuspenso
        '
        Me.LblCreditoSuspenso.AutoSize = True
        Me.LblCreditoSuspenso.BackColor = System.Drawing.Color.Transparent
        Me.LblCreditoSuspenso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreditoSuspenso.ForeColor = System.Drawing.Color.DarkRed
        Me.LblCreditoSuspenso.Location = New System.Drawing.Point(536, 45)
        Me.LblCreditoSuspenso.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblCreditoSuspenso.Name = "LblCreditoSuspenso"
        Me.LblCreditoSuspenso.Size = New System.Drawing.Size(104, 15)
        Me.LblCreditoSuspenso.TabIndex = 4690
        Me.LblCreditoSuspenso.Text = "(situação especial)"
        Me.LblCreditoSuspenso.Visible = False
        '
        'txtDescontoRS
        '
        Me.txtDescontoRS.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDescontoRS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescontoRS.Location = New System.Drawing.Point(788, 438)
        Me.txtDescontoRS.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDescontoRS.MaxLength = 32767
        Me.txtDescontoRS.MultiLineScroll = False
        Me.txtDescontoRS.Name = "txtDescontoRS"
        Me.txtDescontoRS.Password = False
        Me.txtDescontoRS.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtDescontoRS.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtDescontoRS.PNFormato = Corcel.PN_Text.TextFormato.PMoeda
        Me.txtDescontoRS.Size = New System.Drawing.Size(70, 24)
        Me.txtDescontoRS.TabIndex = 335
        Me.txtDescontoRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnEstorno
        '
        Me.btnEstorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEstorno.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btnEstorno.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.btnEstorno.FlatAppearance.BorderSize = 0
        Me.btnEstorno.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.btnEstorno.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnEstorno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEstorno.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEstorno.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstorno.ForeColor = System.Drawing.Color.White
        Me.btnEstorno.IconChar = FontAwesome.Sharp.IconChar.Backward
        Me.btnEstorno.IconColor = System.Drawing.Color.White
        Me.btnEstorno.IconSize = 24
        Me.btnEstorno.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEstorno.Location = New System.Drawing.Point(689, 518)
        Me.btnEstorno.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEstorno.Name = "btnEstorno"
        Me.btnEstorno.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnEstorno.PN_BorderRadius = 4
        Me.btnEstorno.PN_BorderSize = 1
        Me.btnEstorno.PN_Checked = False
        Me.btnEstorno.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnEstorno.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnEstorno.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnEstorno.PN_IsCheck = False
        Me.btnEstorno.PN_Style = "Danger"
        Me.btnEstorno.Rotation = 0R
        Me.btnEstorno.Size = New System.Drawing.Size(132, 38)
        Me.btnEstorno.TabIndex = 4688
        Me.btnEstorno.Text = "Estornar"
        Me.btnEstorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEstorno.UseVisualStyleBackColor = False
        '
        'lblSubTotal
        '
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSubTotal.Location = New System.Drawing.Point(738, 406)
        Me.lblSubTotal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblSubTotal.Size = New System.Drawing.Size(119, 26)
        Me.lblSubTotal.TabIndex = 4603
        Me.lblSubTotal.Text = "0,00"
        Me.lblSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGravado
        '
        Me.LblGravado.AutoSize = True
        Me.LblGravado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGravado.ForeColor = System.Drawing.Color.DimGray
        Me.LblGravado.Location = New System.Drawing.Point(844, 551)
        Me.LblGravado.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblGravado.Name = "LblGravado"
        Me.LblGravado.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.LblGravado.Size = New System.Drawing.Size(59, 21)
        Me.LblGravado.TabIndex = 4687
        Me.LblGravado.Text = "Gravada."
        Me.LblGravado.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label6.Location = New System.Drawing.Point(641, 413)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 15)
        Me.Label6.TabIndex = 4604
        Me.Label6.Text = "Subtotal"
        '
        'pnlPagamento
        '
        Me.pnlPagamento.Controls.Add(Me.Label8)
        Me.pnlPagamento.Controls.Add(Me.lblFormaPgto)
        Me.pnlPagamento.Location = New System.Drawing.Point(569, 496)
        Me.pnlPagamento.Name = "pnlPagamento"
        Me.pnlPagamento.Size = New System.Drawing.Size(290, 73)
        Me.pnlPagamento.TabIndex = 4638
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(0, 13)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(290, 15)
        Me.Label8.TabIndex = 4629
        Me.Label8.Text = "forma de pagamento negociada"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblFormaPgto
        '
        Me.lblFormaPgto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblFormaPgto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormaPgto.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblFormaPgto.Location = New System.Drawing.Point(0, 28)
        Me.lblFormaPgto.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFormaPgto.Name = "lblFormaPgto"
        Me.lblFormaPgto.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblFormaPgto.Size = New System.Drawing.Size(290, 45)
        Me.lblFormaPgto.TabIndex = 4636
        Me.lblFormaPgto.Text = "-"
        Me.lblFormaPgto.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalLiquido
        '
        Me.lblTotalLiquido.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalLiquido.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalLiquido.ForeColor = System.Drawing.Color.Black
        Me.lblTotalLiquido.Location = New System.Drawing.Point(721, 466)
        Me.lblTotalLiquido.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalLiquido.Name = "lblTotalLiquido"
        Me.lblTotalLiquido.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblTotalLiquido.Size = New System.Drawing.Size(140, 26)
        Me.lblTotalLiquido.TabIndex = 4605
        Me.lblTotalLiquido.Text = "0,00"
        Me.lblTotalLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExcluirProduto
        '
        Me.btnExcluirProduto.BackColor = System.Drawing.Color.Transparent
        Me.btnExcluirProduto.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnExcluirProduto.FlatAppearance.BorderSize = 0
        Me.btnExcluirProduto.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnExcluirProduto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnExcluirProduto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExcluirProduto.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnExcluirProduto.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluirProduto.ForeColor = System.Drawing.SystemColors.Control
        Me.btnExcluirProduto.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnExcluirProduto.IconColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btnExcluirProduto.IconSize = 24
        Me.btnExcluirProduto.Location = New System.Drawing.Point(153, 131)
        Me.btnExcluirProduto.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcluirProduto.Name = "btnExcluirProduto"
        Me.btnExcluirProduto.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnExcluirProduto.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnExcluirProduto.PN_BorderRadius = 0
        Me.btnExcluirProduto.PN_BorderSize = 0
        Me.btnExcluirProduto.PN_Checked = False
        Me.btnExcluirProduto.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnExcluirProduto.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnExcluirProduto.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnExcluirProduto.PN_IsCheck = False
        Me.btnExcluirProduto.PN_Style = Nothing
        Me.btnExcluirProduto.Rotation = 0R
        Me.btnExcluirProduto.Size = New System.Drawing.Size(30, 30)
        Me.btnExcluirProduto.TabIndex = 4637
        Me.btnExcluirProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExcluirProduto.UseVisualStyleBackColor = False
        '
        'btnFindProdutos
        '
        Me.btnFindProdutos.BackColor = System.Drawing.Color.Transparent
        Me.btnFindProdutos.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFindProdutos.FlatAppearance.BorderSize = 0
        Me.btnFindProdutos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFindProdutos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFindProdutos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindProdutos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFindProdutos.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindProdutos.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFindProdutos.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnFindProdutos.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnFindProdutos.IconSize = 24
        Me.btnFindProdutos.Location = New System.Drawing.Point(119, 131)
        Me.btnFindProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFindProdutos.Name = "btnFindProdutos"
        Me.btnFindProdutos.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFindProdutos.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFindProdutos.PN_BorderRadius = 0
        Me.btnFindProdutos.PN_BorderSize = 0
        Me.btnFindProdutos.PN_Checked = False
        Me.btnFindProdutos.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFindProdutos.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFindProdutos.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFindProdutos.PN_IsCheck = False
        Me.btnFindProdutos.PN_Style = Nothing
        Me.btnFindProdutos.Rotation = 0R
        Me.btnFindProdutos.Size = New System.Drawing.Size(30, 30)
        Me.btnFindProdutos.TabIndex = 4636
        Me.btnFindProdutos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFindProdutos.UseVisualStyleBackColor = False
        '
        'txtObservacao
        '
        Me.txtObservacao.BackColor = System.Drawing.Color.Gainsboro
        Me.txtObservacao.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Location = New System.Drawing.Point(35, 422)
        Me.txtObservacao.Margin = New System.Windows.Forms.Padding(6)
        Me.txtObservacao.MaxLength = 32767
        Me.txtObservacao.MultiLineScroll = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Password = False
        Me.txtObservacao.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtObservacao.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtObservacao.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtObservacao.Size = New System.Drawing.Size(275, 57)
        Me.txtObservacao.TabIndex = 4607
        Me.txtObservacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(30, 135)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label9.Size = New System.Drawing.Size(103, 26)
        Me.Label9.TabIndex = 4635
        Me.Label9.Text = "Produtos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblOpOrig
        '
        Me.lblOpOrig.AutoSize = True
        Me.lblOpOrig.BackColor = System.Drawing.Color.Transparent
        Me.lblOpOrig.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpOrig.ForeColor = System.Drawing.Color.DarkGray
        Me.lblOpOrig.Location = New System.Drawing.Point(21, 16)
        Me.lblOpOrig.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblOpOrig.Name = "lblOpOrig"
        Me.lblOpOrig.Size = New System.Drawing.Size(59, 15)
        Me.lblOpOrig.TabIndex = 4629
        Me.lblOpOrig.Text = "lblOpOrig"
        Me.lblOpOrig.Visible = False
        '
        'lblIdOp
        '
        Me.lblIdOp.AutoSize = True
        Me.lblIdOp.BackColor = System.Drawing.Color.Transparent
        Me.lblIdOp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdOp.ForeColor = System.Drawing.Color.DarkGray
        Me.lblIdOp.Location = New System.Drawing.Point(84, 16)
        Me.lblIdOp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIdOp.Name = "lblIdOp"
        Me.lblIdOp.Size = New System.Drawing.Size(46, 15)
        Me.lblIdOp.TabIndex = 4628
        Me.lblIdOp.Text = "lblIdOp"
        Me.lblIdOp.Visible = False
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnImprimir.Location = New System.Drawing.Point(390, 518)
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
        Me.btnImprimir.TabIndex = 4611
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnGravar
        '
        Me.btnGravar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGravar.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.btnGravar.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.btnGravar.FlatAppearance.BorderSize = 0
        Me.btnGravar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btnGravar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btnGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGravar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnGravar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.ForeColor = System.Drawing.Color.White
        Me.btnGravar.IconChar = FontAwesome.Sharp.IconChar.Check
        Me.btnGravar.IconColor = System.Drawing.Color.White
        Me.btnGravar.IconSize = 24
        Me.btnGravar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGravar.Location = New System.Drawing.Point(25, 518)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnGravar.PN_BorderRadius = 4
        Me.btnGravar.PN_BorderSize = 1
        Me.btnGravar.PN_Checked = False
        Me.btnGravar.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnGravar.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnGravar.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnGravar.PN_IsCheck = False
        Me.btnGravar.PN_Style = "Success"
        Me.btnGravar.Rotation = 0R
        Me.btnGravar.Size = New System.Drawing.Size(132, 38)
        Me.btnGravar.TabIndex = 4609
        Me.btnGravar.Text = "Pré-Venda"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.tTip.SetToolTip(Me.btnGravar, "{F5}")
        Me.btnGravar.UseVisualStyleBackColor = False
        '
        'btnDesfazer
        '
        Me.btnDesfazer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDesfazer.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnDesfazer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.btnDesfazer.FlatAppearance.BorderSize = 0
        Me.btnDesfazer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.btnDesfazer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btnDesfazer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDesfazer.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnDesfazer.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesfazer.ForeColor = System.Drawing.Color.White
        Me.btnDesfazer.IconChar = FontAwesome.Sharp.IconChar.Undo
        Me.btnDesfazer.IconColor = System.Drawing.Color.White
        Me.btnDesfazer.IconSize = 24
        Me.btnDesfazer.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesfazer.Location = New System.Drawing.Point(166, 518)
        Me.btnDesfazer.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDesfazer.Name = "btnDesfazer"
        Me.btnDesfazer.PN_BorderBackColor = System.Drawing.SystemColors.Control
        Me.btnDesfazer.PN_BorderRadius = 4
        Me.btnDesfazer.PN_BorderSize = 1
        Me.btnDesfazer.PN_Checked = False
        Me.btnDesfazer.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnDesfazer.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnDesfazer.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnDesfazer.PN_IsCheck = False
        Me.btnDesfazer.PN_Style = "Warning"
        Me.btnDesfazer.Rotation = 0R
        Me.btnDesfazer.Size = New System.Drawing.Size(132, 38)
        Me.btnDesfazer.TabIndex = 4610
        Me.btnDesfazer.Text = "Limpar"
        Me.btnDesfazer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDesfazer.UseVisualStyleBackColor = False
        '
        'PN_BtnFA3
        '
        Me.PN_BtnFA3.BackColor = System.Drawing.Color.Transparent
        Me.PN_BtnFA3.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.PN_BtnFA3.FlatAppearance.BorderSize = 0
        Me.PN_BtnFA3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PN_BtnFA3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PN_BtnFA3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PN_BtnFA3.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.PN_BtnFA3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PN_BtnFA3.ForeColor = System.Drawing.SystemColors.Control
        Me.PN_BtnFA3.IconChar = FontAwesome.Sharp.IconChar.Plus
        Me.PN_BtnFA3.IconColor = System.Drawing.Color.LightGray
        Me.PN_BtnFA3.IconSize = 24
        Me.PN_BtnFA3.Location = New System.Drawing.Point(833, 131)
        Me.PN_BtnFA3.Margin = New System.Windows.Forms.Padding(0)
        Me.PN_BtnFA3.Name = "PN_BtnFA3"
        Me.PN_BtnFA3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.PN_BtnFA3.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.PN_BtnFA3.PN_BorderRadius = 0
        Me.PN_BtnFA3.PN_BorderSize = 0
        Me.PN_BtnFA3.PN_Checked = False
        Me.PN_BtnFA3.PN_ColorChecked = System.Drawing.Color.Empty
        Me.PN_BtnFA3.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.PN_BtnFA3.PN_IconColorHover = System.Drawing.Color.LightGray
        Me.PN_BtnFA3.PN_IsCheck = False
        Me.PN_BtnFA3.PN_Style = Nothing
        Me.PN_BtnFA3.Rotation = 0R
        Me.PN_BtnFA3.Size = New System.Drawing.Size(30, 30)
        Me.PN_BtnFA3.TabIndex = 329
        Me.PN_BtnFA3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PN_BtnFA3.UseVisualStyleBackColor = False
        Me.PN_BtnFA3.Visible = False
        '
        'btnFindVd
        '
        Me.btnFindVd.BackColor = System.Drawing.Color.Transparent
        Me.btnFindVd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFindVd.FlatAppearance.BorderSize = 0
        Me.btnFindVd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFindVd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFindVd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindVd.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFindVd.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindVd.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFindVd.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnFindVd.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnFindVd.IconSize = 24
        Me.btnFindVd.Location = New System.Drawing.Point(803, 131)
        Me.btnFindVd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFindVd.Name = "btnFindVd"
        Me.btnFindVd.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFindVd.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFindVd.PN_BorderRadius = 0
        Me.btnFindVd.PN_BorderSize = 0
        Me.btnFindVd.PN_Checked = False
        Me.btnFindVd.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFindVd.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFindVd.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFindVd.PN_IsCheck = False
        Me.btnFindVd.PN_Style = Nothing
        Me.btnFindVd.Rotation = 0R
        Me.btnFindVd.Size = New System.Drawing.Size(30, 30)
        Me.btnFindVd.TabIndex = 328
        Me.btnFindVd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFindVd.UseVisualStyleBackColor = False
        Me.btnFindVd.Visible = False
        '
        'lblVendedor
        '
        Me.lblVendedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblVendedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblVendedor.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.lblVendedor.ForeColor = System.Drawing.Color.Black
        Me.lblVendedor.Location = New System.Drawing.Point(549, 137)
        Me.lblVendedor.Name = "lblVendedor"
        Me.lblVendedor.Size = New System.Drawing.Size(251, 24)
        Me.lblVendedor.TabIndex = 327
        Me.lblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVendedor.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(484, 119)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 15)
        Me.Label12.TabIndex = 326
        Me.Label12.Text = "Vendedor responsável"
        Me.Label12.Visible = False
        '
        'txtVendedor
        '
        Me.txtVendedor.BackColor = System.Drawing.Color.Gainsboro
        Me.txtVendedor.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendedor.Location = New System.Drawing.Point(487, 137)
        Me.txtVendedor.Margin = New System.Windows.Forms.Padding(6)
        Me.txtVendedor.MaxLength = 32767
        Me.txtVendedor.MultiLineScroll = False
        Me.txtVendedor.Name = "txtVendedor"
        Me.txtVendedor.Password = False
        Me.txtVendedor.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtVendedor.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtVendedor.PNFormato = Corcel.PN_Text.TextFormato.PInteiro
        Me.txtVendedor.Size = New System.Drawing.Size(59, 24)
        Me.txtVendedor.TabIndex = 325
        Me.txtVendedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtVendedor.Visible = False
        '
        'LblOperacao
        '
        Me.LblOperacao.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOperacao.ForeColor = System.Drawing.Color.SeaGreen
        Me.LblOperacao.Location = New System.Drawing.Point(29, 36)
        Me.LblOperacao.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblOperacao.Name = "LblOperacao"
        Me.LblOperacao.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.LblOperacao.Size = New System.Drawing.Size(237, 41)
        Me.LblOperacao.TabIndex = 214
        Me.LblOperacao.Text = "Pré-Venda"
        Me.LblOperacao.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkGray
        Me.Label13.Location = New System.Drawing.Point(485, 45)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 15)
        Me.Label13.TabIndex = 213
        Me.Label13.Text = "Cliente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(263, 45)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "Código"
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Location = New System.Drawing.Point(266, 62)
        Me.txtCodigoCliente.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCodigoCliente.MaxLength = 32767
        Me.txtCodigoCliente.MultiLineScroll = False
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Password = False
        Me.txtCodigoCliente.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtCodigoCliente.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtCodigoCliente.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtCodigoCliente.Size = New System.Drawing.Size(66, 24)
        Me.txtCodigoCliente.TabIndex = 206
        Me.txtCodigoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCPF
        '
        Me.txtCPF.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCPF.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.Location = New System.Drawing.Point(338, 62)
        Me.txtCPF.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCPF.MaxLength = 32767
        Me.txtCPF.MultiLineScroll = False
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Password = False
        Me.txtCPF.PN_BackColorText = System.Drawing.SystemColors.Window
        Me.txtCPF.PN_BorderColorOn = System.Drawing.Color.MediumTurquoise
        Me.txtCPF.PNFormato = Corcel.PN_Text.TextFormato.PString
        Me.txtCPF.Size = New System.Drawing.Size(140, 24)
        Me.txtCPF.TabIndex = 211
        Me.txtCPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(335, 45)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 15)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "CPF / CNPJ"
        '
        'btnFindCliente
        '
        Me.btnFindCliente.BackColor = System.Drawing.Color.Transparent
        Me.btnFindCliente.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFindCliente.FlatAppearance.BorderSize = 0
        Me.btnFindCliente.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFindCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFindCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindCliente.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFindCliente.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindCliente.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFindCliente.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnFindCliente.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnFindCliente.IconSize = 24
        Me.btnFindCliente.Location = New System.Drawing.Point(803, 55)
        Me.btnFindCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFindCliente.Name = "btnFindCliente"
        Me.btnFindCliente.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnFindCliente.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnFindCliente.PN_BorderRadius = 0
        Me.btnFindCliente.PN_BorderSize = 0
        Me.btnFindCliente.PN_Checked = False
        Me.btnFindCliente.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnFindCliente.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnFindCliente.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnFindCliente.PN_IsCheck = False
        Me.btnFindCliente.PN_Style = Nothing
        Me.btnFindCliente.Rotation = 0R
        Me.btnFindCliente.Size = New System.Drawing.Size(30, 30)
        Me.btnFindCliente.TabIndex = 208
        Me.btnFindCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFindCliente.UseVisualStyleBackColor = False
        '
        'lblCliente
        '
        Me.lblCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCliente.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Black
        Me.lblCliente.Location = New System.Drawing.Point(487, 62)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(313, 24)
        Me.lblCliente.TabIndex = 210
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddCliente
        '
        Me.btnAddCliente.BackColor = System.Drawing.Color.Transparent
        Me.btnAddCliente.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnAddCliente.FlatAppearance.BorderSize = 0
        Me.btnAddCliente.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAddCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAddCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCliente.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAddCliente.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCliente.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAddCliente.IconChar = FontAwesome.Sharp.IconChar.Plus
        Me.btnAddCliente.IconColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnAddCliente.IconSize = 24
        Me.btnAddCliente.Location = New System.Drawing.Point(833, 55)
        Me.btnAddCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddCliente.Name = "btnAddCliente"
        Me.btnAddCliente.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.btnAddCliente.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAddCliente.PN_BorderRadius = 0
        Me.btnAddCliente.PN_BorderSize = 0
        Me.btnAddCliente.PN_Checked = False
        Me.btnAddCliente.PN_ColorChecked = System.Drawing.Color.Empty
        Me.btnAddCliente.PN_ColorCheckedHover = System.Drawing.Color.Empty
        Me.btnAddCliente.PN_IconColorHover = System.Drawing.Color.DarkOrange
        Me.btnAddCliente.PN_IsCheck = False
        Me.btnAddCliente.PN_Style = Nothing
        Me.btnAddCliente.Rotation = 0R
        Me.btnAddCliente.Size = New System.Drawing.Size(30, 30)
        Me.btnAddCliente.TabIndex = 209
        Me.btnAddCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddCliente.UseVisualStyleBackColor = False
        '
        'pnlMenuL
        '
        Me.pnlMenuL.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pnlMenuL.Controls.Add(Me.lblCaixa)
        Me.pnlMenuL.Controls.Add(Me.lblStatus)
        Me.pnlMenuL.Controls.Add(Me.btnAConsOpInterna)
        Me.pnlMenuL.Controls.Add(Me.btnAProdutos)
        Me.pnlMenuL.Controls.Add(Me.btnTitMenuH)
        Me.pnlMenuL.Controls.Add(Me.btnAVender)
        Me.pnlMenuL.Controls.Add(Me.btnACondicional)
        Me.pnlMenuL.Controls.Add(Me.btnAPreVenda)
        Me.pnlMenuL.Controls.Add(Me.btnMFechar)
        Me.pnlMenuL.Controls.Add(Me.btnAOrcamento)
        Me.pnlMenuL.Controls.Add(Me.btnTitMenuL)
        Me.pnlMenuL.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenuL.Location = New System.Drawing.Point(0, 58)
        Me.pnlMenuL.Name = "pnlMenuL"
        Me.pnlMenuL.Size = New System.Drawing.Size(188, 582)
        Me.pnlMenuL.TabIndex = 10
        '
        'lblCaixa
        '
        Me.lblCaixa.BackColor = System.Drawing.Color.Transparent
        Me.lblCaixa.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaixa.ForeColor = System.Drawing.Color.Gold
        Me.lblCaixa.Location = New System.Drawing.Point(0, 543)
        Me.lblCaixa.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCaixa.Name = "lblCaixa"
        Me.lblCaixa.Size = New System.Drawing.Size(188, 24)
        Me.lblCaixa.TabIndex = 4687
        Me.lblCaixa.Text = "Caixa - 001"
        Me.lblCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.White
        Me.lblStatus.Location = New System.Drawing.Point(0, 567)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(188, 15)
        Me.lblStatus.TabIndex = 208
        Me.lblStatus.Text = "---"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnAConsOpInterna
        '
        Me.btnAConsOpInterna.BackColor = System.Drawing.Color.Transparent
        Me.btnAConsOpInterna.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAConsOpInterna.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btnAConsOpInterna.FlatAppearance.BorderSize = 0
        Me.btnAConsOpInterna.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAConsOpInterna.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAConsOpInterna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAConsOpInterna.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAConsOpInterna.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAConsOpInterna.ForeColor = System.Drawing.Color.White
        Me.btnAConsOpInterna.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnAConsOpInterna.IconColor = System.Drawing.Color.White
        Me.btnAConsOpInterna.IconSize = 24
        Me.btnAConsOpInterna.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAConsOpInterna.Location = New System.Drawing.Point(0, 254)
        Me.btnAConsOpInterna.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAConsOpInterna.Name = "btnAConsOpInterna"
        Me.btnAConsOpInterna.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAConsOpInterna.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAConsOpInterna.PN_BorderRadius = 0
        Me.btnAConsOpInterna.PN_BorderSize = 0
        Me.btnAConsOpInterna.PN_Checked = False
        Me.btnAConsOpInterna.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnAConsOpInterna.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnAConsOpInterna.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAConsOpInterna.PN_IsCheck = False
        Me.btnAConsOpInterna.PN_Style = Nothing
        Me.btnAConsOpInterna.Rotation = 0R
        Me.btnAConsOpInterna.Size = New System.Drawing.Size(188, 34)
        Me.btnAConsOpInterna.TabIndex = 201
        Me.btnAConsOpInterna.Text = "Operações"
        Me.btnAConsOpInterna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAConsOpInterna.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAConsOpInterna.UseVisualStyleBackColor = False
        '
        'btnAProdutos
        '
        Me.btnAProdutos.BackColor = System.Drawing.Color.Transparent
        Me.btnAProdutos.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAProdutos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btnAProdutos.FlatAppearance.BorderSize = 0
        Me.btnAProdutos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAProdutos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAProdutos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAProdutos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAProdutos.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAProdutos.ForeColor = System.Drawing.Color.White
        Me.btnAProdutos.IconChar = FontAwesome.Sharp.IconChar.Search
        Me.btnAProdutos.IconColor = System.Drawing.Color.White
        Me.btnAProdutos.IconSize = 24
        Me.btnAProdutos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAProdutos.Location = New System.Drawing.Point(0, 220)
        Me.btnAProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAProdutos.Name = "btnAProdutos"
        Me.btnAProdutos.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAProdutos.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAProdutos.PN_BorderRadius = 0
        Me.btnAProdutos.PN_BorderSize = 0
        Me.btnAProdutos.PN_Checked = False
        Me.btnAProdutos.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnAProdutos.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnAProdutos.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAProdutos.PN_IsCheck = False
        Me.btnAProdutos.PN_Style = Nothing
        Me.btnAProdutos.Rotation = 0R
        Me.btnAProdutos.Size = New System.Drawing.Size(188, 34)
        Me.btnAProdutos.TabIndex = 200
        Me.btnAProdutos.Text = "Produtos"
        Me.btnAProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAProdutos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAProdutos.UseVisualStyleBackColor = False
        Me.btnAProdutos.Visible = False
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
        Me.btnTitMenuH.Location = New System.Drawing.Point(0, 178)
        Me.btnTitMenuH.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTitMenuH.Name = "btnTitMenuH"
        Me.btnTitMenuH.Rotation = 0R
        Me.btnTitMenuH.Size = New System.Drawing.Size(188, 42)
        Me.btnTitMenuH.TabIndex = 199
        Me.btnTitMenuH.Text = "Atalhos"
        Me.btnTitMenuH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTitMenuH.UseVisualStyleBackColor = False
        '
        'btnAVender
        '
        Me.btnAVender.BackColor = System.Drawing.Color.Transparent
        Me.btnAVender.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAVender.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btnAVender.FlatAppearance.BorderSize = 0
        Me.btnAVender.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAVender.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAVender.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAVender.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAVender.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAVender.ForeColor = System.Drawing.Color.White
        Me.btnAVender.IconChar = FontAwesome.Sharp.IconChar.ShoppingCart
        Me.btnAVender.IconColor = System.Drawing.Color.White
        Me.btnAVender.IconSize = 24
        Me.btnAVender.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAVender.Location = New System.Drawing.Point(0, 144)
        Me.btnAVender.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAVender.Name = "btnAVender"
        Me.btnAVender.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAVender.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAVender.PN_BorderRadius = 0
        Me.btnAVender.PN_BorderSize = 0
        Me.btnAVender.PN_Checked = False
        Me.btnAVender.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btnAVender.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnAVender.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAVender.PN_IsCheck = True
        Me.btnAVender.PN_Style = Nothing
        Me.btnAVender.Rotation = 0R
        Me.btnAVender.Size = New System.Drawing.Size(188, 34)
        Me.btnAVender.TabIndex = 202
        Me.btnAVender.Text = "Venda"
        Me.btnAVender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAVender.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAVender.UseVisualStyleBackColor = False
        '
        'btnACondicional
        '
        Me.btnACondicional.BackColor = System.Drawing.Color.Transparent
        Me.btnACondicional.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnACondicional.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnACondicional.FlatAppearance.BorderSize = 0
        Me.btnACondicional.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnACondicional.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnACondicional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnACondicional.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnACondicional.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnACondicional.ForeColor = System.Drawing.Color.White
        Me.btnACondicional.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.btnACondicional.IconColor = System.Drawing.Color.White
        Me.btnACondicional.IconSize = 24
        Me.btnACondicional.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnACondicional.Location = New System.Drawing.Point(0, 110)
        Me.btnACondicional.Margin = New System.Windows.Forms.Padding(0)
        Me.btnACondicional.Name = "btnACondicional"
        Me.btnACondicional.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnACondicional.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnACondicional.PN_BorderRadius = 0
        Me.btnACondicional.PN_BorderSize = 0
        Me.btnACondicional.PN_Checked = False
        Me.btnACondicional.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnACondicional.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnACondicional.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnACondicional.PN_IsCheck = True
        Me.btnACondicional.PN_Style = Nothing
        Me.btnACondicional.Rotation = 0R
        Me.btnACondicional.Size = New System.Drawing.Size(188, 34)
        Me.btnACondicional.TabIndex = 198
        Me.btnACondicional.Text = "Condicional"
        Me.btnACondicional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnACondicional.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnACondicional.UseVisualStyleBackColor = False
        '
        'btnAPreVenda
        '
        Me.btnAPreVenda.BackColor = System.Drawing.Color.Transparent
        Me.btnAPreVenda.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAPreVenda.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAPreVenda.FlatAppearance.BorderSize = 0
        Me.btnAPreVenda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnAPreVenda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAPreVenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAPreVenda.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAPreVenda.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAPreVenda.ForeColor = System.Drawing.Color.White
        Me.btnAPreVenda.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.btnAPreVenda.IconColor = System.Drawing.Color.White
        Me.btnAPreVenda.IconSize = 24
        Me.btnAPreVenda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAPreVenda.Location = New System.Drawing.Point(0, 76)
        Me.btnAPreVenda.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAPreVenda.Name = "btnAPreVenda"
        Me.btnAPreVenda.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAPreVenda.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAPreVenda.PN_BorderRadius = 0
        Me.btnAPreVenda.PN_BorderSize = 0
        Me.btnAPreVenda.PN_Checked = False
        Me.btnAPreVenda.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAPreVenda.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAPreVenda.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAPreVenda.PN_IsCheck = True
        Me.btnAPreVenda.PN_Style = Nothing
        Me.btnAPreVenda.Rotation = 0R
        Me.btnAPreVenda.Size = New System.Drawing.Size(188, 34)
        Me.btnAPreVenda.TabIndex = 197
        Me.btnAPreVenda.Text = "Pré-Venda"
        Me.btnAPreVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAPreVenda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAPreVenda.UseVisualStyleBackColor = False
        '
        'btnMFechar
        '
        Me.btnMFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMFechar.BackColor = System.Drawing.Color.Transparent
        Me.btnMFechar.FlatAppearance.BorderSize = 0
        Me.btnMFechar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.btnMFechar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.btnMFechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMFechar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMFechar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMFechar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.btnMFechar.IconChar = FontAwesome.Sharp.IconChar.Times
        Me.btnMFechar.IconColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(239, Byte), Integer))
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
        Me.btnMFechar.Visible = False
        '
        'btnAOrcamento
        '
        Me.btnAOrcamento.BackColor = System.Drawing.Color.Transparent
        Me.btnAOrcamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAOrcamento.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOrcamento.FlatAppearance.BorderSize = 0
        Me.btnAOrcamento.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnAOrcamento.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOrcamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAOrcamento.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAOrcamento.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAOrcamento.ForeColor = System.Drawing.Color.White
        Me.btnAOrcamento.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.btnAOrcamento.IconColor = System.Drawing.Color.White
        Me.btnAOrcamento.IconSize = 24
        Me.btnAOrcamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAOrcamento.Location = New System.Drawing.Point(0, 42)
        Me.btnAOrcamento.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAOrcamento.Name = "btnAOrcamento"
        Me.btnAOrcamento.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.btnAOrcamento.PN_BorderBackColor = System.Drawing.Color.Transparent
        Me.btnAOrcamento.PN_BorderRadius = 0
        Me.btnAOrcamento.PN_BorderSize = 0
        Me.btnAOrcamento.PN_Checked = False
        Me.btnAOrcamento.PN_ColorChecked = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOrcamento.PN_ColorCheckedHover = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnAOrcamento.PN_IconColorHover = System.Drawing.Color.Empty
        Me.btnAOrcamento.PN_IsCheck = True
        Me.btnAOrcamento.PN_Style = Nothing
        Me.btnAOrcamento.Rotation = 0R
        Me.btnAOrcamento.Size = New System.Drawing.Size(188, 34)
        Me.btnAOrcamento.TabIndex = 9
        Me.btnAOrcamento.Text = "Orçamento"
        Me.btnAOrcamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAOrcamento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAOrcamento.UseVisualStyleBackColor = False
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
        'pnlBorda
        '
        Me.pnlBorda.BackColor = System.Drawing.Color.Silver
        Me.pnlBorda.Controls.Add(Me.pnlBody)
        Me.pnlBorda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBorda.Location = New System.Drawing.Point(188, 58)
        Me.pnlBorda.Name = "pnlBorda"
        Me.pnlBorda.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlBorda.Size = New System.Drawing.Size(912, 582)
        Me.pnlBorda.TabIndex = 11
        '
        'tTip
        '
        Me.tTip.AutoPopDelay = 5000
        Me.tTip.InitialDelay = 2000
        Me.tTip.ReshowDelay = 100
        '
        'fOperacoesInt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 640)
        Me.Controls.Add(Me.pnlBorda)
        Me.Controls.Add(Me.pnlMenuL)
        Me.Controls.Add(Me.pnlTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fOperacoesInt"
        Me.Text = "Operações Internas"
        Me.pnlTitulo.ResumeLayout(False)
        CType(Me.picLogoIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        CType(Me.grdProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSubtotal.ResumeLayout(False)
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPagamento.ResumeLayout(False)
        Me.pnlMenuL.ResumeLayout(False)
        Me.pnlBorda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
