Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PBExibicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbLogoNFD As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PBLogoNFD2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.PBExibicao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbLogoNFD = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBLogoNFD2 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.SuspendLayout()
        '
        'PBExibicao
        '
        Me.PBExibicao.Active = False
        Me.PBExibicao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.PowerButtonStyle
        Me.PBExibicao.BackColor = System.Drawing.SystemColors.Control
        Me.PBExibicao.BorderColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.PBExibicao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PBExibicao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PBExibicao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBExibicao.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PBExibicao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PBExibicao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBExibicao.DisabledImage = CType(resources.GetObject("PBExibicao.DisabledImage"), System.Drawing.Image)
        Me.PBExibicao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBExibicao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PBExibicao.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PBExibicao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(254, Byte))
        Me.PBExibicao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBExibicao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdSecondaryHorizontal
        Me.PBExibicao.EnableDownProperties = False
        Me.PBExibicao.EnableMouseInProperties = False
        Me.PBExibicao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSlim
        Me.PBExibicao.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExibicao.ForeColor = System.Drawing.Color.White
        Me.PBExibicao.Gradient = True
        Me.PBExibicao.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PBExibicao.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PBExibicao.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PBExibicao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdCombination
        Me.PBExibicao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PBExibicao.ImageMargins = "7;0;0;5"
        Me.PBExibicao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PBExibicao.Location = New System.Drawing.Point(56, 128)
        Me.PBExibicao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdDropDownButton
        Me.PBExibicao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PBExibicao.MenuSidebar = True
        Me.PBExibicao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PBExibicao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBExibicao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PBExibicao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBExibicao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PBExibicao.Name = "PBExibicao"
        Me.PBExibicao.ShowDefaultBorder = False
        Me.PBExibicao.Size = New System.Drawing.Size(411, 120)
        Me.PBExibicao.TabIndex = 328
        Me.PBExibicao.TabStop = False
        Me.PBExibicao.Text = "BATATA FRITA"
        Me.PBExibicao.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBExibicao.TextMargins = "4;6;0;0"
        Me.PBExibicao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PbLogoNFD
        '
        Me.PbLogoNFD.Active = False
        Me.PbLogoNFD.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.PowerButtonStyle
        Me.PbLogoNFD.BackColor = System.Drawing.SystemColors.Control
        Me.PbLogoNFD.BorderColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.PbLogoNFD.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbLogoNFD.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PbLogoNFD.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbLogoNFD.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbLogoNFD.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbLogoNFD.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbLogoNFD.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbLogoNFD.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbLogoNFD.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbLogoNFD.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbLogoNFD.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(254, Byte))
        Me.PbLogoNFD.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbLogoNFD.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdSecondaryHorizontal
        Me.PbLogoNFD.EnableDownProperties = False
        Me.PbLogoNFD.EnableMouseInProperties = False
        Me.PbLogoNFD.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSlim
        Me.PbLogoNFD.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbLogoNFD.ForeColor = System.Drawing.Color.White
        Me.PbLogoNFD.Gradient = True
        Me.PbLogoNFD.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbLogoNFD.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbLogoNFD.Image = CType(resources.GetObject("PbLogoNFD.Image"), System.Drawing.Image)
        Me.PbLogoNFD.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PbLogoNFD.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdCombination
        Me.PbLogoNFD.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PbLogoNFD.ImageMargins = "0;0;0;5"
        Me.PbLogoNFD.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbLogoNFD.Location = New System.Drawing.Point(64, 320)
        Me.PbLogoNFD.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdDropDownButton
        Me.PbLogoNFD.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbLogoNFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PbLogoNFD.MenuSidebar = True
        Me.PbLogoNFD.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbLogoNFD.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbLogoNFD.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbLogoNFD.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbLogoNFD.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PbLogoNFD.Name = "PbLogoNFD"
        Me.PbLogoNFD.ShowDefaultBorder = False
        Me.PbLogoNFD.Size = New System.Drawing.Size(328, 48)
        Me.PbLogoNFD.TabIndex = 379
        Me.PbLogoNFD.TabStop = False
        Me.PbLogoNFD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PbLogoNFD.TextMargins = "4;12;0;0"
        Me.PbLogoNFD.Visible = False
        Me.PbLogoNFD.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.PowerButtonStyle
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.DisabledImage = CType(resources.GetObject("PowerButton1.DisabledImage"), System.Drawing.Image)
        Me.PowerButton1.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(254, Byte))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdSecondaryHorizontal
        Me.PowerButton1.EnableDownProperties = False
        Me.PowerButton1.EnableMouseInProperties = False
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSlim
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdCombination
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButton1.ImageMargins = "7;0;0;5"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton1.Location = New System.Drawing.Point(56, 272)
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdDropDownButton
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton1.MenuSidebar = True
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.Size = New System.Drawing.Size(411, 96)
        Me.PowerButton1.TabIndex = 378
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "BATATA FRITA"
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PowerButton1.TextMargins = "4;6;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PBLogoNFD2
        '
        Me.PBLogoNFD2.Active = False
        Me.PBLogoNFD2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.PowerButtonStyle
        Me.PBLogoNFD2.BackColor = System.Drawing.SystemColors.Control
        Me.PBLogoNFD2.BorderColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.PBLogoNFD2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PBLogoNFD2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PBLogoNFD2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBLogoNFD2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PBLogoNFD2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PBLogoNFD2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBLogoNFD2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBLogoNFD2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PBLogoNFD2.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PBLogoNFD2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(254, Byte))
        Me.PBLogoNFD2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBLogoNFD2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdSecondaryHorizontal
        Me.PBLogoNFD2.EnableDownProperties = False
        Me.PBLogoNFD2.EnableMouseInProperties = False
        Me.PBLogoNFD2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdSlim
        Me.PBLogoNFD2.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.PBLogoNFD2.ForeColor = System.Drawing.Color.White
        Me.PBLogoNFD2.Gradient = True
        Me.PBLogoNFD2.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PBLogoNFD2.GradientColor2 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PBLogoNFD2.Image = CType(resources.GetObject("PBLogoNFD2.Image"), System.Drawing.Image)
        Me.PBLogoNFD2.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PBLogoNFD2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdCombination
        Me.PBLogoNFD2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PBLogoNFD2.ImageMargins = "5;0;0;7"
        Me.PBLogoNFD2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PBLogoNFD2.Location = New System.Drawing.Point(440, 32)
        Me.PBLogoNFD2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdDropDownButton
        Me.PBLogoNFD2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PBLogoNFD2.MenuSidebar = True
        Me.PBLogoNFD2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PBLogoNFD2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBLogoNFD2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PBLogoNFD2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PBLogoNFD2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoYes
        Me.PBLogoNFD2.Name = "PBLogoNFD2"
        Me.PBLogoNFD2.ShowDefaultBorder = False
        Me.PBLogoNFD2.ShowFocusBorder = False
        Me.PBLogoNFD2.Size = New System.Drawing.Size(371, 96)
        Me.PBLogoNFD2.TabIndex = 380
        Me.PBLogoNFD2.TabStop = False
        Me.PBLogoNFD2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBLogoNFD2.TextMargins = "4;6;0;0"
        Me.PBLogoNFD2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.ClientSize = New System.Drawing.Size(848, 438)
        Me.Controls.Add(Me.PBLogoNFD2)
        Me.Controls.Add(Me.PbLogoNFD)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PBExibicao)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
