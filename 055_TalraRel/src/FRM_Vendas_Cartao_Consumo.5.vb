Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Cartao_Consumo))
        '
        'PbHeaderHora
        '
        Me.PbHeaderHora.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderHora.CornerRoundingLevel = "0;0;1;0"
        Me.PbHeaderHora.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderHora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderHora.DisabledGradient = True
        Me.PbHeaderHora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderHora.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderHora.DownGradient = True
        Me.PbHeaderHora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderHora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderHora.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderHora.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderHora.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderHora.ForeColor = System.Drawing.Color.White
        Me.PbHeaderHora.Gradient = True
        Me.PbHeaderHora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderHora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderHora.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderHora.Location = New System.Drawing.Point(816, 302)
        Me.PbHeaderHora.Menu = True
        Me.PbHeaderHora.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderHora.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderHora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderHora.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderHora.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderHora.MouseInGradient = True
        Me.PbHeaderHora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderHora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderHora.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderHora.Name = "PbHeaderHora"
        Me.PbHeaderHora.ShowDefaultBorder = False
        Me.PbHeaderHora.ShowMenuButtonTriangle = False
        Me.PbHeaderHora.Size = New System.Drawing.Size(64, 21)
        Me.PbHeaderHora.TabIndex = 313
        Me.PbHeaderHora.TabStop = False
        Me.PbHeaderHora.Text = "Hora"
        Me.PbHeaderHora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderHora.TextMargins = "0;0;3;0"
        Me.PbHeaderHora.TextWrap = True
        Me.PbHeaderHora.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderPreco
        '
        Me.PbHeaderPreco.Active = False
        Me.PbHeaderPreco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderPreco.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderPreco.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderPreco.Bevel = 0
        Me.PbHeaderPreco.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderPreco.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderPreco.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderPreco.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DisabledGradient = True
        Me.PbHeaderPreco.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DownGradient = True
        Me.PbHeaderPreco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderPreco.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderPreco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderPreco.ForeColor = System.Drawing.Color.White
        Me.PbHeaderPreco.Gradient = True
        Me.PbHeaderPreco.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderPreco.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderPreco.Location = New System.Drawing.Point(528, 302)
        Me.PbHeaderPreco.Menu = True
        Me.PbHeaderPreco.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderPreco.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderPreco.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.MouseInGradient = True
        Me.PbHeaderPreco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderPreco.Name = "PbHeaderPreco"
        Me.PbHeaderPreco.ShowDefaultBorder = False
        Me.PbHeaderPreco.ShowMenuButtonTriangle = False
        Me.PbHeaderPreco.Size = New System.Drawing.Size(80, 21)
        Me.PbHeaderPreco.TabIndex = 312
        Me.PbHeaderPreco.TabStop = False
        Me.PbHeaderPreco.Text = "Preço"
        Me.PbHeaderPreco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderPreco.TextMargins = "0;0;3;0"
        Me.PbHeaderPreco.TextWrap = True
        Me.PbHeaderPreco.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderQtde
        '
        Me.PbHeaderQtde.Active = False
        Me.PbHeaderQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderQtde.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderQtde.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderQtde.Bevel = 0
        Me.PbHeaderQtde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderQtde.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderQtde.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderQtde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DisabledGradient = True
        Me.PbHeaderQtde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DownGradient = True
        Me.PbHeaderQtde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderQtde.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderQtde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderQtde.ForeColor = System.Drawing.Color.White
        Me.PbHeaderQtde.Gradient = True
        Me.PbHeaderQtde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderQtde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderQtde.Location = New System.Drawing.Point(448, 302)
        Me.PbHeaderQtde.Menu = True
        Me.PbHeaderQtde.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderQtde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderQtde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.MouseInGradient = True
        Me.PbHeaderQtde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderQtde.Name = "PbHeaderQtde"
        Me.PbHeaderQtde.ShowDefaultBorder = False
        Me.PbHeaderQtde.ShowMenuButtonTriangle = False
        Me.PbHeaderQtde.Size = New System.Drawing.Size(80, 21)
        Me.PbHeaderQtde.TabIndex = 311
        Me.PbHeaderQtde.TabStop = False
        Me.PbHeaderQtde.Text = "Qtde"
        Me.PbHeaderQtde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderQtde.TextMargins = "0;0;0;0"
        Me.PbHeaderQtde.TextWrap = True
        Me.PbHeaderQtde.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderCodigo
        '
        Me.PbHeaderCodigo.Active = False
        Me.PbHeaderCodigo.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderCodigo.Bevel = 0
        Me.PbHeaderCodigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderCodigo.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderCodigo.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderCodigo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DisabledGradient = True
        Me.PbHeaderCodigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DownGradient = True
        Me.PbHeaderCodigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderCodigo.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderCodigo.ForeColor = System.Drawing.Color.White
        Me.PbHeaderCodigo.Gradient = True
        Me.PbHeaderCodigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderCodigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderCodigo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderCodigo.Location = New System.Drawing.Point(8, 302)
        Me.PbHeaderCodigo.Menu = True
        Me.PbHeaderCodigo.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderCodigo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderCodigo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.MouseInGradient = True
        Me.PbHeaderCodigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderCodigo.Name = "PbHeaderCodigo"
        Me.PbHeaderCodigo.ShowDefaultBorder = False
        Me.PbHeaderCodigo.ShowMenuButtonTriangle = False
        Me.PbHeaderCodigo.Size = New System.Drawing.Size(97, 21)
        Me.PbHeaderCodigo.TabIndex = 310
        Me.PbHeaderCodigo.TabStop = False
        Me.PbHeaderCodigo.Text = "Código"
        Me.PbHeaderCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderCodigo.TextMargins = "0;0;0;0"
        Me.PbHeaderCodigo.TextWrap = True
        Me.PbHeaderCodigo.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderItens
        '
        Me.PbHeaderItens.Active = False
        Me.PbHeaderItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderItens.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderItens.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderItens.Bevel = 0
        Me.PbHeaderItens.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderItens.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderItens.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderItens.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DisabledGradient = True
        Me.PbHeaderItens.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DownGradient = True
        Me.PbHeaderItens.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderItens.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderItens.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderItens.ForeColor = System.Drawing.Color.White
        Me.PbHeaderItens.Gradient = True
        Me.PbHeaderItens.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderItens.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.ImageStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle)
        Me.PbHeaderItens.Location = New System.Drawing.Point(776, 302)
        Me.PbHeaderItens.Menu = True
        Me.PbHeaderItens.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderItens.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderItens.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.MouseInGradient = True
        Me.PbHeaderItens.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderItens.Name = "PbHeaderItens"
        Me.PbHeaderItens.ShowDefaultBorder = False
        Me.PbHeaderItens.ShowMenuButtonTriangle = False
        Me.PbHeaderItens.Size = New System.Drawing.Size(40, 21)
        Me.PbHeaderItens.TabIndex = 315
        Me.PbHeaderItens.TabStop = False
        Me.PbHeaderItens.Text = "It."
        Me.PbHeaderItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderItens.TextMargins = "3;0;0;0"
        Me.PbHeaderItens.TextWrap = True
        Me.PbHeaderItens.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeader2VIP
        '
        Me.PbHeader2VIP.Active = False
        Me.PbHeader2VIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeader2VIP.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeader2VIP.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2VIP.Bevel = 0
        Me.PbHeader2VIP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2VIP.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2VIP.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2VIP.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeader2VIP.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2VIP.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2VIP.DisabledGradient = True
        Me.PbHeader2VIP.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2VIP.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2VIP.DownGradient = True
        Me.PbHeader2VIP.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2VIP.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2VIP.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeader2VIP.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeader2VIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2VIP.ForeColor = System.Drawing.Color.White
        Me.PbHeader2VIP.Gradient = True
        Me.PbHeader2VIP.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2VIP.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2VIP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2VIP.Location = New System.Drawing.Point(960, 557)
        Me.PbHeader2VIP.Menu = True
        Me.PbHeader2VIP.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeader2VIP.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2VIP.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2VIP.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2VIP.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2VIP.MouseInGradient = True
        Me.PbHeader2VIP.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2VIP.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2VIP.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2VIP.Name = "PbHeader2VIP"
        Me.PbHeader2VIP.ShowDefaultBorder = False
        Me.PbHeader2VIP.ShowMenuButtonTriangle = False
        Me.PbHeader2VIP.Size = New System.Drawing.Size(55, 21)
        Me.PbHeader2VIP.TabIndex = 323
        Me.PbHeader2VIP.TabStop = False
        Me.PbHeader2VIP.Text = "VIP"
        Me.PbHeader2VIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeader2VIP.TextMargins = "5;0;3;0"
        Me.PbHeader2VIP.TextWrap = True
        Me.PbHeader2VIP.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeader2Sexo
        '
        Me.PbHeader2Sexo.Active = False
        Me.PbHeader2Sexo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbHeader2Sexo.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeader2Sexo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2Sexo.Bevel = 0
        Me.PbHeader2Sexo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Sexo.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Sexo.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Sexo.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeader2Sexo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Sexo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Sexo.DisabledGradient = True
        Me.PbHeader2Sexo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Sexo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Sexo.DownGradient = True
        Me.PbHeader2Sexo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Sexo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Sexo.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeader2Sexo.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeader2Sexo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2Sexo.ForeColor = System.Drawing.Color.White
        Me.PbHeader2Sexo.Gradient = True
        Me.PbHeader2Sexo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2Sexo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Sexo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2Sexo.Location = New System.Drawing.Point(896, 557)
        Me.PbHeader2Sexo.Menu = True
        Me.PbHeader2Sexo.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeader2Sexo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2Sexo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Sexo.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Sexo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Sexo.MouseInGradient = True
        Me.PbHeader2Sexo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Sexo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Sexo.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Sexo.Name = "PbHeader2Sexo"
        Me.PbHeader2Sexo.ShowDefaultBorder = False
        Me.PbHeader2Sexo.ShowMenuButtonTriangle = False
        Me.PbHeader2Sexo.Size = New System.Drawing.Size(64, 21)
        Me.PbHeader2Sexo.TabIndex = 321
        Me.PbHeader2Sexo.TabStop = False
        Me.PbHeader2Sexo.Text = "Sexo"
        Me.PbHeader2Sexo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeader2Sexo.TextMargins = "10;0;0;0"
        Me.PbHeader2Sexo.TextWrap = True
        Me.PbHeader2Sexo.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeader2Consumido
        '
        Me.PbHeader2Consumido.Active = False
        Me.PbHeader2Consumido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbHeader2Consumido.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeader2Consumido.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2Consumido.Bevel = 0
        Me.PbHeader2Consumido.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Consumido.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Consumido.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Consumido.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeader2Consumido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Consumido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Consumido.DisabledGradient = True
        Me.PbHeader2Consumido.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Consumido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Consumido.DownGradient = True
        Me.PbHeader2Consumido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Consumido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Consumido.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeader2Consumido.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeader2Consumido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2Consumido.ForeColor = System.Drawing.Color.White
        Me.PbHeader2Consumido.Gradient = True
        Me.PbHeader2Consumido.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2Consumido.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Consumido.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2Consumido.Location = New System.Drawing.Point(688, 557)
        Me.PbHeader2Consumido.Menu = True
        Me.PbHeader2Consumido.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeader2Consumido.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2Consumido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Consumido.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Consumido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Consumido.MouseInGradient = True
        Me.PbHeader2Consumido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Consumido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Consumido.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Consumido.Name = "PbHeader2Consumido"
        Me.PbHeader2Consumido.ShowDefaultBorder = False
        Me.PbHeader2Consumido.ShowMenuButtonTriangle = False
        Me.PbHeader2Consumido.Size = New System.Drawing.Size(104, 21)
        Me.PbHeader2Consumido.TabIndex = 320
        Me.PbHeader2Consumido.TabStop = False
        Me.PbHeader2Consumido.Text = "Consumido"
        Me.PbHeader2Consumido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeader2Consumido.TextMargins = "0;0;3;0"
        Me.PbHeader2Consumido.TextWrap = True
        Me.PbHeader2Consumido.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeader2ConsMinimo
        '
        Me.PbHeader2ConsMinimo.Active = False
        Me.PbHeader2ConsMinimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbHeader2ConsMinimo.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeader2ConsMinimo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2ConsMinimo.Bevel = 0
        Me.PbHeader2ConsMinimo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2ConsMinimo.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2ConsMinimo.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2ConsMinimo.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeader2ConsMinimo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2ConsMinimo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2ConsMinimo.DisabledGradient = True
        Me.PbHeader2ConsMinimo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2ConsMinimo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2ConsMinimo.DownGradient = True
        Me.PbHeader2ConsMinimo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2ConsMinimo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2ConsMinimo.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeader2ConsMinimo.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeader2ConsMinimo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2ConsMinimo.ForeColor = System.Drawing.Color.White
        Me.PbHeader2ConsMinimo.Gradient = True
        Me.PbHeader2ConsMinimo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2ConsMinimo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2ConsMinimo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2ConsMinimo.Location = New System.Drawing.Point(576, 557)
        Me.PbHeader2ConsMinimo.Menu = True
        Me.PbHeader2ConsMinimo.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeader2ConsMinimo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2ConsMinimo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2ConsMinimo.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2ConsMinimo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2ConsMinimo.MouseInGradient = True
        Me.PbHeader2ConsMinimo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2ConsMinimo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2ConsMinimo.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2ConsMinimo.Name = "PbHeader2ConsMinimo"
        Me.PbHeader2ConsMinimo.ShowDefaultBorder = False
        Me.PbHeader2ConsMinimo.ShowMenuButtonTriangle = False
        Me.PbHeader2ConsMinimo.Size = New System.Drawing.Size(112, 21)
        Me.PbHeader2ConsMinimo.TabIndex = 319
        Me.PbHeader2ConsMinimo.TabStop = False
        Me.PbHeader2ConsMinimo.Text = "Cons. Mínimo"
        Me.PbHeader2ConsMinimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeader2ConsMinimo.TextMargins = "0;0;0;0"
        Me.PbHeader2ConsMinimo.TextWrap = True
        Me.PbHeader2ConsMinimo.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeader2Cartao
        '
        Me.PbHeader2Cartao.Active = False
        Me.PbHeader2Cartao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbHeader2Cartao.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeader2Cartao.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2Cartao.Bevel = 0
        Me.PbHeader2Cartao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Cartao.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Cartao.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Cartao.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeader2Cartao.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Cartao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Cartao.DisabledGradient = True
        Me.PbHeader2Cartao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Cartao.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Cartao.DownGradient = True
        Me.PbHeader2Cartao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeader2Cartao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeader2Cartao.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeader2Cartao.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeader2Cartao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2Cartao.ForeColor = System.Drawing.Color.White
        Me.PbHeader2Cartao.Gradient = True
        Me.PbHeader2Cartao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2Cartao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Cartao.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2Cartao.Location = New System.Drawing.Point(8, 557)
        Me.PbHeader2Cartao.Menu = True
        Me.PbHeader2Cartao.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeader2Cartao.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2Cartao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Cartao.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeader2Cartao.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Cartao.MouseInGradient = True
        Me.PbHeader2Cartao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeader2Cartao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeader2Cartao.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeader2Cartao.Name = "PbHeader2Cartao"
        Me.PbHeader2Cartao.ShowDefaultBorder = False
        Me.PbHeader2Cartao.ShowMenuButtonTriangle = False
        Me.PbHeader2Cartao.Size = New System.Drawing.Size(104, 21)
        Me.PbHeader2Cartao.TabIndex = 318
        Me.PbHeader2Cartao.TabStop = False
        Me.PbHeader2Cartao.Text = "Cartão"
        Me.PbHeader2Cartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeader2Cartao.TextMargins = "0;0;0;0"
        Me.PbHeader2Cartao.TextWrap = True
        Me.PbHeader2Cartao.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbFundoSuperior
        '
        Me.PbFundoSuperior.Active = False
        Me.PbFundoSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbFundoSuperior.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbFundoSuperior.BackColor = System.Drawing.Color.LightCyan
        Me.PbFundoSuperior.Bevel = 0
        Me.PbFundoSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFundoSuperior.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbFundoSuperior.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbFundoSuperior.CornerRoundingLevel = "0;0;0;0"
        Me.PbFundoSuperior.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFundoSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbFundoSuperior.DisabledGradient = True
        Me.PbFundoSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFundoSuperior.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbFundoSuperior.DownGradient = True
        Me.PbFundoSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbFundoSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbFundoSuperior.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbFundoSuperior.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbFundoSuperior.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFundoSuperior.ForeColor = System.Drawing.Color.White
        Me.PbFundoSuperior.Gradient = True
        Me.PbFundoSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFundoSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFundoSuperior.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFundoSuperior.Location = New System.Drawing.Point(8, 76)
        Me.PbFundoSuperior.Menu = True
        Me.PbFundoSuperior.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbFundoSuperior.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbFundoSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFundoSuperior.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbFundoSuperior.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbFundoSuperior.MouseInGradient = True
        Me.PbFundoSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbFundoSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbFundoSuperior.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbFundoSuperior.Name = "PbFundoSuperior"
        Me.PbFundoSuperior.ShowDefaultBorder = False
        Me.PbFundoSuperior.ShowMenuButtonTriangle = False
        Me.PbFundoSuperior.Size = New System.Drawing.Size(1007, 214)
        Me.PbFundoSuperior.TabIndex = 324
        Me.PbFundoSuperior.TabStop = False
        Me.PbFundoSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbFundoSuperior.TextMargins = "0;0;0;0"
        Me.PbFundoSuperior.TextWrap = True
        Me.PbFundoSuperior.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'txtInputDado
        '
        Me.txtInputDado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Nada
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tahoma
        Me.txtInputDado.Location = New System.Drawing.Point(8, 48)
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(366, 53)
        Me.txtInputDado.TabIndex = 0
        Me.txtInputDado.Text = ""
        '
        'PBOperacoes
        '
        Me.PBOperacoes.Active = False
        Me.PBOperacoes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PBOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PBOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PBOperacoes.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PBOperacoes.CornerRoundingLevel = "0;0;0;0"
        Me.PBOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DisabledGradient = True
        Me.PBOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PBOperacoes.EnableDownProperties = False
        Me.PBOperacoes.EnableMouseInProperties = False
        Me.PBOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PBOperacoes.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PBOperacoes.Gradient = True
        Me.PBOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PBOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PBOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PBOperacoes.ImageMargins = "5;5;5;5"
        Me.PBOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PBOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PBOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PBOperacoes.MenuSidebar = True
        Me.PBOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PBOperacoes.Name = "PBOperacoes"
        Me.PBOperacoes.ShowDefaultBorder = False
        Me.PBOperacoes.ShowFocusBorder = False
        Me.PBOperacoes.Size = New System.Drawing.Size(391, 110)
        Me.PBOperacoes.TabIndex = 326
        Me.PBOperacoes.Text = "Cartão"
        Me.PBOperacoes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBOperacoes.TextMargins = "4;10;0;0"
        Me.PBOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.Red
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.White
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(96, 167)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(96, 20)
        Me.txtTaxaEntrega.TabIndex = 460
        Me.txtTaxaEntrega.Text = "Taxa Entrega"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTaxaEntrega.Visible = False
        '
        'lblDiferencaConsumo
        '
        Me.lblDiferencaConsumo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDiferencaConsumo.BackColor = System.Drawing.Color.Transparent
        Me.lblDiferencaConsumo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiferencaConsumo.ForeColor = System.Drawing.Color.Navy
        Me.lblDiferencaConsumo.Location = New System.Drawing.Point(16, 124)
        Me.lblDiferencaConsumo.Name = "lblDiferencaConsumo"
        Me.lblDiferencaConsumo.Size = New System.Drawing.Size(144, 23)
        Me.lblDiferencaConsumo.TabIndex = 372
        Me.lblDiferencaConsumo.Text = "Dif. Consumação"
        Me.lblDiferencaConsumo.Visible = False
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSubtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSubtotal.Location = New System.Drawing.Point(16, 12)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(136, 23)
        Me.lblSubtotal.TabIndex = 366
        Me.lblSubtotal.Text = "Subtotal"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDesconto.BackColor = System.Drawing.Color.Transparent
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.Color.Navy
        Me.lblDesconto.Location = New System.Drawing.Point(16, 88)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(136, 23)
        Me.lblDesconto.TabIndex = 368
        Me.lblDesconto.Text = "Desconto"
        '
        'lblServico
        '
        Me.lblServico.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServico.BackColor = System.Drawing.Color.Transparent
        Me.lblServico.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.Navy
        Me.lblServico.Location = New System.Drawing.Point(16, 50)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Size = New System.Drawing.Size(136, 23)
        Me.lblServico.TabIndex = 367
        Me.lblServico.Text = "Serviço"
        '
        'txtServico
        '
        Me.txtServico.Active = False
        Me.txtServico.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtServico.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.txtServico.BackColor = System.Drawing.SystemColors.Control
        Me.txtServico.Bevel = 0
        Me.txtServico.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServico.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.txtServico.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.txtServico.CornerRoundingLevel = "0;0;0;0"
        Me.txtServico.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServico.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtServico.DisabledGradient = True
        Me.txtServico.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtServico.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtServico.DownGradient = True

    End Sub

End Class
