Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Divide_Assinada))
        Me.PowerButton10Parcela.EnableDownProperties = False
        Me.PowerButton10Parcela.EnableMouseInProperties = False
        Me.PowerButton10Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton10Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton10Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton10Parcela.Gradient = True
        Me.PowerButton10Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton10Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton10Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton10Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton10Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton10Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton10Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton10Parcela.Location = New System.Drawing.Point(8, 366)
        Me.PowerButton10Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton10Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton10Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11})
        Me.PowerButton10Parcela.MenuSidebar = True
        Me.PowerButton10Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton10Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton10Parcela.Name = "PowerButton10Parcela"
        Me.PowerButton10Parcela.ShowDefaultBorder = False
        Me.PowerButton10Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton10Parcela.TabIndex = 85
        Me.PowerButton10Parcela.Text = "10º"
        Me.PowerButton10Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton10Parcela.Visible = False
        Me.PowerButton10Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 0
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "Fechar Conta"
        '
        'PowerButton9Parcela
        '
        Me.PowerButton9Parcela.Active = False
        Me.PowerButton9Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton9Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton9Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton9Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton9Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.DisabledGradient = True
        Me.PowerButton9Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton9Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.DisabledImage = CType(resources.GetObject("PowerButton9Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton9Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton9Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton9Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton9Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton9Parcela.EnableDownProperties = False
        Me.PowerButton9Parcela.EnableMouseInProperties = False
        Me.PowerButton9Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton9Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton9Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton9Parcela.Gradient = True
        Me.PowerButton9Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton9Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton9Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton9Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton9Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton9Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton9Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton9Parcela.Location = New System.Drawing.Point(8, 334)
        Me.PowerButton9Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton9Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton9Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem9})
        Me.PowerButton9Parcela.MenuSidebar = True
        Me.PowerButton9Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton9Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton9Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton9Parcela.Name = "PowerButton9Parcela"
        Me.PowerButton9Parcela.ShowDefaultBorder = False
        Me.PowerButton9Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton9Parcela.TabIndex = 86
        Me.PowerButton9Parcela.Text = "9º"
        Me.PowerButton9Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton9Parcela.Visible = False
        Me.PowerButton9Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem9
        '
        Me.PowerButtonMenuItem9.Index = 0
        Me.PowerButtonMenuItem9.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem9.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem9.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem9.Text = "Fechar Conta"
        '
        'PowerButton8Parcela
        '
        Me.PowerButton8Parcela.Active = False
        Me.PowerButton8Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton8Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton8Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton8Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton8Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.DisabledGradient = True
        Me.PowerButton8Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton8Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.DisabledImage = CType(resources.GetObject("PowerButton8Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton8Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton8Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton8Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton8Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton8Parcela.EnableDownProperties = False
        Me.PowerButton8Parcela.EnableMouseInProperties = False
        Me.PowerButton8Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton8Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton8Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton8Parcela.Gradient = True
        Me.PowerButton8Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton8Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton8Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton8Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton8Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton8Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton8Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton8Parcela.Location = New System.Drawing.Point(8, 302)
        Me.PowerButton8Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton8Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton8Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8})
        Me.PowerButton8Parcela.MenuSidebar = True
        Me.PowerButton8Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton8Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton8Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton8Parcela.Name = "PowerButton8Parcela"
        Me.PowerButton8Parcela.ShowDefaultBorder = False
        Me.PowerButton8Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton8Parcela.TabIndex = 87
        Me.PowerButton8Parcela.Text = "8º"
        Me.PowerButton8Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton8Parcela.Visible = False
        Me.PowerButton8Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem8
        '
        Me.PowerButtonMenuItem8.Index = 0
        Me.PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem8.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem8.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem8.Text = "Fechar Conta"
        '
        'PowerButton7Parcela
        '
        Me.PowerButton7Parcela.Active = False
        Me.PowerButton7Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton7Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton7Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton7Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.DisabledGradient = True
        Me.PowerButton7Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.DisabledImage = CType(resources.GetObject("PowerButton7Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton7Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton7Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton7Parcela.EnableDownProperties = False
        Me.PowerButton7Parcela.EnableMouseInProperties = False
        Me.PowerButton7Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton7Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton7Parcela.Gradient = True
        Me.PowerButton7Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton7Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton7Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton7Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton7Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton7Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7Parcela.Location = New System.Drawing.Point(8, 270)
        Me.PowerButton7Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton7Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem6})
        Me.PowerButton7Parcela.MenuSidebar = True
        Me.PowerButton7Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton7Parcela.Name = "PowerButton7Parcela"
        Me.PowerButton7Parcela.ShowDefaultBorder = False
        Me.PowerButton7Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton7Parcela.TabIndex = 88
        Me.PowerButton7Parcela.Text = "7º"
        Me.PowerButton7Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton7Parcela.Visible = False
        Me.PowerButton7Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 0
        Me.PowerButtonMenuItem6.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem6.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem6.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem6.Text = "Fechar Conta"
        '
        'PowerButton6Parcela
        '
        Me.PowerButton6Parcela.Active = False
        Me.PowerButton6Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton6Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton6Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton6Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.DisabledGradient = True
        Me.PowerButton6Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.DisabledImage = CType(resources.GetObject("PowerButton6Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton6Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton6Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton6Parcela.EnableDownProperties = False
        Me.PowerButton6Parcela.EnableMouseInProperties = False
        Me.PowerButton6Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton6Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton6Parcela.Gradient = True
        Me.PowerButton6Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton6Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton6Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton6Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton6Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton6Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6Parcela.Location = New System.Drawing.Point(8, 238)
        Me.PowerButton6Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton6Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PowerButton6Parcela.MenuSidebar = True
        Me.PowerButton6Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton6Parcela.Name = "PowerButton6Parcela"
        Me.PowerButton6Parcela.ShowDefaultBorder = False
        Me.PowerButton6Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton6Parcela.TabIndex = 89
        Me.PowerButton6Parcela.Text = "6º"
        Me.PowerButton6Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton6Parcela.Visible = False
        Me.PowerButton6Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PowerButton5Parcela
        '
        Me.PowerButton5Parcela.Active = False
        Me.PowerButton5Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton5Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton5Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton5Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton5Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.DisabledGradient = True
        Me.PowerButton5Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.DisabledImage = CType(resources.GetObject("PowerButton5Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton5Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton5Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton5Parcela.EnableDownProperties = False
        Me.PowerButton5Parcela.EnableMouseInProperties = False
        Me.PowerButton5Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton5Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton5Parcela.Gradient = True
        Me.PowerButton5Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton5Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton5Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton5Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton5Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5Parcela.Location = New System.Drawing.Point(8, 206)
        Me.PowerButton5Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton5Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButton5Parcela.MenuSidebar = True
        Me.PowerButton5Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton5Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton5Parcela.Name = "PowerButton5Parcela"
        Me.PowerButton5Parcela.ShowDefaultBorder = False
        Me.PowerButton5Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton5Parcela.TabIndex = 90
        Me.PowerButton5Parcela.Text = "5º"
        Me.PowerButton5Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton5Parcela.Visible = False
        Me.PowerButton5Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton4Parcela
        '
        Me.PowerButton4Parcela.Active = False
        Me.PowerButton4Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton4Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton4Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton4Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.DisabledGradient = True
        Me.PowerButton4Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.DisabledImage = CType(resources.GetObject("PowerButton4Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton4Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton4Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton4Parcela.EnableDownProperties = False
        Me.PowerButton4Parcela.EnableMouseInProperties = False
        Me.PowerButton4Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton4Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton4Parcela.Gradient = True
        Me.PowerButton4Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton4Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton4Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton4Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4Parcela.Location = New System.Drawing.Point(8, 174)
        Me.PowerButton4Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton4Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton4Parcela.MenuSidebar = True
        Me.PowerButton4Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton4Parcela.Name = "PowerButton4Parcela"
        Me.PowerButton4Parcela.ShowDefaultBorder = False
        Me.PowerButton4Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton4Parcela.TabIndex = 91
        Me.PowerButton4Parcela.Text = "4º"
        Me.PowerButton4Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton4Parcela.Visible = False
        Me.PowerButton4Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PowerButton3Parcela
        '
        Me.PowerButton3Parcela.Active = False
        Me.PowerButton3Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton3Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton3Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton3Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.DisabledGradient = True
        Me.PowerButton3Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.DisabledImage = CType(resources.GetObject("PowerButton3Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton3Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton3Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton3Parcela.EnableDownProperties = False
        Me.PowerButton3Parcela.EnableMouseInProperties = False
        Me.PowerButton3Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton3Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton3Parcela.Gradient = True
        Me.PowerButton3Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton3Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton3Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton3Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3Parcela.Location = New System.Drawing.Point(8, 142)
        Me.PowerButton3Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton3Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PowerButton3Parcela.MenuSidebar = True
        Me.PowerButton3Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton3Parcela.Name = "PowerButton3Parcela"
        Me.PowerButton3Parcela.ShowDefaultBorder = False
        Me.PowerButton3Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton3Parcela.TabIndex = 92
        Me.PowerButton3Parcela.Text = "3º"
        Me.PowerButton3Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton3Parcela.Visible = False
        Me.PowerButton3Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'PowerButton2Parcela
        '
        Me.PowerButton2Parcela.Active = False
        Me.PowerButton2Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton2Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton2Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton2Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.DisabledGradient = True
        Me.PowerButton2Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.DisabledImage = CType(resources.GetObject("PowerButton2Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton2Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton2Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton2Parcela.EnableDownProperties = False
        Me.PowerButton2Parcela.EnableMouseInProperties = False
        Me.PowerButton2Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton2Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton2Parcela.Gradient = True
        Me.PowerButton2Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton2Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton2Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton2Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2Parcela.Location = New System.Drawing.Point(8, 110)
        Me.PowerButton2Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton2Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton2Parcela.MenuSidebar = True
        Me.PowerButton2Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton2Parcela.Name = "PowerButton2Parcela"
        Me.PowerButton2Parcela.ShowDefaultBorder = False
        Me.PowerButton2Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton2Parcela.TabIndex = 93
        Me.PowerButton2Parcela.Text = "2º"
        Me.PowerButton2Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton2Parcela.Visible = False
        Me.PowerButton2Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PowerButton1Parcela
        '
        Me.PowerButton1Parcela.Active = False
        Me.PowerButton1Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.withoutDefaultBorder
        Me.PowerButton1Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton1Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton1Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.DisabledGradient = True
        Me.PowerButton1Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.DisabledImage = CType(resources.GetObject("PowerButton1Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton1Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton1Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant2
        Me.PowerButton1Parcela.EnableDownProperties = False
        Me.PowerButton1Parcela.EnableMouseInProperties = False
        Me.PowerButton1Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton1Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton1Parcela.Gradient = True
        Me.PowerButton1Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton1Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton1Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdOpacity25
        Me.PowerButton1Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBrighten
        Me.PowerButton1Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton1Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1Parcela.Location = New System.Drawing.Point(8, 78)
        Me.PowerButton1Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdOfficeCP
        Me.PowerButton1Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem7})
        Me.PowerButton1Parcela.MenuSidebar = True
        Me.PowerButton1Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton1Parcela.Name = "PowerButton1Parcela"
        Me.PowerButton1Parcela.ShowDefaultBorder = False
        Me.PowerButton1Parcela.Size = New System.Drawing.Size(728, 28)
        Me.PowerButton1Parcela.TabIndex = 94
        Me.PowerButton1Parcela.Text = "1º"
        Me.PowerButton1Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton1Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCaptionBar
        '
        'PowerButtonMenuItem7
        '
        Me.PowerButtonMenuItem7.Index = 0
        Me.PowerButtonMenuItem7.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem7.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem7.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem7.Text = "Fechar Conta"
        '
        'StiGroupLineFormaPgto
        '
        Me.StiGroupLineFormaPgto.Location = New System.Drawing.Point(16, 46)
        Me.StiGroupLineFormaPgto.Name = "StiGroupLineFormaPgto"
        Me.StiGroupLineFormaPgto.Size = New System.Drawing.Size(616, 8)
        Me.StiGroupLineFormaPgto.TabIndex = 97
        Me.StiGroupLineFormaPgto.TabStop = False
        '
        'txtSaldo12
        '
        Me.txtSaldo12.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo12.BackColor = System.Drawing.Color.White
        Me.txtSaldo12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSaldo12.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo12.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo12.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo12.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoedaSemSeparador
        Me.txtSaldo12.Location = New System.Drawing.Point(496, 434)
        Me.txtSaldo12.MaxLength = 50
        Me.txtSaldo12.Name = "txtSaldo12"
        Me.txtSaldo12.ReadOnly = True
        Me.txtSaldo12.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo12.TabIndex = 70
        Me.txtSaldo12.TabStop = False
        Me.txtSaldo12.Text = "0,00"
        Me.txtSaldo12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo12.Visible = False
        '
        'txtSaldo11
        '
        Me.txtSaldo11.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo11.BackColor = System.Drawing.Color.White
        Me.txtSaldo11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSaldo11.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo11.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo11.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo11.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoedaSemSeparador
        Me.txtSaldo11.Location = New System.Drawing.Point(496, 402)
        Me.txtSaldo11.MaxLength = 50
        Me.txtSaldo11.Name = "txtSaldo11"
        Me.txtSaldo11.ReadOnly = True
        Me.txtSaldo11.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo11.TabIndex = 64
        Me.txtSaldo11.TabStop = False
        Me.txtSaldo11.Text = "0,00"
        Me.txtSaldo11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo11.Visible = False
        '
        'txtSaldo10
        '
        Me.txtSaldo10.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo10.BackColor = System.Drawing.Color.White
        Me.txtSaldo10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSaldo10.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo10.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo10.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo10.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoedaSemSeparador
        Me.txtSaldo10.Location = New System.Drawing.Point(496, 370)
        Me.txtSaldo10.MaxLength = 50
        Me.txtSaldo10.Name = "txtSaldo10"
        Me.txtSaldo10.ReadOnly = True
        Me.txtSaldo10.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo10.TabIndex = 58
        Me.txtSaldo10.TabStop = False
        Me.txtSaldo10.Text = "0,00"
        Me.txtSaldo10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo10.Visible = False
        '
        'txtSaldo9
        '
        Me.txtSaldo9.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo9.BackColor = System.Drawing.Color.White
        Me.txtSaldo9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSaldo9.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo9.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo9.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo9.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoedaSemSeparador
        Me.txtSaldo9.Location = New System.Drawing.Point(496, 338)
        Me.txtSaldo9.MaxLength = 50
        Me.txtSaldo9.Name = "txtSaldo9"
        Me.txtSaldo9.ReadOnly = True
        Me.txtSaldo9.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo9.TabIndex = 52
        Me.txtSaldo9.TabStop = False
        Me.txtSaldo9.Text = "0,00"
        Me.txtSaldo9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo9.Visible = False
        '
        'txtSaldo8
        '
        Me.txtSaldo8.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo8.BackColor = System.Drawing.Color.White
        Me.txtSaldo8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSaldo8.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSaldo8.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSaldo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo8.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo8.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoedaSemSeparador
        Me.txtSaldo8.Location = New System.Drawing.Point(496, 306)
        Me.txtSaldo8.MaxLength = 50
        Me.txtSaldo8.Name = "txtSaldo8"
        Me.txtSaldo8.ReadOnly = True
        Me.txtSaldo8.Size = New System.Drawing.Size(72, 20)
        Me.txtSaldo8.TabIndex = 46
        Me.txtSaldo8.TabStop = False
        Me.txtSaldo8.Text = "0,00"
    End Sub

#End Region

End Class
