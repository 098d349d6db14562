<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm_Calculadora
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBarra As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMeuReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PbHeaderItens As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Coluna1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Coluna2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents ListaCalculadora As System.Windows.Forms.ListView
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbImprimir_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbContinua_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbEnter_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbDivide_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbMultiplica_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbSubtrai_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbSoma_Touch As Pelvatra.PowerTouch.PowerButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Calculadora))
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuBarra = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMeuReducaoZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbSoma_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbSubtrai_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbMultiplica_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbDivide_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbEnter_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbContinua_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.pbImprimir_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTotal = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotal = New Pelvatra.PowerTouch.PowerButton
        Me.txtInputDado = New Controles.TextoNumerico
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderItens = New Pelvatra.PowerTouch.PowerButton
        Me.ListaCalculadora = New System.Windows.Forms.ListView
        Me.Coluna1 = New System.Windows.Forms.ColumnHeader
        Me.Coluna2 = New System.Windows.Forms.ColumnHeader
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.PbRodape = New Pelvatra.PowerTouch.PowerButton
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AccessibleDescription = resources.GetString("PbMenuFim.AccessibleDescription")
        Me.PbMenuFim.AccessibleName = resources.GetString("PbMenuFim.AccessibleName")
        Me.PbMenuFim.Anchor = CType(resources.GetObject("PbMenuFim.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BackgroundImage = CType(resources.GetObject("PbMenuFim.BackgroundImage"), System.Drawing.Image)
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Dock = CType(resources.GetObject("PbMenuFim.Dock"), System.Windows.Forms.DockStyle)
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbMenuFim.Enabled = CType(resources.GetObject("PbMenuFim.Enabled"), Boolean)
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = CType(resources.GetObject("PbMenuFim.Font"), System.Drawing.Font)
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ColorEffect
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PbMenuFim.ImageMargins = "10;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.ImeMode = CType(resources.GetObject("PbMenuFim.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbMenuFim.Location = CType(resources.GetObject("PbMenuFim.Location"), System.Drawing.Point)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.RightToLeft = CType(resources.GetObject("PbMenuFim.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = CType(resources.GetObject("PbMenuFim.Size"), System.Drawing.Size)
        Me.PbMenuFim.TabIndex = CType(resources.GetObject("PbMenuFim.TabIndex"), Integer)
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = resources.GetString("PbMenuFim.Text")
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.Visible = CType(resources.GetObject("PbMenuFim.Visible"), Boolean)
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AccessibleDescription = resources.GetString("PbMenuOperacoes.AccessibleDescription")
        Me.PbMenuOperacoes.AccessibleName = resources.GetString("PbMenuOperacoes.AccessibleName")
        Me.PbMenuOperacoes.Anchor = CType(resources.GetObject("PbMenuOperacoes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BackgroundImage = CType(resources.GetObject("PbMenuOperacoes.BackgroundImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImage = CType(resources.GetObject("PbMenuOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Dock = CType(resources.GetObject("PbMenuOperacoes.Dock"), System.Windows.Forms.DockStyle)
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbMenuOperacoes.Enabled = CType(resources.GetObject("PbMenuOperacoes.Enabled"), Boolean)
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuOperacoes.Font = CType(resources.GetObject("PbMenuOperacoes.Font"), System.Drawing.Font)
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ColorEffect
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.ImeMode = CType(resources.GetObject("PbMenuOperacoes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbMenuOperacoes.Location = CType(resources.GetObject("PbMenuOperacoes.Location"), System.Drawing.Point)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuContinua, Me.PbMenuImprime, Me.PbMenuCancela})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.RightToLeft = CType(resources.GetObject("PbMenuOperacoes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = CType(resources.GetObject("PbMenuOperacoes.Size"), System.Drawing.Size)
        Me.PbMenuOperacoes.TabIndex = CType(resources.GetObject("PbMenuOperacoes.TabIndex"), Integer)
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = resources.GetString("PbMenuOperacoes.Text")
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.Visible = CType(resources.GetObject("PbMenuOperacoes.Visible"), Boolean)
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbMenuContinua
        '
        Me.PbMenuContinua.Index = 0
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "Continua"
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 1
        Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuImprime.Text = "Imprimir"
        '
        'PbMenuCancela
        '
        Me.PbMenuCancela.Index = 2
        Me.PbMenuCancela.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancela.Text = "Cancela"
        '
        'PbMenuBarra
        '
        Me.PbMenuBarra.AccessibleDescription = resources.GetString("PbMenuBarra.AccessibleDescription")
        Me.PbMenuBarra.AccessibleName = resources.GetString("PbMenuBarra.AccessibleName")
        Me.PbMenuBarra.Active = False
        Me.PbMenuBarra.Anchor = CType(resources.GetObject("PbMenuBarra.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbMenuBarra.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbMenuBarra.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuBarra.BackgroundImage = CType(resources.GetObject("PbMenuBarra.BackgroundImage"), System.Drawing.Image)
        Me.PbMenuBarra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuBarra.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbMenuBarra.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuBarra.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DisabledGradient = True
        Me.PbMenuBarra.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.DisabledImage = CType(resources.GetObject("PbMenuBarra.DisabledImage"), System.Drawing.Image)
        Me.PbMenuBarra.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.Dock = CType(resources.GetObject("PbMenuBarra.Dock"), System.Windows.Forms.DockStyle)
        Me.PbMenuBarra.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.DownGradient = True
        Me.PbMenuBarra.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuBarra.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuBarra.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbMenuBarra.Enabled = CType(resources.GetObject("PbMenuBarra.Enabled"), Boolean)
        Me.PbMenuBarra.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuBarra.Font = CType(resources.GetObject("PbMenuBarra.Font"), System.Drawing.Font)
        Me.PbMenuBarra.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.Gradient = True
        Me.PbMenuBarra.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ColorEffect
        Me.PbMenuBarra.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PbMenuBarra.ImageMargins = "3;2;0;0"
        Me.PbMenuBarra.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.ImeMode = CType(resources.GetObject("PbMenuBarra.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbMenuBarra.Location = CType(resources.GetObject("PbMenuBarra.Location"), System.Drawing.Point)
        Me.PbMenuBarra.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbMenuBarra.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuLeituraX, Me.PbMeuReducaoZ})
        Me.PbMenuBarra.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuBarra.MouseInGradient = True
        Me.PbMenuBarra.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuBarra.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuBarra.Name = "PbMenuBarra"
        Me.PbMenuBarra.RightToLeft = CType(resources.GetObject("PbMenuBarra.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbMenuBarra.ShowDefaultBorder = False
        Me.PbMenuBarra.Size = CType(resources.GetObject("PbMenuBarra.Size"), System.Drawing.Size)
        Me.PbMenuBarra.TabIndex = CType(resources.GetObject("PbMenuBarra.TabIndex"), Integer)
        Me.PbMenuBarra.TabStop = False
        Me.PbMenuBarra.Text = resources.GetString("PbMenuBarra.Text")
        Me.PbMenuBarra.TextMargins = "16;0;0;0"
        Me.PbMenuBarra.Visible = CType(resources.GetObject("PbMenuBarra.Visible"), Boolean)
        Me.PbMenuBarra.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbMenuLeituraX
        '
        Me.PbMenuLeituraX.Index = 0
        Me.PbMenuLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuLeituraX.Text = "Leitura X"
        '
        'PbMeuReducaoZ
        '
        Me.PbMeuReducaoZ.Index = 1
        Me.PbMeuReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMeuReducaoZ.Text = "Redução Z"
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pbSoma_Touch)
        Me.Panel1.Controls.Add(Me.pbSubtrai_Touch)
        Me.Panel1.Controls.Add(Me.pbMultiplica_Touch)
        Me.Panel1.Controls.Add(Me.pbDivide_Touch)
        Me.Panel1.Controls.Add(Me.PbEnter_Touch)
        Me.Panel1.Controls.Add(Me.PbFim_Touch)
        Me.Panel1.Controls.Add(Me.pbContinua_Touch)
        Me.Panel1.Controls.Add(Me.pbImprimir_Touch)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.txtInputDado)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ControleTeclado1)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'pbSoma_Touch
        '
        Me.pbSoma_Touch.AccessibleDescription = resources.GetString("pbSoma_Touch.AccessibleDescription")
        Me.pbSoma_Touch.AccessibleName = resources.GetString("pbSoma_Touch.AccessibleName")
        Me.pbSoma_Touch.Anchor = CType(resources.GetObject("pbSoma_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbSoma_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbSoma_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbSoma_Touch.BackgroundImage = CType(resources.GetObject("pbSoma_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbSoma_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSoma_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbSoma_Touch.CornerStyle = "2;2;2;2"
        Me.pbSoma_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSoma_Touch.DisabledFont = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold)
        Me.pbSoma_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbSoma_Touch.DisabledGradient = True
        Me.pbSoma_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSoma_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSoma_Touch.Dock = CType(resources.GetObject("pbSoma_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbSoma_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSoma_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbSoma_Touch.DownGradient = True
        Me.pbSoma_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbSoma_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbSoma_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbSoma_Touch.Enabled = CType(resources.GetObject("pbSoma_Touch.Enabled"), Boolean)
        Me.pbSoma_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbSoma_Touch.Font = CType(resources.GetObject("pbSoma_Touch.Font"), System.Drawing.Font)
        Me.pbSoma_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbSoma_Touch.Gradient = True
        Me.pbSoma_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSoma_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSoma_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbSoma_Touch.ImageMargins = "4;3;6;6"
        Me.pbSoma_Touch.ImeMode = CType(resources.GetObject("pbSoma_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbSoma_Touch.Location = CType(resources.GetObject("pbSoma_Touch.Location"), System.Drawing.Point)
        Me.pbSoma_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSoma_Touch.MouseInFont = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold)
        Me.pbSoma_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbSoma_Touch.MouseInGradient = True
        Me.pbSoma_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSoma_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSoma_Touch.Name = "pbSoma_Touch"
        Me.pbSoma_Touch.RightToLeft = CType(resources.GetObject("pbSoma_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbSoma_Touch.Size = CType(resources.GetObject("pbSoma_Touch.Size"), System.Drawing.Size)
        Me.pbSoma_Touch.TabIndex = CType(resources.GetObject("pbSoma_Touch.TabIndex"), Integer)
        Me.pbSoma_Touch.Text = resources.GetString("pbSoma_Touch.Text")
        Me.pbSoma_Touch.TextMargins = "0;0;0;0"
        Me.pbSoma_Touch.TextWrap = True
        Me.pbSoma_Touch.Visible = CType(resources.GetObject("pbSoma_Touch.Visible"), Boolean)
        Me.pbSoma_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'pbSubtrai_Touch
        '
        Me.pbSubtrai_Touch.AccessibleDescription = resources.GetString("pbSubtrai_Touch.AccessibleDescription")
        Me.pbSubtrai_Touch.AccessibleName = resources.GetString("pbSubtrai_Touch.AccessibleName")
        Me.pbSubtrai_Touch.Anchor = CType(resources.GetObject("pbSubtrai_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbSubtrai_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbSubtrai_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbSubtrai_Touch.BackgroundImage = CType(resources.GetObject("pbSubtrai_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbSubtrai_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSubtrai_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbSubtrai_Touch.CornerStyle = "2;2;2;2"
        Me.pbSubtrai_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSubtrai_Touch.DisabledFont = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.pbSubtrai_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbSubtrai_Touch.DisabledGradient = True
        Me.pbSubtrai_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSubtrai_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSubtrai_Touch.Dock = CType(resources.GetObject("pbSubtrai_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbSubtrai_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSubtrai_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbSubtrai_Touch.DownGradient = True
        Me.pbSubtrai_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbSubtrai_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbSubtrai_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbSubtrai_Touch.Enabled = CType(resources.GetObject("pbSubtrai_Touch.Enabled"), Boolean)
        Me.pbSubtrai_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbSubtrai_Touch.Font = CType(resources.GetObject("pbSubtrai_Touch.Font"), System.Drawing.Font)
        Me.pbSubtrai_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbSubtrai_Touch.Gradient = True
        Me.pbSubtrai_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSubtrai_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSubtrai_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbSubtrai_Touch.ImageMargins = "4;3;6;6"
        Me.pbSubtrai_Touch.ImeMode = CType(resources.GetObject("pbSubtrai_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbSubtrai_Touch.Location = CType(resources.GetObject("pbSubtrai_Touch.Location"), System.Drawing.Point)
        Me.pbSubtrai_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbSubtrai_Touch.MouseInFont = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.pbSubtrai_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbSubtrai_Touch.MouseInGradient = True
        Me.pbSubtrai_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbSubtrai_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbSubtrai_Touch.Name = "pbSubtrai_Touch"
        Me.pbSubtrai_Touch.RightToLeft = CType(resources.GetObject("pbSubtrai_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbSubtrai_Touch.Size = CType(resources.GetObject("pbSubtrai_Touch.Size"), System.Drawing.Size)
        Me.pbSubtrai_Touch.TabIndex = CType(resources.GetObject("pbSubtrai_Touch.TabIndex"), Integer)
        Me.pbSubtrai_Touch.Text = resources.GetString("pbSubtrai_Touch.Text")
        Me.pbSubtrai_Touch.TextMargins = "0;0;0;2"
        Me.pbSubtrai_Touch.TextWrap = True
        Me.pbSubtrai_Touch.Visible = CType(resources.GetObject("pbSubtrai_Touch.Visible"), Boolean)
        Me.pbSubtrai_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'pbMultiplica_Touch
        '
        Me.pbMultiplica_Touch.AccessibleDescription = resources.GetString("pbMultiplica_Touch.AccessibleDescription")
        Me.pbMultiplica_Touch.AccessibleName = resources.GetString("pbMultiplica_Touch.AccessibleName")
        Me.pbMultiplica_Touch.Anchor = CType(resources.GetObject("pbMultiplica_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbMultiplica_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbMultiplica_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbMultiplica_Touch.BackgroundImage = CType(resources.GetObject("pbMultiplica_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbMultiplica_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbMultiplica_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbMultiplica_Touch.CornerStyle = "2;2;2;2"
        Me.pbMultiplica_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbMultiplica_Touch.DisabledFont = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.pbMultiplica_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbMultiplica_Touch.DisabledGradient = True
        Me.pbMultiplica_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbMultiplica_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbMultiplica_Touch.Dock = CType(resources.GetObject("pbMultiplica_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbMultiplica_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbMultiplica_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbMultiplica_Touch.DownGradient = True
        Me.pbMultiplica_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbMultiplica_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbMultiplica_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbMultiplica_Touch.Enabled = CType(resources.GetObject("pbMultiplica_Touch.Enabled"), Boolean)
        Me.pbMultiplica_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbMultiplica_Touch.Font = CType(resources.GetObject("pbMultiplica_Touch.Font"), System.Drawing.Font)
        Me.pbMultiplica_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbMultiplica_Touch.Gradient = True
        Me.pbMultiplica_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbMultiplica_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbMultiplica_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbMultiplica_Touch.ImageMargins = "4;3;6;6"
        Me.pbMultiplica_Touch.ImeMode = CType(resources.GetObject("pbMultiplica_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbMultiplica_Touch.Location = CType(resources.GetObject("pbMultiplica_Touch.Location"), System.Drawing.Point)
        Me.pbMultiplica_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbMultiplica_Touch.MouseInFont = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.pbMultiplica_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbMultiplica_Touch.MouseInGradient = True
        Me.pbMultiplica_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbMultiplica_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbMultiplica_Touch.Name = "pbMultiplica_Touch"
        Me.pbMultiplica_Touch.RightToLeft = CType(resources.GetObject("pbMultiplica_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbMultiplica_Touch.Size = CType(resources.GetObject("pbMultiplica_Touch.Size"), System.Drawing.Size)
        Me.pbMultiplica_Touch.TabIndex = CType(resources.GetObject("pbMultiplica_Touch.TabIndex"), Integer)
        Me.pbMultiplica_Touch.Text = resources.GetString("pbMultiplica_Touch.Text")
        Me.pbMultiplica_Touch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbMultiplica_Touch.TextMargins = "0;8;0;0"
        Me.pbMultiplica_Touch.TextWrap = True
        Me.pbMultiplica_Touch.Visible = CType(resources.GetObject("pbMultiplica_Touch.Visible"), Boolean)
        Me.pbMultiplica_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'pbDivide_Touch
        '
        Me.pbDivide_Touch.AccessibleDescription = resources.GetString("pbDivide_Touch.AccessibleDescription")
        Me.pbDivide_Touch.AccessibleName = resources.GetString("pbDivide_Touch.AccessibleName")
        Me.pbDivide_Touch.Anchor = CType(resources.GetObject("pbDivide_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbDivide_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbDivide_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbDivide_Touch.BackgroundImage = CType(resources.GetObject("pbDivide_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbDivide_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDivide_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbDivide_Touch.CornerStyle = "2;2;2;2"
        Me.pbDivide_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDivide_Touch.DisabledFont = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.pbDivide_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbDivide_Touch.DisabledGradient = True
        Me.pbDivide_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDivide_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDivide_Touch.Dock = CType(resources.GetObject("pbDivide_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbDivide_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDivide_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbDivide_Touch.DownGradient = True
        Me.pbDivide_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbDivide_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbDivide_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbDivide_Touch.Enabled = CType(resources.GetObject("pbDivide_Touch.Enabled"), Boolean)
        Me.pbDivide_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbDivide_Touch.Font = CType(resources.GetObject("pbDivide_Touch.Font"), System.Drawing.Font)
        Me.pbDivide_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbDivide_Touch.Gradient = True
        Me.pbDivide_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDivide_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDivide_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbDivide_Touch.ImageMargins = "4;3;6;6"
        Me.pbDivide_Touch.ImeMode = CType(resources.GetObject("pbDivide_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbDivide_Touch.Location = CType(resources.GetObject("pbDivide_Touch.Location"), System.Drawing.Point)
        Me.pbDivide_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbDivide_Touch.MouseInFont = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.pbDivide_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbDivide_Touch.MouseInGradient = True
        Me.pbDivide_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbDivide_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbDivide_Touch.Name = "pbDivide_Touch"
        Me.pbDivide_Touch.RightToLeft = CType(resources.GetObject("pbDivide_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbDivide_Touch.Size = CType(resources.GetObject("pbDivide_Touch.Size"), System.Drawing.Size)
        Me.pbDivide_Touch.TabIndex = CType(resources.GetObject("pbDivide_Touch.TabIndex"), Integer)
        Me.pbDivide_Touch.Text = resources.GetString("pbDivide_Touch.Text")
        Me.pbDivide_Touch.TextMargins = "0;5;0;0"
        Me.pbDivide_Touch.TextWrap = True
        Me.pbDivide_Touch.Visible = CType(resources.GetObject("pbDivide_Touch.Visible"), Boolean)
        Me.pbDivide_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbEnter_Touch
        '
        Me.PbEnter_Touch.AccessibleDescription = resources.GetString("PbEnter_Touch.AccessibleDescription")
        Me.PbEnter_Touch.AccessibleName = resources.GetString("PbEnter_Touch.AccessibleName")
        Me.PbEnter_Touch.Anchor = CType(resources.GetObject("PbEnter_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbEnter_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbEnter_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbEnter_Touch.BackgroundImage = CType(resources.GetObject("PbEnter_Touch.BackgroundImage"), System.Drawing.Image)
        Me.PbEnter_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbEnter_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbEnter_Touch.CornerStyle = "2;2;2;2"
        Me.PbEnter_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbEnter_Touch.DisabledFont = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.PbEnter_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbEnter_Touch.DisabledGradient = True
        Me.PbEnter_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PbEnter_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.PbEnter_Touch.Dock = CType(resources.GetObject("PbEnter_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.PbEnter_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbEnter_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbEnter_Touch.DownGradient = True
        Me.PbEnter_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbEnter_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbEnter_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbEnter_Touch.DownImage = CType(resources.GetObject("PbEnter_Touch.DownImage"), System.Drawing.Image)
        Me.PbEnter_Touch.DownImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbEnter_Touch.Enabled = CType(resources.GetObject("PbEnter_Touch.Enabled"), Boolean)
        Me.PbEnter_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbEnter_Touch.Font = CType(resources.GetObject("PbEnter_Touch.Font"), System.Drawing.Font)
        Me.PbEnter_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbEnter_Touch.Gradient = True
        Me.PbEnter_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PbEnter_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.PbEnter_Touch.Image = CType(resources.GetObject("PbEnter_Touch.Image"), System.Drawing.Image)
        Me.PbEnter_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbEnter_Touch.ImageMargins = "4;6;6;6"
        Me.PbEnter_Touch.ImeMode = CType(resources.GetObject("PbEnter_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbEnter_Touch.Location = CType(resources.GetObject("PbEnter_Touch.Location"), System.Drawing.Point)
        Me.PbEnter_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbEnter_Touch.MouseInFont = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.PbEnter_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbEnter_Touch.MouseInGradient = True
        Me.PbEnter_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PbEnter_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.PbEnter_Touch.MouseInImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbEnter_Touch.Name = "PbEnter_Touch"
        Me.PbEnter_Touch.RightToLeft = CType(resources.GetObject("PbEnter_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbEnter_Touch.Size = CType(resources.GetObject("PbEnter_Touch.Size"), System.Drawing.Size)
        Me.PbEnter_Touch.TabIndex = CType(resources.GetObject("PbEnter_Touch.TabIndex"), Integer)
        Me.PbEnter_Touch.Tag = "E      n       t        e       r"
        Me.PbEnter_Touch.Text = resources.GetString("PbEnter_Touch.Text")
        Me.PbEnter_Touch.TextMargins = "0;0;0;0"
        Me.PbEnter_Touch.TextWrap = True
        Me.PbEnter_Touch.Visible = CType(resources.GetObject("PbEnter_Touch.Visible"), Boolean)
        Me.PbEnter_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AccessibleDescription = resources.GetString("PbFim_Touch.AccessibleDescription")
        Me.PbFim_Touch.AccessibleName = resources.GetString("PbFim_Touch.AccessibleName")
        Me.PbFim_Touch.Anchor = CType(resources.GetObject("PbFim_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BackgroundImage = CType(resources.GetObject("PbFim_Touch.BackgroundImage"), System.Drawing.Image)
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Dock = CType(resources.GetObject("PbFim_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbFim_Touch.Enabled = CType(resources.GetObject("PbFim_Touch.Enabled"), Boolean)
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbFim_Touch.Font = CType(resources.GetObject("PbFim_Touch.Font"), System.Drawing.Font)
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.ImeMode = CType(resources.GetObject("PbFim_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbFim_Touch.Location = CType(resources.GetObject("PbFim_Touch.Location"), System.Drawing.Point)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.RightToLeft = CType(resources.GetObject("PbFim_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbFim_Touch.Size = CType(resources.GetObject("PbFim_Touch.Size"), System.Drawing.Size)
        Me.PbFim_Touch.TabIndex = CType(resources.GetObject("PbFim_Touch.TabIndex"), Integer)
        Me.PbFim_Touch.Text = resources.GetString("PbFim_Touch.Text")
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.Visible = CType(resources.GetObject("PbFim_Touch.Visible"), Boolean)
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'pbContinua_Touch
        '
        Me.pbContinua_Touch.AccessibleDescription = resources.GetString("pbContinua_Touch.AccessibleDescription")
        Me.pbContinua_Touch.AccessibleName = resources.GetString("pbContinua_Touch.AccessibleName")
        Me.pbContinua_Touch.Anchor = CType(resources.GetObject("pbContinua_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbContinua_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbContinua_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbContinua_Touch.BackgroundImage = CType(resources.GetObject("pbContinua_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbContinua_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbContinua_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbContinua_Touch.CornerStyle = "2;2;2;2"
        Me.pbContinua_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbContinua_Touch.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.pbContinua_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbContinua_Touch.DisabledGradient = True
        Me.pbContinua_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbContinua_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbContinua_Touch.Dock = CType(resources.GetObject("pbContinua_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbContinua_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbContinua_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbContinua_Touch.DownGradient = True
        Me.pbContinua_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbContinua_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbContinua_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbContinua_Touch.Enabled = CType(resources.GetObject("pbContinua_Touch.Enabled"), Boolean)
        Me.pbContinua_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbContinua_Touch.Font = CType(resources.GetObject("pbContinua_Touch.Font"), System.Drawing.Font)
        Me.pbContinua_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbContinua_Touch.Gradient = True
        Me.pbContinua_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbContinua_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbContinua_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbContinua_Touch.ImageMargins = "4;3;6;6"
        Me.pbContinua_Touch.ImeMode = CType(resources.GetObject("pbContinua_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbContinua_Touch.Location = CType(resources.GetObject("pbContinua_Touch.Location"), System.Drawing.Point)
        Me.pbContinua_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbContinua_Touch.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.pbContinua_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbContinua_Touch.MouseInGradient = True
        Me.pbContinua_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbContinua_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbContinua_Touch.Name = "pbContinua_Touch"
        Me.pbContinua_Touch.RightToLeft = CType(resources.GetObject("pbContinua_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbContinua_Touch.Size = CType(resources.GetObject("pbContinua_Touch.Size"), System.Drawing.Size)
        Me.pbContinua_Touch.TabIndex = CType(resources.GetObject("pbContinua_Touch.TabIndex"), Integer)
        Me.pbContinua_Touch.Text = resources.GetString("pbContinua_Touch.Text")
        Me.pbContinua_Touch.TextMargins = "0;0;0;0"
        Me.pbContinua_Touch.TextWrap = True
        Me.pbContinua_Touch.Visible = CType(resources.GetObject("pbContinua_Touch.Visible"), Boolean)
        Me.pbContinua_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'pbImprimir_Touch
        '
        Me.pbImprimir_Touch.AccessibleDescription = resources.GetString("pbImprimir_Touch.AccessibleDescription")
        Me.pbImprimir_Touch.AccessibleName = resources.GetString("pbImprimir_Touch.AccessibleName")
        Me.pbImprimir_Touch.Anchor = CType(resources.GetObject("pbImprimir_Touch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbImprimir_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.pbImprimir_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.pbImprimir_Touch.BackgroundImage = CType(resources.GetObject("pbImprimir_Touch.BackgroundImage"), System.Drawing.Image)
        Me.pbImprimir_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbImprimir_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.pbImprimir_Touch.CornerStyle = "2;2;2;2"
        Me.pbImprimir_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbImprimir_Touch.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.pbImprimir_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbImprimir_Touch.DisabledGradient = True
        Me.pbImprimir_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbImprimir_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbImprimir_Touch.Dock = CType(resources.GetObject("pbImprimir_Touch.Dock"), System.Windows.Forms.DockStyle)
        Me.pbImprimir_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbImprimir_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.pbImprimir_Touch.DownGradient = True
        Me.pbImprimir_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbImprimir_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbImprimir_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.pbImprimir_Touch.Enabled = CType(resources.GetObject("pbImprimir_Touch.Enabled"), Boolean)
        Me.pbImprimir_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.pbImprimir_Touch.Font = CType(resources.GetObject("pbImprimir_Touch.Font"), System.Drawing.Font)
        Me.pbImprimir_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.pbImprimir_Touch.Gradient = True
        Me.pbImprimir_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbImprimir_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbImprimir_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pbImprimir_Touch.ImageMargins = "4;3;6;6"
        Me.pbImprimir_Touch.ImeMode = CType(resources.GetObject("pbImprimir_Touch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbImprimir_Touch.Location = CType(resources.GetObject("pbImprimir_Touch.Location"), System.Drawing.Point)
        Me.pbImprimir_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbImprimir_Touch.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.pbImprimir_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbImprimir_Touch.MouseInGradient = True
        Me.pbImprimir_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.pbImprimir_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.pbImprimir_Touch.Name = "pbImprimir_Touch"
        Me.pbImprimir_Touch.RightToLeft = CType(resources.GetObject("pbImprimir_Touch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbImprimir_Touch.Size = CType(resources.GetObject("pbImprimir_Touch.Size"), System.Drawing.Size)
        Me.pbImprimir_Touch.TabIndex = CType(resources.GetObject("pbImprimir_Touch.TabIndex"), Integer)
        Me.pbImprimir_Touch.Text = resources.GetString("pbImprimir_Touch.Text")
        Me.pbImprimir_Touch.TextMargins = "0;0;0;0"
        Me.pbImprimir_Touch.TextWrap = True
        Me.pbImprimir_Touch.Visible = CType(resources.GetObject("pbImprimir_Touch.Visible"), Boolean)
        Me.pbImprimir_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'txtTotal
        '
        Me.txtTotal.AccessibleDescription = resources.GetString("txtTotal.AccessibleDescription")
        Me.txtTotal.AccessibleName = resources.GetString("txtTotal.AccessibleName")
        Me.txtTotal.Active = False
        Me.txtTotal.Anchor = CType(resources.GetObject("txtTotal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotal.BackgroundImage = CType(resources.GetObject("txtTotal.BackgroundImage"), System.Drawing.Image)
        Me.txtTotal.Bevel = 0
        Me.txtTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.txtTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.txtTotal.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotal.CornerStyle = "0;0;1;1"
        Me.txtTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DisabledGradient = True
        Me.txtTotal.Dock = CType(resources.GetObject("txtTotal.Dock"), System.Windows.Forms.DockStyle)
        Me.txtTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DownGradient = True
        Me.txtTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.txtTotal.Enabled = CType(resources.GetObject("txtTotal.Enabled"), Boolean)
        Me.txtTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.txtTotal.Font = CType(resources.GetObject("txtTotal.Font"), System.Drawing.Font)
        Me.txtTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Gradient = True
        Me.txtTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotal.ImeMode = CType(resources.GetObject("txtTotal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.Point)
        Me.txtTotal.Menu = True
        Me.txtTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.txtTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.txtTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.MouseInGradient = True
        Me.txtTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.RightToLeft = CType(resources.GetObject("txtTotal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtTotal.ShowDefaultBorder = False
        Me.txtTotal.ShowMenuButtonTriangle = False
        Me.txtTotal.Size = CType(resources.GetObject("txtTotal.Size"), System.Drawing.Size)
        Me.txtTotal.TabIndex = CType(resources.GetObject("txtTotal.TabIndex"), Integer)
        Me.txtTotal.Text = resources.GetString("txtTotal.Text")
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotal.TextMargins = "0;0;0;0"
        Me.txtTotal.TextWrap = True
        Me.txtTotal.Visible = CType(resources.GetObject("txtTotal.Visible"), Boolean)
        Me.txtTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'lblTotal
        '
        Me.lblTotal.AccessibleDescription = resources.GetString("lblTotal.AccessibleDescription")
        Me.lblTotal.AccessibleName = resources.GetString("lblTotal.AccessibleName")
        Me.lblTotal.Active = False
        Me.lblTotal.Anchor = CType(resources.GetObject("lblTotal.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotal.BackgroundImage = CType(resources.GetObject("lblTotal.BackgroundImage"), System.Drawing.Image)
        Me.lblTotal.Bevel = 0
        Me.lblTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.lblTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.lblTotal.CornerRoundingLevel = "0;0;0;0"
        Me.lblTotal.CornerStyle = "1;1;0;0"
        Me.lblTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DisabledGradient = True
        Me.lblTotal.Dock = CType(resources.GetObject("lblTotal.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DownGradient = True
        Me.lblTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.lblTotal.Enabled = CType(resources.GetObject("lblTotal.Enabled"), Boolean)
        Me.lblTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.lblTotal.Font = CType(resources.GetObject("lblTotal.Font"), System.Drawing.Font)
        Me.lblTotal.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Gradient = True
        Me.lblTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTotal.ImeMode = CType(resources.GetObject("lblTotal.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTotal.Location = CType(resources.GetObject("lblTotal.Location"), System.Drawing.Point)
        Me.lblTotal.Menu = True
        Me.lblTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.lblTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.lblTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.lblTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.MouseInGradient = True
        Me.lblTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.RightToLeft = CType(resources.GetObject("lblTotal.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTotal.ShowDefaultBorder = False
        Me.lblTotal.ShowMenuButtonTriangle = False
        Me.lblTotal.Size = CType(resources.GetObject("lblTotal.Size"), System.Drawing.Size)
        Me.lblTotal.TabIndex = CType(resources.GetObject("lblTotal.TabIndex"), Integer)
        Me.lblTotal.Text = resources.GetString("lblTotal.Text")
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotal.TextMargins = "0;0;0;0"
        Me.lblTotal.TextWrap = True
        Me.lblTotal.Visible = CType(resources.GetObject("lblTotal.Visible"), Boolean)
        Me.lblTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'txtInputDado
        '
        Me.txtInputDado.AccessibleDescription = resources.GetString("txtInputDado.AccessibleDescription")
        Me.txtInputDado.AccessibleName = resources.GetString("txtInputDado.AccessibleName")
        Me.txtInputDado.Anchor = CType(resources.GetObject("txtInputDado.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Secundario
        Me.txtInputDado.AutoSize = CType(resources.GetObject("txtInputDado.AutoSize"), Boolean)
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.BackgroundImage = CType(resources.GetObject("txtInputDado.BackgroundImage"), System.Drawing.Image)
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtInputDado.Dock = CType(resources.GetObject("txtInputDado.Dock"), System.Windows.Forms.DockStyle)
        Me.txtInputDado.Enabled = CType(resources.GetObject("txtInputDado.Enabled"), Boolean)
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Principal
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.TudoSelecionado
        Me.txtInputDado.Font = CType(resources.GetObject("txtInputDado.Font"), System.Drawing.Font)
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.QDBRL
        Me.txtInputDado.ImeMode = CType(resources.GetObject("txtInputDado.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtInputDado.Location = CType(resources.GetObject("txtInputDado.Location"), System.Drawing.Point)
        Me.txtInputDado.MaxLength = CType(resources.GetObject("txtInputDado.MaxLength"), Integer)
        Me.txtInputDado.Multiline = CType(resources.GetObject("txtInputDado.Multiline"), Boolean)
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.PasswordChar = CType(resources.GetObject("txtInputDado.PasswordChar"), Char)
        Me.txtInputDado.RightToLeft = CType(resources.GetObject("txtInputDado.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtInputDado.ScrollBars = CType(resources.GetObject("txtInputDado.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtInputDado.Size = CType(resources.GetObject("txtInputDado.Size"), System.Drawing.Size)
        Me.txtInputDado.TabIndex = CType(resources.GetObject("txtInputDado.TabIndex"), Integer)
        Me.txtInputDado.Text = resources.GetString("txtInputDado.Text")
        Me.txtInputDado.TextAlign = CType(resources.GetObject("txtInputDado.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtInputDado.Visible = CType(resources.GetObject("txtInputDado.Visible"), Boolean)
        Me.txtInputDado.WordWrap = CType(resources.GetObject("txtInputDado.WordWrap"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.PowerButton1)
        Me.GroupBox1.Controls.Add(Me.PbHeaderItens)
        Me.GroupBox1.Controls.Add(Me.ListaCalculadora)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'PowerButton1
        '
        Me.PowerButton1.AccessibleDescription = resources.GetString("PowerButton1.AccessibleDescription")
        Me.PowerButton1.AccessibleName = resources.GetString("PowerButton1.AccessibleName")
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(resources.GetObject("PowerButton1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BackgroundImage = CType(resources.GetObject("PowerButton1.BackgroundImage"), System.Drawing.Image)
        Me.PowerButton1.Bevel = 0
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.Dock = CType(resources.GetObject("PowerButton1.Dock"), System.Windows.Forms.DockStyle)
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PowerButton1.Enabled = CType(resources.GetObject("PowerButton1.Enabled"), Boolean)
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = CType(resources.GetObject("PowerButton1.Font"), System.Drawing.Font)
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.ImeMode = CType(resources.GetObject("PowerButton1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PowerButton1.Location = CType(resources.GetObject("PowerButton1.Location"), System.Drawing.Point)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.RightToLeft = CType(resources.GetObject("PowerButton1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = CType(resources.GetObject("PowerButton1.Size"), System.Drawing.Size)
        Me.PowerButton1.TabIndex = CType(resources.GetObject("PowerButton1.TabIndex"), Integer)
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = resources.GetString("PowerButton1.Text")
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "0;0;0;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.Visible = CType(resources.GetObject("PowerButton1.Visible"), Boolean)
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'PbHeaderItens
        '
        Me.PbHeaderItens.AccessibleDescription = resources.GetString("PbHeaderItens.AccessibleDescription")
        Me.PbHeaderItens.AccessibleName = resources.GetString("PbHeaderItens.AccessibleName")
        Me.PbHeaderItens.Active = False
        Me.PbHeaderItens.Anchor = CType(resources.GetObject("PbHeaderItens.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderItens.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbHeaderItens.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderItens.BackgroundImage = CType(resources.GetObject("PbHeaderItens.BackgroundImage"), System.Drawing.Image)
        Me.PbHeaderItens.Bevel = 0
        Me.PbHeaderItens.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbHeaderItens.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbHeaderItens.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderItens.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DisabledGradient = True
        Me.PbHeaderItens.Dock = CType(resources.GetObject("PbHeaderItens.Dock"), System.Windows.Forms.DockStyle)
        Me.PbHeaderItens.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DownGradient = True
        Me.PbHeaderItens.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbHeaderItens.Enabled = CType(resources.GetObject("PbHeaderItens.Enabled"), Boolean)
        Me.PbHeaderItens.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbHeaderItens.Font = CType(resources.GetObject("PbHeaderItens.Font"), System.Drawing.Font)
        Me.PbHeaderItens.ForeColor = System.Drawing.Color.White
        Me.PbHeaderItens.Gradient = True
        Me.PbHeaderItens.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderItens.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.CenterOutside
        Me.PbHeaderItens.ImeMode = CType(resources.GetObject("PbHeaderItens.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbHeaderItens.Location = CType(resources.GetObject("PbHeaderItens.Location"), System.Drawing.Point)
        Me.PbHeaderItens.Menu = True
        Me.PbHeaderItens.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderItens.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbHeaderItens.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.MouseInGradient = True
        Me.PbHeaderItens.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbHeaderItens.Name = "PbHeaderItens"
        Me.PbHeaderItens.RightToLeft = CType(resources.GetObject("PbHeaderItens.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbHeaderItens.ShowDefaultBorder = False
        Me.PbHeaderItens.ShowMenuButtonTriangle = False
        Me.PbHeaderItens.Size = CType(resources.GetObject("PbHeaderItens.Size"), System.Drawing.Size)
        Me.PbHeaderItens.TabIndex = CType(resources.GetObject("PbHeaderItens.TabIndex"), Integer)
        Me.PbHeaderItens.TabStop = False
        Me.PbHeaderItens.Text = resources.GetString("PbHeaderItens.Text")
        Me.PbHeaderItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderItens.TextMargins = "0;0;0;0"
        Me.PbHeaderItens.TextWrap = True
        Me.PbHeaderItens.Visible = CType(resources.GetObject("PbHeaderItens.Visible"), Boolean)
        Me.PbHeaderItens.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'ListaCalculadora
        '
        Me.ListaCalculadora.AccessibleDescription = resources.GetString("ListaCalculadora.AccessibleDescription")
        Me.ListaCalculadora.AccessibleName = resources.GetString("ListaCalculadora.AccessibleName")
        Me.ListaCalculadora.Alignment = CType(resources.GetObject("ListaCalculadora.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListaCalculadora.Anchor = CType(resources.GetObject("ListaCalculadora.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListaCalculadora.BackColor = System.Drawing.Color.LightCyan
        Me.ListaCalculadora.BackgroundImage = CType(resources.GetObject("ListaCalculadora.BackgroundImage"), System.Drawing.Image)
        Me.ListaCalculadora.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaCalculadora.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Coluna1, Me.Coluna2})
        Me.ListaCalculadora.Dock = CType(resources.GetObject("ListaCalculadora.Dock"), System.Windows.Forms.DockStyle)
        Me.ListaCalculadora.Enabled = CType(resources.GetObject("ListaCalculadora.Enabled"), Boolean)
        Me.ListaCalculadora.Font = CType(resources.GetObject("ListaCalculadora.Font"), System.Drawing.Font)
        Me.ListaCalculadora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaCalculadora.FullRowSelect = True
        Me.ListaCalculadora.GridLines = True
        Me.ListaCalculadora.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListaCalculadora.HideSelection = False
        Me.ListaCalculadora.ImeMode = CType(resources.GetObject("ListaCalculadora.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListaCalculadora.LabelEdit = True
        Me.ListaCalculadora.LabelWrap = CType(resources.GetObject("ListaCalculadora.LabelWrap"), Boolean)
        Me.ListaCalculadora.Location = CType(resources.GetObject("ListaCalculadora.Location"), System.Drawing.Point)
        Me.ListaCalculadora.MultiSelect = False
        Me.ListaCalculadora.Name = "ListaCalculadora"
        Me.ListaCalculadora.RightToLeft = CType(resources.GetObject("ListaCalculadora.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListaCalculadora.Size = CType(resources.GetObject("ListaCalculadora.Size"), System.Drawing.Size)
        Me.ListaCalculadora.TabIndex = CType(resources.GetObject("ListaCalculadora.TabIndex"), Integer)
        Me.ListaCalculadora.Text = resources.GetString("ListaCalculadora.Text")
        Me.ListaCalculadora.View = System.Windows.Forms.View.Details
        Me.ListaCalculadora.Visible = CType(resources.GetObject("ListaCalculadora.Visible"), Boolean)
        '
        'Coluna1
        '
        Me.Coluna1.Text = resources.GetString("Coluna1.Text")
        Me.Coluna1.TextAlign = CType(resources.GetObject("Coluna1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.Coluna1.Width = CType(resources.GetObject("Coluna1.Width"), Integer)
        '
        'Coluna2
        '
        Me.Coluna2.Text = resources.GetString("Coluna2.Text")
        Me.Coluna2.TextAlign = CType(resources.GetObject("Coluna2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.Coluna2.Width = CType(resources.GetObject("Coluna2.Width"), Integer)
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.AccessibleDescription = resources.GetString("ControleTeclado1.AccessibleDescription")
        Me.ControleTeclado1.AccessibleName = resources.GetString("ControleTeclado1.AccessibleName")
        Me.ControleTeclado1.Anchor = CType(resources.GetObject("ControleTeclado1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ControleTeclado1.AutoScroll = CType(resources.GetObject("ControleTeclado1.AutoScroll"), Boolean)
        Me.ControleTeclado1.AutoScrollMargin = CType(resources.GetObject("ControleTeclado1.AutoScrollMargin"), System.Drawing.Size)
        Me.ControleTeclado1.AutoScrollMinSize = CType(resources.GetObject("ControleTeclado1.AutoScrollMinSize"), System.Drawing.Size)
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.BackgroundImage = CType(resources.GetObject("ControleTeclado1.BackgroundImage"), System.Drawing.Image)
        Me.ControleTeclado1.Dock = CType(resources.GetObject("ControleTeclado1.Dock"), System.Windows.Forms.DockStyle)
        Me.ControleTeclado1.Enabled = CType(resources.GetObject("ControleTeclado1.Enabled"), Boolean)
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Font = CType(resources.GetObject("ControleTeclado1.Font"), System.Drawing.Font)
        Me.ControleTeclado1.ImeMode = CType(resources.GetObject("ControleTeclado1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ControleTeclado1.Location = CType(resources.GetObject("ControleTeclado1.Location"), System.Drawing.Point)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.RightToLeft = CType(resources.GetObject("ControleTeclado1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ControleTeclado1.Size = CType(resources.GetObject("ControleTeclado1.Size"), System.Drawing.Size)
        Me.ControleTeclado1.TabIndex = CType(resources.GetObject("ControleTeclado1.TabIndex"), Integer)
        Me.ControleTeclado1.Visible = CType(resources.GetObject("ControleTeclado1.Visible"), Boolean)
        '
        'PbRodape
        '
        Me.PbRodape.AccessibleDescription = resources.GetString("PbRodape.AccessibleDescription")
        Me.PbRodape.AccessibleName = resources.GetString("PbRodape.AccessibleName")
        Me.PbRodape.Active = False
        Me.PbRodape.Anchor = CType(resources.GetObject("PbRodape.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PbRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Hybrid
        Me.PbRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbRodape.BackgroundImage = CType(resources.GetObject("PbRodape.BackgroundImage"), System.Drawing.Image)
        Me.PbRodape.Bevel = 0
        Me.PbRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DisabledGradient = True
        Me.PbRodape.Dock = CType(resources.GetObject("PbRodape.Dock"), System.Windows.Forms.DockStyle)
        Me.PbRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DownGradient = True
        Me.PbRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant3
        Me.PbRodape.Enabled = CType(resources.GetObject("PbRodape.Enabled"), Boolean)
        Me.PbRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbRodape.Font = CType(resources.GetObject("PbRodape.Font"), System.Drawing.Font)
        Me.PbRodape.ForeColor = System.Drawing.SystemColors.Desktop
        Me.PbRodape.Gradient = True
        Me.PbRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbRodape.ImeMode = CType(resources.GetObject("PbRodape.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PbRodape.Location = CType(resources.GetObject("PbRodape.Location"), System.Drawing.Point)
        Me.PbRodape.Menu = True
        Me.PbRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FlatNone
        Me.PbRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.MouseInGradient = True
        Me.PbRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbRodape.Name = "PbRodape"
        Me.PbRodape.RightToLeft = CType(resources.GetObject("PbRodape.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PbRodape.ShowDefaultBorder = False
        Me.PbRodape.ShowMenuButtonTriangle = False
        Me.PbRodape.Size = CType(resources.GetObject("PbRodape.Size"), System.Drawing.Size)
        Me.PbRodape.TabIndex = CType(resources.GetObject("PbRodape.TabIndex"), Integer)
        Me.PbRodape.TabStop = False
        Me.PbRodape.Text = resources.GetString("PbRodape.Text")
        Me.PbRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.TextMargins = "0;0;0;0"
        Me.PbRodape.TextWrap = True
        Me.PbRodape.Visible = CType(resources.GetObject("PbRodape.Visible"), Boolean)
        Me.PbRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Automatic
        '
        'Frm_Calculadora
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuBarra)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Frm_Calculadora"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
