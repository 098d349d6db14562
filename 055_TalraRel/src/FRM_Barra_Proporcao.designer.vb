<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Barra_Proporcao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GbProporcao As System.Windows.Forms.GroupBox
    Friend WithEvents pBar As DevExpress.XtraEditors.ProgressBarControl

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Barra_Proporcao))
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.pBar = New DevExpress.XtraEditors.ProgressBarControl
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GbProporcao = New System.Windows.Forms.GroupBox
        CType(Me.pBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbProporcao.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButton3
        '
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStandard

        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton3.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVariant1
        Me.PowerButton3.EnableDownProperties = False
        Me.PowerButton3.EnableMouseInProperties = False
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStandard
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.Color.White
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarken
        Me.PowerButton3.ImageMargins = "5;5;5;5"
        Me.PowerButton3.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.Location = New System.Drawing.Point(96, 384)
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSeparate
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton3.MenuSidebar = True
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.Size = New System.Drawing.Size(440, 17)
        Me.PowerButton3.TabIndex = 431
        Me.PowerButton3.TabStop = False
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.TextMargins = "2;0;0;0"
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNoColor
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStandard

        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderDefault
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVariant1
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarken
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 90)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(608, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNoColor
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStandard

        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderDefault
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVariant1
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStandard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarken
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(608, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNoColor
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(16, 22)
        Me.pBar.Name = "pBar"
        Me.pBar.Properties.AccessibleName = "custom"
        Me.pBar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.pBar.Properties.Appearance.Options.UseBackColor = True
        Me.pBar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pBar.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pBar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pBar.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.pBar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.pBar.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pBar.Size = New System.Drawing.Size(552, 32)
        Me.pBar.TabIndex = 49
        Me.pBar.TabStop = False
        '
        'PowerButton2
        '
        Me.PowerButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStandard

        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVariant1
        Me.PowerButton2.EnableDownProperties = False
        Me.PowerButton2.EnableMouseInProperties = False
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStandard
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarken
        Me.PowerButton2.ImageMargins = "5;5;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(72, 416)
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSeparate
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(400, 21)
        Me.PowerButton2.TabIndex = 3
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Nº Cartão"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "2;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNoColor
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 0)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
        '
        'GbProporcao
        '
        Me.GbProporcao.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GbProporcao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GbProporcao.Controls.Add(Me.pBar)
        Me.GbProporcao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GbProporcao.ForeColor = System.Drawing.Color.Navy
        Me.GbProporcao.Location = New System.Drawing.Point(8, 8)
        Me.GbProporcao.Name = "GbProporcao"
        Me.GbProporcao.Size = New System.Drawing.Size(584, 64)
        Me.GbProporcao.TabIndex = 461
        Me.GbProporcao.TabStop = False
        Me.GbProporcao.Text = " Aguarde..."
        '
        'FRM_Barra_Proporcao
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(602, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.GbProporcao)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Barra_Proporcao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "."
        CType(Me.pBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbProporcao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
