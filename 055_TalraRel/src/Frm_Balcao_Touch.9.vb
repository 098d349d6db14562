Partial Class Frm_Balcao_Touch
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Balcao_Touch))

		'
		'PwbMaisVendidos
		'
		Me.PwbMaisVendidos.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PwbMaisVendidos.CornerRoundingLevel = "2;2;2;2"
		Me.PwbMaisVendidos.CornerStyle = "2;2;2;2"
		Me.PwbMaisVendidos.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PwbMaisVendidos.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.PwbMaisVendidos.DisabledGradient = True
		Me.PwbMaisVendidos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(210, Byte), CType(105, Byte), CType(30, Byte))
		Me.PwbMaisVendidos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(240, Byte), CType(230, Byte), CType(140, Byte))
		Me.PwbMaisVendidos.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PwbMaisVendidos.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.PwbMaisVendidos.DownGradient = True
		Me.PwbMaisVendidos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
		Me.PwbMaisVendidos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
		Me.PwbMaisVendidos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PwbMaisVendidos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PwbMaisVendidos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PwbMaisVendidos.ForeColor = System.Drawing.Color.Navy
		Me.PwbMaisVendidos.Gradient = True
		Me.PwbMaisVendidos.GradientColor1 = System.Drawing.Color.FromArgb(CType(210, Byte), CType(105, Byte), CType(30, Byte))
		Me.PwbMaisVendidos.GradientColor2 = System.Drawing.Color.FromArgb(CType(240, Byte), CType(230, Byte), CType(140, Byte))
		Me.PwbMaisVendidos.Image = CType(resources.GetObject("PwbMaisVendidos.Image"), System.Drawing.Image)
		Me.PwbMaisVendidos.ImageMargins = "0;0;0;0"
		Me.PwbMaisVendidos.Location = New System.Drawing.Point(534, 199)
		Me.PwbMaisVendidos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(105, Byte), CType(105, Byte), CType(105, Byte))
		Me.PwbMaisVendidos.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.PwbMaisVendidos.MouseInForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PwbMaisVendidos.MouseInGradient = True
		Me.PwbMaisVendidos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
		Me.PwbMaisVendidos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
		Me.PwbMaisVendidos.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PwbMaisVendidos.Name = "PwbMaisVendidos"
		Me.PwbMaisVendidos.ShowDefaultBorder = False
		Me.PwbMaisVendidos.ShowFocusBorder = False
		Me.PwbMaisVendidos.Size = New System.Drawing.Size(48, 64)
		Me.PwbMaisVendidos.TabIndex = 259
		Me.PwbMaisVendidos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PwbMaisVendidos.TextMargins = "0;0;0;0"
		Me.PwbMaisVendidos.TextWrap = True
		Me.PwbMaisVendidos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'Panel3
		'
		Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
		Me.Panel3.Controls.Add(Me.txtTotal)
		Me.Panel3.Controls.Add(Me.txtSubtotal)
		Me.Panel3.Controls.Add(Me.lblSubtotal)
		Me.Panel3.Controls.Add(Me.txtDesconto)
		Me.Panel3.Controls.Add(Me.lblDesconto)
		Me.Panel3.Controls.Add(Me.lblServico)
		Me.Panel3.Controls.Add(Me.txtServico)
		Me.Panel3.Controls.Add(Me.lblTotal)
		Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(62, Byte), Integer))
		Me.Panel3.Location = New System.Drawing.Point(0, 556)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(416, 120)
		Me.Panel3.TabIndex = 230
		'
		'txtTotal
		'
		Me.txtTotal.Active = False
		Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.txtTotal.BackColor = System.Drawing.SystemColors.Control
		Me.txtTotal.Bevel = 0
		Me.txtTotal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.txtTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.txtTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.txtTotal.CornerRoundingLevel = "0;0;0;0"
		Me.txtTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.txtTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtTotal.DisabledGradient = True
		Me.txtTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.txtTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtTotal.DownGradient = True
		Me.txtTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.txtTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.txtTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.txtTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.txtTotal.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTotal.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.txtTotal.Gradient = True
		Me.txtTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.txtTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
		Me.txtTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.txtTotal.Location = New System.Drawing.Point(136, 60)
		Me.txtTotal.Menu = True
		Me.txtTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.txtTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.txtTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.txtTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.txtTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtTotal.MouseInGradient = True
		Me.txtTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.txtTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.txtTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.txtTotal.Name = "txtTotal"
		Me.txtTotal.ShowDefaultBorder = False
		Me.txtTotal.ShowFocusBorder = False
		Me.txtTotal.ShowMenuButtonTriangle = False
		Me.txtTotal.Size = New System.Drawing.Size(255, 48)
		Me.txtTotal.TabIndex = 249
		Me.txtTotal.Text = "0,00"
		Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtTotal.TextMargins = "0;0;0;0"
		Me.txtTotal.TextWrap = True
		Me.txtTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'txtSubtotal
		'
		Me.txtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtSubtotal.BackColor = System.Drawing.Color.Transparent
		Me.txtSubtotal.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSubtotal.ForeColor = System.Drawing.Color.LavenderBlush
		Me.txtSubtotal.Location = New System.Drawing.Point(293, 8)
		Me.txtSubtotal.Name = "txtSubtotal"
		Me.txtSubtotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txtSubtotal.Size = New System.Drawing.Size(96, 22)
		Me.txtSubtotal.TabIndex = 245
		Me.txtSubtotal.Text = "0,00"
		'
		'lblSubtotal
		'
		Me.lblSubtotal.BackColor = System.Drawing.Color.Transparent
		Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSubtotal.ForeColor = System.Drawing.Color.LavenderBlush
		Me.lblSubtotal.Location = New System.Drawing.Point(29, 8)
		Me.lblSubtotal.Name = "lblSubtotal"
		Me.lblSubtotal.TabIndex = 244
		Me.lblSubtotal.Text = "Subtotal"
		'
		'txtDesconto
		'
		Me.txtDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtDesconto.BackColor = System.Drawing.Color.Transparent
		Me.txtDesconto.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDesconto.ForeColor = System.Drawing.Color.Yellow
		Me.txtDesconto.Location = New System.Drawing.Point(293, 34)
		Me.txtDesconto.Name = "txtDesconto"
		Me.txtDesconto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txtDesconto.Size = New System.Drawing.Size(96, 22)
		Me.txtDesconto.TabIndex = 247
		Me.txtDesconto.Text = "0,00"
		'
		'lblDesconto
		'
		Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lblDesconto.BackColor = System.Drawing.Color.Transparent
		Me.lblDesconto.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesconto.ForeColor = System.Drawing.Color.Yellow
		Me.lblDesconto.Location = New System.Drawing.Point(29, 33)
		Me.lblDesconto.Name = "lblDesconto"
		Me.lblDesconto.TabIndex = 246
		Me.lblDesconto.Text = "Desconto"
		'
		'lblServico
		'
		Me.lblServico.BackColor = System.Drawing.Color.Transparent
		Me.lblServico.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblServico.ForeColor = System.Drawing.Color.LavenderBlush
		Me.lblServico.Location = New System.Drawing.Point(29, 33)
		Me.lblServico.Name = "lblServico"
		Me.lblServico.Size = New System.Drawing.Size(104, 23)
		Me.lblServico.TabIndex = 250
		Me.lblServico.Text = "Servico"
		Me.lblServico.Visible = False
		'
		'txtServico
		'
		Me.txtServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtServico.BackColor = System.Drawing.Color.Transparent
		Me.txtServico.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtServico.ForeColor = System.Drawing.Color.LavenderBlush
		Me.txtServico.Location = New System.Drawing.Point(293, 34)
		Me.txtServico.Name = "txtServico"
		Me.txtServico.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.txtServico.Size = New System.Drawing.Size(96, 22)
		Me.txtServico.TabIndex = 251
		Me.txtServico.Text = "0,00"
		Me.txtServico.Visible = False
		'
		'lblTotal
		'
		Me.lblTotal.Active = False
		Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lblTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotal.Bevel = 0
		Me.lblTotal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.lblTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.lblTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.lblTotal.CornerRoundingLevel = "0;0;0;0"
		Me.lblTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.lblTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblTotal.DisabledGradient = True
		Me.lblTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lblTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblTotal.DownGradient = True
		Me.lblTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.lblTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.lblTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.lblTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.lblTotal.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotal.ForeColor = System.Drawing.Color.White
		Me.lblTotal.Gradient = True
		Me.lblTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
		Me.lblTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
		Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblTotal.Location = New System.Drawing.Point(24, 60)
		Me.lblTotal.Menu = True
		Me.lblTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.lblTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.lblTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.lblTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.lblTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblTotal.MouseInGradient = True
		Me.lblTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.lblTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.lblTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.ShowDefaultBorder = False
		Me.lblTotal.ShowFocusBorder = False
		Me.lblTotal.ShowMenuButtonTriangle = False
		Me.lblTotal.Size = New System.Drawing.Size(120, 48)
		Me.lblTotal.TabIndex = 248
		Me.lblTotal.Text = "Total"
		Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblTotal.TextMargins = "0;0;0;0"
		Me.lblTotal.TextWrap = True
		Me.lblTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'Panel1
		'
		Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
		Me.Panel1.Controls.Add(Me.lblCupons)
		Me.Panel1.Controls.Add(Me.txtMesa)
		Me.Panel1.Controls.Add(Me.PowerButton1)
		Me.Panel1.Controls.Add(Me.PowerButton7)
		Me.Panel1.Controls.Add(Me.PowerButton6)
		Me.Panel1.Controls.Add(Me.PowerButton4)
		Me.Panel1.Controls.Add(Me.PbHEndereco)
		Me.Panel1.Controls.Add(Me.PWBtListaSobe)
		Me.Panel1.Controls.Add(Me.PWBtListaDesce)
		Me.Panel1.Controls.Add(Me.lstProduto)
		Me.Panel1.Controls.Add(Me.PWBtMais1)
		Me.Panel1.Controls.Add(Me.PWBtMenos2)
		Me.Panel1.Controls.Add(Me.PWBtMenos1)
		Me.Panel1.Controls.Add(Me.lblItens)
		Me.Panel1.Controls.Add(Me.lblOperacao)
		Me.Panel1.Controls.Add(Me.PbAtendenteCodigo)
		Me.Panel1.Controls.Add(Me.PbAtendenteNome)
		Me.Panel1.Controls.Add(Me.lblQtde)
		Me.Panel1.Controls.Add(Me.Label9)
		Me.Panel1.Controls.Add(Me.PWBtMais2)
		Me.Panel1.Controls.Add(Me.lblObservacao)
		Me.Panel1.Controls.Add(Me.Label11)
		Me.Panel1.Controls.Add(Me.txtCodBarra)
		Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(62, Byte), Integer))
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(416, 592)
		Me.Panel1.TabIndex = 1
		'
		'lblCupons
		'
		Me.lblCupons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblCupons.BackColor = System.Drawing.Color.Transparent
		Me.lblCupons.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCupons.ForeColor = System.Drawing.Color.Cyan
		Me.lblCupons.Location = New System.Drawing.Point(152, 496)
		Me.lblCupons.Name = "lblCupons"
		Me.lblCupons.Size = New System.Drawing.Size(97, 27)
		Me.lblCupons.TabIndex = 400
		Me.lblCupons.Text = "Cupons"
		'
		'txtMesa
		'
		Me.txtMesa.Active = False
		Me.txtMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtMesa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.txtMesa.BackColor = System.Drawing.SystemColors.Control
		Me.txtMesa.Bevel = 0
		Me.txtMesa.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.txtMesa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.txtMesa.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.txtMesa.CornerRoundingLevel = "0;0;0;0"
		Me.txtMesa.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.txtMesa.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtMesa.DisabledGradient = True
		Me.txtMesa.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.txtMesa.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtMesa.DownGradient = True
		Me.txtMesa.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.txtMesa.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.txtMesa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.txtMesa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.txtMesa.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMesa.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.txtMesa.Gradient = True
		Me.txtMesa.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.txtMesa.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.txtMesa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.txtMesa.Location = New System.Drawing.Point(112, 400)
		Me.txtMesa.Menu = True
		Me.txtMesa.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.txtMesa.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.txtMesa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.txtMesa.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.txtMesa.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.txtMesa.MouseInGradient = True
		Me.txtMesa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.txtMesa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.txtMesa.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.txtMesa.Name = "txtMesa"
		Me.txtMesa.ShowDefaultBorder = False
		Me.txtMesa.ShowFocusBorder = False
		Me.txtMesa.ShowMenuButtonTriangle = False
		Me.txtMesa.Size = New System.Drawing.Size(280, 32)
		Me.txtMesa.TabIndex = 365
		Me.txtMesa.TabStop = False
		Me.txtMesa.Text = "0"
		Me.txtMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.txtMesa.TextMargins = "0;0;0;0"
		Me.txtMesa.TextWrap = True
		Me.txtMesa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PowerButton1
		'
		Me.PowerButton1.Active = False
		Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton1.Bevel = 0
		Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
		Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton1.DisabledGradient = True
		Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton1.DownGradient = True
		Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton1.ForeColor = System.Drawing.Color.White
		Me.PowerButton1.Gradient = True
		Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PowerButton1.Location = New System.Drawing.Point(336, 0)
		Me.PowerButton1.Menu = True
		Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton1.MouseInGradient = True
		Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton1.Name = "PowerButton1"
		Me.PowerButton1.ShowDefaultBorder = False
		Me.PowerButton1.ShowMenuButtonTriangle = False
		Me.PowerButton1.Size = New System.Drawing.Size(80, 21)
		Me.PowerButton1.TabIndex = 401
		Me.PowerButton1.TabStop = False
		Me.PowerButton1.Text = "Un"
		Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton1.TextMargins = "14;0;0;0"
		Me.PowerButton1.TextWrap = True
		Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PowerButton7
		'
		Me.PowerButton7.Active = False
		Me.PowerButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton7.Bevel = 0
		Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton7.CornerRoundingLevel = "0;0;0;0"
		Me.PowerButton7.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton7.DisabledGradient = True
		Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton7.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton7.DownGradient = True
		Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PowerButton7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton7.ForeColor = System.Drawing.Color.White
		Me.PowerButton7.Gradient = True
		Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PowerButton7.Location = New System.Drawing.Point(294, 0)
		Me.PowerButton7.Menu = True
		Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.PowerButton7.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton7.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton7.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton7.MouseInGradient = True
		Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton7.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton7.Name = "PowerButton7"
		Me.PowerButton7.ShowDefaultBorder = False
		Me.PowerButton7.ShowMenuButtonTriangle = False
		Me.PowerButton7.Size = New System.Drawing.Size(42, 21)
		Me.PowerButton7.TabIndex = 399
		Me.PowerButton7.TabStop = False
		Me.PowerButton7.Text = "It."
		Me.PowerButton7.TextMargins = "0;0;0;0"
		Me.PowerButton7.TextWrap = True
		Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PowerButton6
		'
		Me.PowerButton6.Active = False
		Me.PowerButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton6.Bevel = 0
		Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton6.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton6.CornerRoundingLevel = "0;0;0;0"
		Me.PowerButton6.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton6.DisabledGradient = True
		Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton6.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton6.DownGradient = True
		Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PowerButton6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton6.ForeColor = System.Drawing.Color.White
		Me.PowerButton6.Gradient = True
		Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PowerButton6.Location = New System.Drawing.Point(152, 0)
		Me.PowerButton6.Menu = True
		Me.PowerButton6.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.PowerButton6.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton6.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton6.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton6.MouseInGradient = True
		Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton6.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton6.Name = "PowerButton6"
		Me.PowerButton6.ShowDefaultBorder = False
		Me.PowerButton6.ShowMenuButtonTriangle = False
		Me.PowerButton6.Size = New System.Drawing.Size(64, 21)
		Me.PowerButton6.TabIndex = 398
		Me.PowerButton6.TabStop = False
		Me.PowerButton6.Text = "Qtde"
		Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PowerButton6.TextMargins = "0;0;0;0"
		Me.PowerButton6.TextWrap = True
		Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PowerButton4
		'
		Me.PowerButton4.Active = False
		Me.PowerButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton4.Bevel = 0
		Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton4.CornerRoundingLevel = "0;0;0;0"
		Me.PowerButton4.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton4.DisabledGradient = True
		Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton4.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton4.DownGradient = True
		Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PowerButton4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton4.ForeColor = System.Drawing.Color.White
		Me.PowerButton4.Gradient = True
		Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PowerButton4.Location = New System.Drawing.Point(216, 0)
		Me.PowerButton4.Menu = True
		Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.PowerButton4.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PowerButton4.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PowerButton4.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton4.MouseInGradient = True
		Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PowerButton4.Name = "PowerButton4"
		Me.PowerButton4.ShowDefaultBorder = False
		Me.PowerButton4.ShowMenuButtonTriangle = False
		Me.PowerButton4.Size = New System.Drawing.Size(78, 21)
		Me.PowerButton4.TabIndex = 397
		Me.PowerButton4.TabStop = False
		Me.PowerButton4.Text = "Valor"
		Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PowerButton4.TextMargins = "0;0;0;0"
		Me.PowerButton4.TextWrap = True
		Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PbHEndereco
		'
		Me.PbHEndereco.Active = False
		Me.PbHEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PbHEndereco.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PbHEndereco.BackColor = System.Drawing.SystemColors.Control
		Me.PbHEndereco.Bevel = 0
		Me.PbHEndereco.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PbHEndereco.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PbHEndereco.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PbHEndereco.CornerRoundingLevel = "0;0;0;0"
		Me.PbHEndereco.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PbHEndereco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PbHEndereco.DisabledGradient = True
		Me.PbHEndereco.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PbHEndereco.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PbHEndereco.DownGradient = True
		Me.PbHEndereco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PbHEndereco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PbHEndereco.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PbHEndereco.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PbHEndereco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PbHEndereco.ForeColor = System.Drawing.Color.White
		Me.PbHEndereco.Gradient = True
		Me.PbHEndereco.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
		Me.PbHEndereco.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PbHEndereco.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PbHEndereco.Location = New System.Drawing.Point(0, 0)
		Me.PbHEndereco.Menu = True
		Me.PbHEndereco.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdmbsUseSplitStyle
		Me.PbHEndereco.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
		Me.PbHEndereco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PbHEndereco.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PbHEndereco.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PbHEndereco.MouseInGradient = True
		Me.PbHEndereco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
		Me.PbHEndereco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
		Me.PbHEndereco.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PbHEndereco.Name = "PbHEndereco"
		Me.PbHEndereco.ShowDefaultBorder = False
		Me.PbHEndereco.ShowMenuButtonTriangle = False
		Me.PbHEndereco.Size = New System.Drawing.Size(228, 21)
		Me.PbHEndereco.TabIndex = 396
		Me.PbHEndereco.TabStop = False
		Me.PbHEndereco.Text = "Produto"
		Me.PbHEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbHEndereco.TextMargins = "0;0;0;0"
		Me.PbHEndereco.TextWrap = True
		Me.PbHEndereco.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PWBtListaSobe
		'
		Me.PWBtListaSobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.PWBtListaSobe.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PWBtListaSobe.BackColor = System.Drawing.SystemColors.Control
		Me.PWBtListaSobe.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaSobe.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaSobe.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PWBtListaSobe.CornerRoundingLevel = "2;2;2;2"
		Me.PWBtListaSobe.CornerStyle = "2;2;2;2"
		Me.PWBtListaSobe.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaSobe.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaSobe.DisabledGradient = True
		Me.PWBtListaSobe.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PWBtListaSobe.DownBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaSobe.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaSobe.DownGradient = True
		Me.PWBtListaSobe.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
		Me.PWBtListaSobe.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
		Me.PWBtListaSobe.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PWBtListaSobe.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PWBtListaSobe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PWBtListaSobe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PWBtListaSobe.Gradient = True
		Me.PWBtListaSobe.GradientColor1 = System.Drawing.Color.FromArgb(CType(31, Byte), CType(62, Byte), CType(116, Byte))
		Me.PWBtListaSobe.GradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(80, Byte), CType(100, Byte))
		Me.PWBtListaSobe.Image = CType(resources.GetObject("PWBtListaSobe.Image"), System.Drawing.Image)
		Me.PWBtListaSobe.Location = New System.Drawing.Point(24, 488)
		Me.PWBtListaSobe.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaSobe.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaSobe.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaSobe.MouseInGradient = True
		Me.PWBtListaSobe.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(31, Byte), CType(62, Byte), CType(116, Byte))
		Me.PWBtListaSobe.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(80, Byte), CType(100, Byte))
		Me.PWBtListaSobe.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PWBtListaSobe.Name = "PWBtListaSobe"
		Me.PWBtListaSobe.ShowDefaultBorder = False
		Me.PWBtListaSobe.ShowFocusBorder = False
		Me.PWBtListaSobe.Size = New System.Drawing.Size(48, 40)
		Me.PWBtListaSobe.TabIndex = 146
		Me.PWBtListaSobe.TextMargins = "0;0;0;0"
		Me.PWBtListaSobe.TextWrap = True
		Me.PWBtListaSobe.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'PWBtListaDesce
		'
		Me.PWBtListaDesce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.PWBtListaDesce.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdusUseGlobalAppearanceSetting
		Me.PWBtListaDesce.BackColor = System.Drawing.SystemColors.Control
		Me.PWBtListaDesce.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaDesce.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaDesce.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PWBtListaDesce.CornerRoundingLevel = "2;2;2;2"
		Me.PWBtListaDesce.CornerStyle = "2;2;2;2"
		Me.PWBtListaDesce.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaDesce.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaDesce.DisabledGradient = True
		Me.PWBtListaDesce.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
		Me.PWBtListaDesce.DownBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaDesce.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaDesce.DownGradient = True
		Me.PWBtListaDesce.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
		Me.PWBtListaDesce.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
		Me.PWBtListaDesce.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdgsvHorizontal
		Me.PWBtListaDesce.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflUseGlobalFlatSetting
		Me.PWBtListaDesce.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PWBtListaDesce.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PWBtListaDesce.Gradient = True
		Me.PWBtListaDesce.GradientColor1 = System.Drawing.Color.FromArgb(CType(31, Byte), CType(62, Byte), CType(116, Byte))
		Me.PWBtListaDesce.GradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(80, Byte), CType(100, Byte))
		Me.PWBtListaDesce.Image = CType(resources.GetObject("PWBtListaDesce.Image"), System.Drawing.Image)
		Me.PWBtListaDesce.Location = New System.Drawing.Point(80, 488)
		Me.PWBtListaDesce.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PWBtListaDesce.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbsNone
		Me.PWBtListaDesce.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PWBtListaDesce.MouseInGradient = True
		Me.PWBtListaDesce.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(31, Byte), CType(62, Byte), CType(116, Byte))
		Me.PWBtListaDesce.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(80, Byte), CType(100, Byte))
		Me.PWBtListaDesce.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdcsUseGlobalClickSoundSettings
		Me.PWBtListaDesce.Name = "PWBtListaDesce"
		Me.PWBtListaDesce.ShowDefaultBorder = False
		Me.PWBtListaDesce.ShowFocusBorder = False
		Me.PWBtListaDesce.Size = New System.Drawing.Size(48, 40)
		Me.PWBtListaDesce.TabIndex = 145
		Me.PWBtListaDesce.TextMargins = "0;0;0;0"
		Me.PWBtListaDesce.TextWrap = True
		Me.PWBtListaDesce.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpUseGlobalXPColorScheme
		'
		'lstProduto
		'
		Me.lstProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
		Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Produto, Me.Col_Qtde, Me.Col_Valor, Me.Col_Item, Me.Col_ItemECF, Me.Col_Fracionado, Me.ColCodigo, Me.Col_QtdeDecimal, Me.Col_Preco, Me.Col_Unidade, Me.Col_Adicional})
		Me.lstProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lstProduto.ForeColor = System.Drawing.Color.Navy
		Me.lstProduto.FullRowSelect = True
		Me.lstProduto.GridLines = True
		Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
		Me.lstProduto.HideSelection = False
		Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lstProduto.LargeImageList = Me.ImageList2
		Me.lstProduto.Location = New System.Drawing.Point(0, 20)
		Me.lstProduto.MultiSelect = False
		Me.lstProduto.Name = "lstProduto"
		Me.lstProduto.Size = New System.Drawing.Size(416, 364)
		Me.lstProduto.SmallImageList = Me.ImageList2
		Me.lstProduto.TabIndex = 0
		Me.lstProduto.View = System.Windows.Forms.View.Details
		'
		'Col_Produto
		'
		Me.Col_Produto.Text = "Produto"
		Me.Col_Produto.Width = 150
		'
		'Col_Qtde
		'
		Me.Col_Qtde.Text = "Qtde"
		Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Col_Qtde.Width = 65
		'
		'Col_Valor
		'
		Me.Col_Valor.Text = "Valor"
		Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Col_Valor.Width = 78
		'
		'Col_Item
		'
		Me.Col_Item.Text = "It."
		Me.Col_Item.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Col_Item.Width = 40
		'
		'Col_ItemECF
		'
		Me.Col_ItemECF.Text = "Item ECF"
		Me.Col_ItemECF.Width = 0
		'
		'Col_Fracionado
		'
		Me.Col_Fracionado.Text = "Fracao"
		Me.Col_Fracionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Col_Fracionado.Width = 0
		'
		'ColCodigo
		'
		Me.ColCodigo.Text = "Codigo"
		Me.ColCodigo.Width = 0
		'
		'Col_QtdeDecimal
		'
		Me.Col_QtdeDecimal.Text = "Qtde Decimal"
		Me.Col_QtdeDecimal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Col_QtdeDecimal.Width = 0
		'
		'Col_Preco
		'
		Me.Col_Preco.Text = "Preco"
		Me.Col_Preco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Col_Preco.Width = 0
		'
		'Col_Unidade
		'
		Me.Col_Unidade.Text = "Un"
		Me.Col_Unidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Col_Adicional
		'
		Me.Col_Adicional.Text = "ADD"
	End Sub

#End Region

End Class
