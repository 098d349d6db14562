Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega))
        '
        'PBExibicao
        '
        Me.PBExibicao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBExibicao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.PBExibicao.BackColor = System.Drawing.SystemColors.Control
        Me.PBExibicao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBExibicao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PBExibicao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PBExibicao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBExibicao.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBExibicao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.DisabledImage = CType(resources.GetObject("PBExibicao.DisabledImage"), System.Drawing.Image)
        Me.PBExibicao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBExibicao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBExibicao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.PBExibicao.EnableDownProperties = False
        Me.PBExibicao.EnableMouseInProperties = False
        Me.PBExibicao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PBExibicao.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.PBExibicao.ForeColor = System.Drawing.Color.White
        Me.PBExibicao.Gradient = True
        Me.PBExibicao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBExibicao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBExibicao.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PBExibicao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Pixelate
        Me.PBExibicao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sketch
        Me.PBExibicao.ImageMargins = "7;0;0;5"
        Me.PBExibicao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao.Location = New System.Drawing.Point(8, 112)
        Me.PBExibicao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.PBExibicao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PBExibicao.MenuSidebar = True
        Me.PBExibicao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBExibicao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBExibicao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PBExibicao.Name = "PBExibicao"
        Me.PBExibicao.ShowDefaultBorder = False
        Me.PBExibicao.Size = New System.Drawing.Size(320, 407)
        Me.PBExibicao.TabIndex = 401
        Me.PBExibicao.TabStop = False
        Me.PBExibicao.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBExibicao.TextMargins = "4;4;0;0"
        Me.PBExibicao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PbHeaderItens
        '
        Me.PbHeaderItens.Active = False
        Me.PbHeaderItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderItens.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.PbHeaderItens.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderItens.Bevel = 0
        Me.PbHeaderItens.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PbHeaderItens.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PbHeaderItens.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderItens.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DisabledGradient = True
        Me.PbHeaderItens.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DownGradient = True
        Me.PbHeaderItens.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.PbHeaderItens.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbHeaderItens.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderItens.ForeColor = System.Drawing.Color.White
        Me.PbHeaderItens.Gradient = True
        Me.PbHeaderItens.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderItens.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.TopRightCorner
        Me.PbHeaderItens.Location = New System.Drawing.Point(439, 6)
        Me.PbHeaderItens.Menu = True
        Me.PbHeaderItens.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.PbHeaderItens.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PbHeaderItens.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.MouseInGradient = True
        Me.PbHeaderItens.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PbHeaderItens.Name = "PbHeaderItens"
        Me.PbHeaderItens.ShowDefaultBorder = False
        Me.PbHeaderItens.ShowMenuButtonTriangle = False
        Me.PbHeaderItens.Size = New System.Drawing.Size(40, 21)
        Me.PbHeaderItens.TabIndex = 405
        Me.PbHeaderItens.TabStop = False
        Me.PbHeaderItens.Text = "It."
        Me.PbHeaderItens.TextMargins = "3;0;0;0"
        Me.PbHeaderItens.TextWrap = True
        Me.PbHeaderItens.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PwRespostaTEF
        '
        Me.PwRespostaTEF.Active = False
        Me.PwRespostaTEF.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwRespostaTEF.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.PwRespostaTEF.BackColor = System.Drawing.SystemColors.Control
        Me.PwRespostaTEF.Bevel = 0
        Me.PwRespostaTEF.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PwRespostaTEF.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PwRespostaTEF.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.DisabledGradient = True
        Me.PwRespostaTEF.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.DownGradient = True
        Me.PwRespostaTEF.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.PwRespostaTEF.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwRespostaTEF.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwRespostaTEF.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PwRespostaTEF.Gradient = True
        Me.PwRespostaTEF.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PwRespostaTEF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwRespostaTEF.Location = New System.Drawing.Point(8, 253)
        Me.PwRespostaTEF.Menu = True
        Me.PwRespostaTEF.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.PwRespostaTEF.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PwRespostaTEF.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.MouseInGradient = True
        Me.PwRespostaTEF.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PwRespostaTEF.Name = "PwRespostaTEF"
        Me.PwRespostaTEF.ShowDefaultBorder = False
        Me.PwRespostaTEF.ShowMenuButtonTriangle = False
        Me.PwRespostaTEF.Size = New System.Drawing.Size(1008, 32)
        Me.PwRespostaTEF.TabIndex = 417
        Me.PwRespostaTEF.TabStop = False
        Me.PwRespostaTEF.Text = "Resposta TEF"
        Me.PwRespostaTEF.TextMargins = "0;0;0;0"
        Me.PwRespostaTEF.TextWrap = True
        Me.PwRespostaTEF.Visible = False
        Me.PwRespostaTEF.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'GBoxProdutos
        '
        Me.GBoxProdutos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxProdutos.Controls.Add(Me.PowerButton1)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderObs)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderPreco)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderQtde)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderValor)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderProduto)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderCodigo)
        Me.GBoxProdutos.Controls.Add(Me.PbHeaderItens)
        Me.GBoxProdutos.Controls.Add(Me.lstProduto)
        Me.GBoxProdutos.Location = New System.Drawing.Point(8, 352)
        Me.GBoxProdutos.Name = "GBoxProdutos"
        Me.GBoxProdutos.Size = New System.Drawing.Size(672, 261)
        Me.GBoxProdutos.TabIndex = 0
        Me.GBoxProdutos.TabStop = False
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.Bevel = 0
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.Location = New System.Drawing.Point(597, 6)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(73, 21)
        Me.PowerButton1.TabIndex = 407
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Un"
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "14;0;0;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderObs
        '
        Me.PbHeaderObs.Active = False
        Me.PbHeaderObs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderObs.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.PbHeaderObs.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderObs.Bevel = 0
        Me.PbHeaderObs.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderObs.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PbHeaderObs.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PbHeaderObs.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderObs.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderObs.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.DisabledGradient = True
        Me.PbHeaderObs.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderObs.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.DownGradient = True
        Me.PbHeaderObs.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.PbHeaderObs.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbHeaderObs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderObs.ForeColor = System.Drawing.Color.White
        Me.PbHeaderObs.Gradient = True
        Me.PbHeaderObs.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderObs.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.TopRightCorner
        Me.PbHeaderObs.Location = New System.Drawing.Point(479, 6)
        Me.PbHeaderObs.Menu = True
        Me.PbHeaderObs.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.PbHeaderObs.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderObs.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderObs.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.PbHeaderObs.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.MouseInGradient = True
        Me.PbHeaderObs.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.PbHeaderObs.Name = "PbHeaderObs"
        Me.PbHeaderObs.ShowDefaultBorder = False
        Me.PbHeaderObs.ShowMenuButtonTriangle = False
        Me.PbHeaderObs.Size = New System.Drawing.Size(118, 21)
        Me.PbHeaderObs.TabIndex = 406
        Me.PbHeaderObs.TabStop = False
        Me.PbHeaderObs.Text = "Observação"
        Me.PbHeaderObs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderObs.TextMargins = "3;0;0;0"
        Me.PbHeaderObs.TextWrap = True
        Me.PbHeaderObs.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'lblTaxa
        '
        Me.lblTaxa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxa.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxa.ForeColor = System.Drawing.Color.Navy
        Me.lblTaxa.Location = New System.Drawing.Point(392, 11)
        Me.lblTaxa.Name = "lblTaxa"
        Me.lblTaxa.Size = New System.Drawing.Size(72, 20)
        Me.lblTaxa.TabIndex = 325
        Me.lblTaxa.Text = "3.Taxa"
        Me.lblTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObs
        '
        Me.txtObs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObs.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObs.BackColor = System.Drawing.Color.White
        Me.txtObs.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtObs.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtObs.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.ForeColor = System.Drawing.Color.Navy
        Me.txtObs.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtObs.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtObs.Location = New System.Drawing.Point(360, 96)
        Me.txtObs.MaxLength = 100
        Me.txtObs.Name = "txtObs"
        Me.txtObs.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtObs.Size = New System.Drawing.Size(296, 20)
        Me.txtObs.TabIndex = 9
        Me.txtObs.Tag = "OBRIGATORIO"
        Me.txtObs.Text = ""
        Me.txtObs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblObs
        '
        Me.lblObs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblObs.BackColor = System.Drawing.Color.Transparent
        Me.lblObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObs.ForeColor = System.Drawing.Color.Navy
        Me.lblObs.Location = New System.Drawing.Point(276, 96)
        Me.lblObs.Name = "lblObs"
        Me.lblObs.Size = New System.Drawing.Size(88, 20)
        Me.lblObs.TabIndex = 323
        Me.lblObs.Text = "9.Observação"
        Me.lblObs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtBairro.Location = New System.Drawing.Point(444, 67)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBairro.Size = New System.Drawing.Size(212, 20)
        Me.txtBairro.TabIndex = 7
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = ""
        Me.txtBairro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBairro
        '
        Me.lblBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.Color.Navy
        Me.lblBairro.Location = New System.Drawing.Point(392, 67)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(48, 20)
        Me.lblBairro.TabIndex = 321
        Me.lblBairro.Text = "7.Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartaoCredito
        '
        Me.txtCartaoCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartaoCredito.BackColor = System.Drawing.Color.White
        Me.txtCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtCartaoCredito.Location = New System.Drawing.Point(444, 40)
        Me.txtCartaoCredito.MaxLength = 50
        Me.txtCartaoCredito.Name = "txtCartaoCredito"
        Me.txtCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCartaoCredito.Size = New System.Drawing.Size(212, 20)
        Me.txtCartaoCredito.TabIndex = 4
        Me.txtCartaoCredito.Tag = "OBRIGATORIO"
        Me.txtCartaoCredito.Text = ""
        Me.txtCartaoCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCartaoCredito
        '
        Me.lblCartaoCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCartaoCredito.BackColor = System.Drawing.Color.Transparent
        Me.lblCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.lblCartaoCredito.Location = New System.Drawing.Point(392, 40)
        Me.lblCartaoCredito.Name = "lblCartaoCredito"
        Me.lblCartaoCredito.Size = New System.Drawing.Size(72, 20)
        Me.lblCartaoCredito.TabIndex = 319
        Me.lblCartaoCredito.Text = "5.C C"
        Me.lblCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtEndereco.Location = New System.Drawing.Point(96, 67)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEndereco.Size = New System.Drawing.Size(188, 20)
        Me.txtEndereco.TabIndex = 5
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = ""
        Me.txtEndereco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.Color.Navy
        Me.lblEndereco.Location = New System.Drawing.Point(8, 67)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 20)
        Me.lblEndereco.TabIndex = 317
        Me.lblEndereco.Text = "6.Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtNome.Location = New System.Drawing.Point(96, 39)
        Me.txtNome.MaxLength = 100
        Me.txtNome.Name = "txtNome"
        Me.txtNome.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNome.Size = New System.Drawing.Size(264, 20)
        Me.txtNome.TabIndex = 3
        Me.txtNome.Tag = "OBRIGATORIO"
        Me.txtNome.Text = ""
        Me.txtNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNome
        '
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Navy
        Me.lblNome.Location = New System.Drawing.Point(8, 39)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(48, 20)
        Me.lblNome.TabIndex = 315
        Me.lblNome.Text = "4.Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo
        '
        Me.txtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtCodigo.Location = New System.Drawing.Point(264, 11)
        Me.txtCodigo.MaxLength = 13
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCodigo.Size = New System.Drawing.Size(96, 20)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.TabStop = False
        Me.txtCodigo.Tag = "OBRIGATORIO"
        Me.txtCodigo.Text = ""
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodigo
        '
        Me.lblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigo.Location = New System.Drawing.Point(208, 11)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(72, 20)
        Me.lblCodigo.TabIndex = 313
        Me.lblCodigo.Text = "2.Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Null
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.ColorTipo2
        Me.txtTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfa
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.normal
        Me.txtTelefone.Location = New System.Drawing.Point(96, 11)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.ReadOnly = True
        Me.txtTelefone.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTelefone.TabIndex = 0
        Me.txtTelefone.TabStop = False
        Me.txtTelefone.Tag = "OBRIGATORIO"
        Me.txtTelefone.Text = ""
        Me.txtTelefone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(8, 11)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(72, 20)
        Me.lblTelefone.TabIndex = 310
        Me.lblTelefone.Text = "1.Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Active = False
        Me.txtTaxaEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaEntrega.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.txtTaxaEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxaEntrega.Bevel = 0
        Me.txtTaxaEntrega.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTaxaEntrega.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtTaxaEntrega.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtTaxaEntrega.CornerRoundingLevel = "0;0;0;0"
        Me.txtTaxaEntrega.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTaxaEntrega.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTaxaEntrega.DisabledGradient = True
        Me.txtTaxaEntrega.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTaxaEntrega.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTaxaEntrega.DownGradient = True
        Me.txtTaxaEntrega.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTaxaEntrega.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTaxaEntrega.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.txtTaxaEntrega.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.White
        Me.txtTaxaEntrega.Gradient = True
        Me.txtTaxaEntrega.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTaxaEntrega.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.txtTaxaEntrega.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(144, 363)
        Me.txtTaxaEntrega.Menu = True
        Me.txtTaxaEntrega.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.txtTaxaEntrega.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTaxaEntrega.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTaxaEntrega.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtTaxaEntrega.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTaxaEntrega.MouseInGradient = True
        Me.txtTaxaEntrega.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTaxaEntrega.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTaxaEntrega.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.ShowDefaultBorder = False
        Me.txtTaxaEntrega.ShowMenuButtonTriangle = False
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(168, 35)
        Me.txtTaxaEntrega.TabIndex = 438
        Me.txtTaxaEntrega.TabStop = False
        Me.txtTaxaEntrega.Text = "0,00"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTaxaEntrega.TextMargins = "0;0;0;0"
        Me.txtTaxaEntrega.TextWrap = True
        Me.txtTaxaEntrega.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'txtDesconto
        '
        Me.txtDesconto.Active = False
        Me.txtDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.txtDesconto.BackColor = System.Drawing.SystemColors.Control
        Me.txtDesconto.Bevel = 0
        Me.txtDesconto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtDesconto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtDesconto.CornerRoundingLevel = "0;0;0;0"
        Me.txtDesconto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.DisabledGradient = True
        Me.txtDesconto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDesconto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.DownGradient = True
        Me.txtDesconto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.txtDesconto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.txtDesconto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Gradient = True
        Me.txtDesconto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDesconto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtDesconto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtDesconto.Location = New System.Drawing.Point(152, 409)
        Me.txtDesconto.Menu = True
        Me.txtDesconto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.txtDesconto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtDesconto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDesconto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtDesconto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.MouseInGradient = True
        Me.txtDesconto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.ShowDefaultBorder = False
        Me.txtDesconto.ShowMenuButtonTriangle = False
        Me.txtDesconto.Size = New System.Drawing.Size(160, 35)
        Me.txtDesconto.TabIndex = 437
        Me.txtDesconto.TabStop = False
        Me.txtDesconto.Text = "0,00"
        Me.txtDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtDesconto.TextMargins = "0;0;0;0"
        Me.txtDesconto.TextWrap = True
        Me.txtDesconto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Active = False
        Me.txtSubtotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.txtSubtotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtSubtotal.Bevel = 0
        Me.txtSubtotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSubtotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtSubtotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtSubtotal.CornerRoundingLevel = "0;0;0;0"
        Me.txtSubtotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSubtotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.DisabledGradient = True
        Me.txtSubtotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSubtotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.DownGradient = True
        Me.txtSubtotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.txtSubtotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.txtSubtotal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Gradient = True
        Me.txtSubtotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtSubtotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtSubtotal.Location = New System.Drawing.Point(144, 318)
        Me.txtSubtotal.Menu = True
        Me.txtSubtotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
        Me.txtSubtotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtSubtotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSubtotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtSubtotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.MouseInGradient = True
        Me.txtSubtotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.ShowDefaultBorder = False
        Me.txtSubtotal.ShowMenuButtonTriangle = False
        Me.txtSubtotal.Size = New System.Drawing.Size(168, 35)
        Me.txtSubtotal.TabIndex = 436
        Me.txtSubtotal.TabStop = False
        Me.txtSubtotal.Text = "0,00"
        Me.txtSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtSubtotal.TextMargins = "0;0;0;0"
        Me.txtSubtotal.TextWrap = True
        Me.txtSubtotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'txtTotal
        '
        Me.txtTotal.Active = False
        Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ExcelFormatExtended
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotal.Bevel = 0
        Me.txtTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatBorder
        Me.txtTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.OS
        Me.txtTotal.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DisabledGradient = True
        Me.txtTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DownGradient = True
        Me.txtTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FullGradient
        Me.txtTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Gradient = True
        Me.txtTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotal.Location = New System.Drawing.Point(120, 457)
        Me.txtTotal.Menu = True
        Me.txtTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.FullGradient
    End Sub

End Class
