Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega))
        '
        'txtCPF
        '
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtCPF.Location = New System.Drawing.Point(596, 96)
        Me.txtCPF.MaxLength = 50
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCPF.Size = New System.Drawing.Size(24, 20)
        Me.txtCPF.TabIndex = 327
        Me.txtCPF.Tag = "OBRIGATORIO"
        Me.txtCPF.Text = ""
        Me.txtCPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCPF.Visible = False
        '
        'txtTaxaReal
        '
        Me.txtTaxaReal.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTaxaReal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaReal.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTaxaReal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Nenhum
        Me.txtTaxaReal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaReal.Foco = Controles.TextoNumerico.TipoGotFocus.ApenasCursor
        Me.txtTaxaReal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaReal.ForeColor = System.Drawing.Color.Lavender
        Me.txtTaxaReal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTaxaReal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtTaxaReal.Location = New System.Drawing.Point(524, 96)
        Me.txtTaxaReal.MaxLength = 10
        Me.txtTaxaReal.Name = "txtTaxaReal"
        Me.txtTaxaReal.ReadOnly = True
        Me.txtTaxaReal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTaxaReal.Size = New System.Drawing.Size(60, 20)
        Me.txtTaxaReal.TabIndex = 326
        Me.txtTaxaReal.TabStop = False
        Me.txtTaxaReal.Tag = "OBRIGATORIO"
        Me.txtTaxaReal.Text = "0,00"
        Me.txtTaxaReal.Visible = False
        '
        'lblFormaPgto
        '
        Me.lblFormaPgto.Active = False
        Me.lblFormaPgto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFormaPgto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.lblFormaPgto.BackColor = System.Drawing.SystemColors.Control
        Me.lblFormaPgto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFormaPgto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.lblFormaPgto.CornerRoundingLevel = "0;0;0;0"
        Me.lblFormaPgto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFormaPgto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblFormaPgto.DisabledGradient = True
        Me.lblFormaPgto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblFormaPgto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblFormaPgto.DownGradient = True
        Me.lblFormaPgto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.lblFormaPgto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.lblFormaPgto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.lblFormaPgto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.lblFormaPgto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormaPgto.ForeColor = System.Drawing.Color.White
        Me.lblFormaPgto.Gradient = True
        Me.lblFormaPgto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblFormaPgto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblFormaPgto.Location = New System.Drawing.Point(36, 186)
        Me.lblFormaPgto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblFormaPgto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblFormaPgto.MouseInGradient = True
        Me.lblFormaPgto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lblFormaPgto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblFormaPgto.Name = "lblFormaPgto"
        Me.lblFormaPgto.Size = New System.Drawing.Size(72, 24)
        Me.lblFormaPgto.TabIndex = 444
        Me.lblFormaPgto.Text = "Pgto.:"
        Me.lblFormaPgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFormaPgto.TextMargins = "0;0;0;0"
        Me.lblFormaPgto.TextWrap = True
        Me.lblFormaPgto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'txtFormaPgto
        '
        Me.txtFormaPgto.Active = False
        Me.txtFormaPgto.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtFormaPgto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.txtFormaPgto.BackColor = System.Drawing.SystemColors.Control
        Me.txtFormaPgto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFormaPgto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtFormaPgto.CornerRoundingLevel = "0;0;0;0"
        Me.txtFormaPgto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFormaPgto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtFormaPgto.DisabledGradient = True
        Me.txtFormaPgto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFormaPgto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtFormaPgto.DownGradient = True
        Me.txtFormaPgto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtFormaPgto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtFormaPgto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.txtFormaPgto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.txtFormaPgto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormaPgto.ForeColor = System.Drawing.Color.White
        Me.txtFormaPgto.Gradient = True
        Me.txtFormaPgto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFormaPgto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.txtFormaPgto.Location = New System.Drawing.Point(132, 186)
        Me.txtFormaPgto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtFormaPgto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtFormaPgto.MouseInGradient = True
        Me.txtFormaPgto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtFormaPgto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtFormaPgto.Name = "txtFormaPgto"
        Me.txtFormaPgto.Size = New System.Drawing.Size(168, 24)
        Me.txtFormaPgto.TabIndex = 445
        Me.txtFormaPgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtFormaPgto.TextMargins = "0;0;0;0"
        Me.txtFormaPgto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'lbHoraPedido
        '
        Me.lbHoraPedido.Active = False
        Me.lbHoraPedido.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbHoraPedido.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.lbHoraPedido.BackColor = System.Drawing.SystemColors.Control
        Me.lbHoraPedido.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbHoraPedido.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.lbHoraPedido.CornerRoundingLevel = "0;0;0;0"
        Me.lbHoraPedido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbHoraPedido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lbHoraPedido.DisabledGradient = True
        Me.lbHoraPedido.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbHoraPedido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lbHoraPedido.DownGradient = True
        Me.lbHoraPedido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.lbHoraPedido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.lbHoraPedido.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.lbHoraPedido.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.lbHoraPedido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHoraPedido.ForeColor = System.Drawing.Color.White
        Me.lbHoraPedido.Gradient = True
        Me.lbHoraPedido.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lbHoraPedido.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lbHoraPedido.Location = New System.Drawing.Point(36, 216)
        Me.lbHoraPedido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbHoraPedido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lbHoraPedido.MouseInGradient = True
        Me.lbHoraPedido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lbHoraPedido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbHoraPedido.Name = "lbHoraPedido"
        Me.lbHoraPedido.Size = New System.Drawing.Size(72, 24)
        Me.lbHoraPedido.TabIndex = 446
        Me.lbHoraPedido.Text = "Hora:"
        Me.lbHoraPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbHoraPedido.TextMargins = "0;0;0;0"
        Me.lbHoraPedido.TextWrap = True
        Me.lbHoraPedido.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'txtHoraPedido
        '
        Me.txtHoraPedido.Active = False
        Me.txtHoraPedido.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtHoraPedido.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.txtHoraPedido.BackColor = System.Drawing.SystemColors.Control
        Me.txtHoraPedido.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHoraPedido.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtHoraPedido.CornerRoundingLevel = "0;0;0;0"
        Me.txtHoraPedido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHoraPedido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHoraPedido.DisabledGradient = True
        Me.txtHoraPedido.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHoraPedido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHoraPedido.DownGradient = True
        Me.txtHoraPedido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtHoraPedido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtHoraPedido.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.txtHoraPedido.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.txtHoraPedido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPedido.ForeColor = System.Drawing.Color.White
        Me.txtHoraPedido.Gradient = True
        Me.txtHoraPedido.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtHoraPedido.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.txtHoraPedido.Location = New System.Drawing.Point(132, 216)
        Me.txtHoraPedido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHoraPedido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHoraPedido.MouseInGradient = True
        Me.txtHoraPedido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtHoraPedido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtHoraPedido.Name = "txtHoraPedido"
        Me.txtHoraPedido.Size = New System.Drawing.Size(168, 24)
        Me.txtHoraPedido.TabIndex = 447
        Me.txtHoraPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtHoraPedido.TextMargins = "0;0;0;0"
        Me.txtHoraPedido.TextWrap = True
        Me.txtHoraPedido.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'lblTempo
        '
        Me.lblTempo.Active = False
        Me.lblTempo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.lblTempo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTempo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTempo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.lblTempo.CornerRoundingLevel = "0;0;0;0"
        Me.lblTempo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTempo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTempo.DisabledGradient = True
        Me.lblTempo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTempo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTempo.DownGradient = True
        Me.lblTempo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.lblTempo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.lblTempo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.lblTempo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.lblTempo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempo.ForeColor = System.Drawing.Color.White
        Me.lblTempo.Gradient = True
        Me.lblTempo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblTempo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblTempo.Location = New System.Drawing.Point(36, 246)
        Me.lblTempo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTempo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTempo.MouseInGradient = True
        Me.lblTempo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lblTempo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(72, 24)
        Me.lblTempo.TabIndex = 448
        Me.lblTempo.Text = "Tempo:"
        Me.lblTempo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTempo.TextMargins = "0;0;0;0"
        Me.lblTempo.TextWrap = True
        Me.lblTempo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'txtTempo
        '
        Me.txtTempo.Active = False
        Me.txtTempo.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtTempo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.txtTempo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTempo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTempo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtTempo.CornerRoundingLevel = "0;0;0;0"
        Me.txtTempo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTempo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempo.DisabledGradient = True
        Me.txtTempo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTempo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempo.DownGradient = True
        Me.txtTempo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtTempo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtTempo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.txtTempo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.txtTempo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempo.ForeColor = System.Drawing.Color.White
        Me.txtTempo.Gradient = True
        Me.txtTempo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTempo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.txtTempo.Location = New System.Drawing.Point(132, 246)
        Me.txtTempo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTempo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempo.MouseInGradient = True
        Me.txtTempo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtTempo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtTempo.Name = "txtTempo"
        Me.txtTempo.Size = New System.Drawing.Size(168, 24)
        Me.txtTempo.TabIndex = 449
        Me.txtTempo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTempo.TextMargins = "0;0;0;0"
        Me.txtTempo.TextWrap = True
        Me.txtTempo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'lblEntregador
        '
        Me.lblEntregador.Active = False
        Me.lblEntregador.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEntregador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.lblEntregador.BackColor = System.Drawing.SystemColors.Control
        Me.lblEntregador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEntregador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.lblEntregador.CornerRoundingLevel = "0;0;0;0"
        Me.lblEntregador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEntregador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblEntregador.DisabledGradient = True
        Me.lblEntregador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblEntregador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblEntregador.DownGradient = True
        Me.lblEntregador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.lblEntregador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.lblEntregador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.lblEntregador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.lblEntregador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntregador.ForeColor = System.Drawing.Color.White
        Me.lblEntregador.Gradient = True
        Me.lblEntregador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblEntregador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblEntregador.Location = New System.Drawing.Point(36, 276)
        Me.lblEntregador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblEntregador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblEntregador.MouseInGradient = True
        Me.lblEntregador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lblEntregador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblEntregador.Name = "lblEntregador"
        Me.lblEntregador.Size = New System.Drawing.Size(72, 24)
        Me.lblEntregador.TabIndex = 450
        Me.lblEntregador.Text = "Entreg.:"
        Me.lblEntregador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEntregador.TextMargins = "0;0;0;0"
        Me.lblEntregador.TextWrap = True
        Me.lblEntregador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'txtEntregador
        '
        Me.txtEntregador.Active = False
        Me.txtEntregador.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtEntregador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.txtEntregador.BackColor = System.Drawing.SystemColors.Control
        Me.txtEntregador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEntregador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtEntregador.CornerRoundingLevel = "0;0;0;0"
        Me.txtEntregador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEntregador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEntregador.DisabledGradient = True
        Me.txtEntregador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEntregador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEntregador.DownGradient = True
        Me.txtEntregador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtEntregador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtEntregador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.txtEntregador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.txtEntregador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntregador.ForeColor = System.Drawing.Color.White
        Me.txtEntregador.Gradient = True
        Me.txtEntregador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtEntregador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.txtEntregador.Location = New System.Drawing.Point(132, 276)
        Me.txtEntregador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEntregador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEntregador.MouseInGradient = True
        Me.txtEntregador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtEntregador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtEntregador.Name = "txtEntregador"
        Me.txtEntregador.Size = New System.Drawing.Size(168, 24)
        Me.txtEntregador.TabIndex = 451
        Me.txtEntregador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtEntregador.TextMargins = "0;0;0;0"
        Me.txtEntregador.TextWrap = True
        Me.txtEntregador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PBLogoNFD
        '
        Me.PBLogoNFD.Active = False
        Me.PBLogoNFD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBLogoNFD.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.PBLogoNFD.BackColor = System.Drawing.SystemColors.Control
        Me.PBLogoNFD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBLogoNFD.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PBLogoNFD.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogoNFD.CornerRoundingLevel = "0;0;0;0"
        Me.PBLogoNFD.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBLogoNFD.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.DisabledGradient = True
        Me.PBLogoNFD.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogoNFD.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBLogoNFD.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogoNFD.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBLogoNFD.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.PBLogoNFD.EnableDownProperties = False
        Me.PBLogoNFD.EnableMouseInProperties = False
        Me.PBLogoNFD.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.PBLogoNFD.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLogoNFD.ForeColor = System.Drawing.Color.White
        Me.PBLogoNFD.Gradient = True
        Me.PBLogoNFD.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogoNFD.Image = CType(resources.GetObject("PBLogoNFD.Image"), System.Drawing.Image)
        Me.PBLogoNFD.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessIncrease
        Me.PBLogoNFD.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessDecrease
        Me.PBLogoNFD.ImageMargins = "5;2;5;5"
        Me.PBLogoNFD.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogoNFD.Location = New System.Drawing.Point(8, 531)
        Me.PBLogoNFD.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MakeMenuButton
        Me.PBLogoNFD.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PBLogoNFD.MenuSidebar = True
        Me.PBLogoNFD.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBLogoNFD.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogoNFD.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogoNFD.Name = "PBLogoNFD"
        Me.PBLogoNFD.ShowDefaultBorder = False
        Me.PBLogoNFD.ShowFocusBorder = False
        Me.PBLogoNFD.Size = New System.Drawing.Size(320, 80)
        Me.PBLogoNFD.TabIndex = 452
        Me.PBLogoNFD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBLogoNFD.TextMargins = "6;5;0;0"
        Me.PBLogoNFD.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PBLogo2NFD
        '
        Me.PBLogo2NFD.Active = False
        Me.PBLogo2NFD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBLogo2NFD.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.PBLogo2NFD.BackColor = System.Drawing.Color.White
        Me.PBLogo2NFD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBLogo2NFD.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PBLogo2NFD.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogo2NFD.CornerRoundingLevel = "0;0;0;0"
        Me.PBLogo2NFD.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBLogo2NFD.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogo2NFD.DisabledGradient = True
        Me.PBLogo2NFD.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogo2NFD.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogo2NFD.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBLogo2NFD.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogo2NFD.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogo2NFD.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogo2NFD.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBLogo2NFD.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogo2NFD.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.PBLogo2NFD.EnableDownProperties = False
        Me.PBLogo2NFD.EnableMouseInProperties = False
        Me.PBLogo2NFD.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.PBLogo2NFD.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLogo2NFD.ForeColor = System.Drawing.Color.White
        Me.PBLogo2NFD.Gradient = True
        Me.PBLogo2NFD.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogo2NFD.Image = CType(resources.GetObject("PBLogo2NFD.Image"), System.Drawing.Image)
        Me.PBLogo2NFD.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessIncrease
        Me.PBLogo2NFD.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessDecrease
        Me.PBLogo2NFD.ImageMargins = "5;2;5;5"
        Me.PBLogo2NFD.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogo2NFD.Location = New System.Drawing.Point(8, 531)
        Me.PBLogo2NFD.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MakeMenuButton
        Me.PBLogo2NFD.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogo2NFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PBLogo2NFD.MenuSidebar = True
        Me.PBLogo2NFD.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogo2NFD.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBLogo2NFD.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogo2NFD.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogo2NFD.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogo2NFD.Name = "PBLogo2NFD"
        Me.PBLogo2NFD.ShowDefaultBorder = False
        Me.PBLogo2NFD.ShowFocusBorder = False
        Me.PBLogo2NFD.Size = New System.Drawing.Size(320, 80)
        Me.PBLogo2NFD.TabIndex = 452
        Me.PBLogo2NFD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBLogo2NFD.TextMargins = "6;5;0;0"
        Me.PBLogo2NFD.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.PwbAlerta)
        Me.Panel1.Controls.Add(Me.PControl_Cliente)
        Me.Panel1.Controls.Add(Me.GBoxProdutos)
        Me.Panel1.Location = New System.Drawing.Point(1, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 623)
        Me.Panel1.TabIndex = 1
        '
        'PwbAlerta
        '
        Me.PwbAlerta.Active = False
        Me.PwbAlerta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PwbAlerta.BackColor = System.Drawing.Color.Red
        Me.PwbAlerta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbAlerta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Sunken_Inner_Raised_Outer
        Me.PwbAlerta.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAlerta.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAlerta.DisabledFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAlerta.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAlerta.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAlerta.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAlerta.DownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAlerta.DownFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAlerta.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAlerta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.PwbAlerta.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAlerta.ForeColor = System.Drawing.Color.White
        Me.PwbAlerta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAlerta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessIncrease
        Me.PwbAlerta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.BrightnessDecrease
        Me.PwbAlerta.ImageIndex = 0
        Me.PwbAlerta.ImageMargins = "5;4;5;5"
        Me.PwbAlerta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAlerta.Location = New System.Drawing.Point(90, 240)
        Me.PwbAlerta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.MakeMenuButton
        Me.PwbAlerta.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAlerta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8, Me.PowerButtonMenuItem9, Me.PowerButtonMenuItem10})
        Me.PwbAlerta.MenuSidebar = True
        Me.PwbAlerta.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbAlerta.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAlerta.Name = "PwbAlerta"
        Me.PwbAlerta.ShowDefaultBorder = False
        Me.PwbAlerta.ShowFocusBorder = False
        Me.PwbAlerta.Size = New System.Drawing.Size(508, 32)
        Me.PwbAlerta.TabIndex = 453
        Me.PwbAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        Me.PwbAlerta.TextMargins = "0;0;0;0"
        Me.PwbAlerta.Visible = False
        Me.PwbAlerta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonMenuItem8
        '
        Me.PowerButtonMenuItem8.Index = 0
        Me.PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem8.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem8.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem8.Text = "&Clientes"
        '
        'PowerButtonMenuItem9
        '
        Me.PowerButtonMenuItem9.Index = 1
        Me.PowerButtonMenuItem9.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem10
        '
        Me.PowerButtonMenuItem10.Index = 2
        Me.PowerButtonMenuItem10.Text = "&Produtos"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.IO3)
        Me.Panel2.Controls.Add(Me.IO1)
        Me.Panel2.Controls.Add(Me.txtContadorInteiros)
        Me.Panel2.Controls.Add(Me.txtServico)
        Me.Panel2.Controls.Add(Me.lblPedido)
        Me.Panel2.Controls.Add(Me.txtPedido)
        Me.Panel2.Controls.Add(Me.lbHoraPedido)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.lblFormaPgto)
        Me.Panel2.Controls.Add(Me.txtHoraPedido)
        Me.Panel2.Controls.Add(Me.lblTaxaEntrega)
        Me.Panel2.Controls.Add(Me.lblEntregador)
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.txtEntregador)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.txtInputDado)
        Me.Panel2.Controls.Add(Me.txtFormaPgto)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.PBOperacoes)
        Me.Panel2.Controls.Add(Me.lblTempo)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.txtTempo)
        Me.Panel2.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel2.Controls.Add(Me.lblSubtotal)
        Me.Panel2.Controls.Add(Me.PBExibicao)
        Me.Panel2.Controls.Add(Me.PBLogo2NFD)
        Me.Panel2.Controls.Add(Me.PBLogoNFD)
        Me.Panel2.Location = New System.Drawing.Point(687, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 623)
        Me.Panel2.TabIndex = 0
        '
        'txtContadorInteiros
        '
        Me.txtContadorInteiros.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.txtContadorInteiros.BackColor = System.Drawing.Color.Red
        Me.txtContadorInteiros.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContadorInteiros.ForeColor = System.Drawing.Color.White
        Me.txtContadorInteiros.Location = New System.Drawing.Point(328, 229)
        Me.txtContadorInteiros.Name = "txtContadorInteiros"
        Me.txtContadorInteiros.Size = New System.Drawing.Size(136, 20)
        Me.txtContadorInteiros.TabIndex = 459
        Me.txtContadorInteiros.Text = "Contador Inteiros"
        Me.txtContadorInteiros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtContadorInteiros.Visible = False
        '
        'txtServico
        '
        Me.txtServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.txtServico.BackColor = System.Drawing.Color.Red
        Me.txtServico.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServico.ForeColor = System.Drawing.Color.White
        Me.txtServico.Location = New System.Drawing.Point(328, 253)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(136, 20)
        Me.txtServico.TabIndex = 458
        Me.txtServico.Text = "Serviço"
        Me.txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtServico.Visible = False
        '
        'lblPedido
        '
        Me.lblPedido.Active = False
        Me.lblPedido.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPedido.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.lblPedido.BackColor = System.Drawing.SystemColors.Control
        Me.lblPedido.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPedido.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.lblPedido.CornerRoundingLevel = "0;0;0;0"
        Me.lblPedido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPedido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblPedido.DisabledGradient = True
        Me.lblPedido.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblPedido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblPedido.DownGradient = True
        Me.lblPedido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.lblPedido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.lblPedido.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.lblPedido.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.lblPedido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedido.ForeColor = System.Drawing.Color.White
        Me.lblPedido.Gradient = True
        Me.lblPedido.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblPedido.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblPedido.Location = New System.Drawing.Point(36, 156)
        Me.lblPedido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblPedido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblPedido.MouseInGradient = True
        Me.lblPedido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lblPedido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblPedido.Name = "lblPedido"
        Me.lblPedido.Size = New System.Drawing.Size(72, 24)
        Me.lblPedido.TabIndex = 453
        Me.lblPedido.Text = "Pedido:"
        Me.lblPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPedido.TextMargins = "0;0;0;0"
        Me.lblPedido.TextWrap = True
        Me.lblPedido.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'txtPedido
        '
        Me.txtPedido.Active = False
        Me.txtPedido.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtPedido.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.txtPedido.BackColor = System.Drawing.SystemColors.Control
        Me.txtPedido.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPedido.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtPedido.CornerRoundingLevel = "0;0;0;0"
        Me.txtPedido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPedido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtPedido.DisabledGradient = True
        Me.txtPedido.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPedido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtPedido.DownGradient = True
        Me.txtPedido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtPedido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtPedido.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down__Diagonal1
        Me.txtPedido.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.NotSet
        Me.txtPedido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.ForeColor = System.Drawing.Color.White
        Me.txtPedido.Gradient = True
        Me.txtPedido.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtPedido.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.txtPedido.Location = New System.Drawing.Point(132, 156)
        Me.txtPedido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPedido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtPedido.MouseInGradient = True
        Me.txtPedido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtPedido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Size = New System.Drawing.Size(168, 24)
        Me.txtPedido.TabIndex = 454
        Me.txtPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPedido.TextMargins = "0;0;0;0"
        Me.txtPedido.TextWrap = True
        Me.txtPedido.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbMenuConfiguracoes
        '
        Me.PbMenuConfiguracoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Text
        Me.PbMenuConfiguracoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuConfiguracoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuConfiguracoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    End Sub

#End Region
End Class
