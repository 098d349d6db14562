Partial Class FRM_Seletor_Tela_Vendas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbCartoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMesas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDelivery As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBalcaoTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBalcao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Figura_Impressora As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PbMesaTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCartaoTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbHEndereco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lstFuncao As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PbRight_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbLeft_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOk_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDown_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbUP_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents IO1 As AxIOLib.AxIO

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Seletor_Tela_Vendas))
        Me.PbMesas = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.IO1 = New AxIOLib.AxIO
        Me.PbRight_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbLeft_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbOk_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbDown_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbUP_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbHEndereco = New Pelvatra.PowerTouch.PowerButton
        Me.lstFuncao = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.PbBalcao = New Pelvatra.PowerTouch.PowerButton
        Me.PbCartaoTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbMesaTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbDelivery = New Pelvatra.PowerTouch.PowerButton
        Me.PbCartoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbBalcaoTouch = New Pelvatra.PowerTouch.PowerButton
        Me.Figura_Impressora = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMesas
        '
        Me.PbMesas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbMesas.BackColor = System.Drawing.SystemColors.Control
        Me.PbMesas.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbMesas.CornerStyle = "1;1;1;1"
        Me.PbMesas.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMesas.DisabledGradient = True
        Me.PbMesas.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMesas.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMesas.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMesas.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbMesas.DownGradient = True
        Me.PbMesas.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMesas.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMesas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbMesas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMesas.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMesas.ForeColor = System.Drawing.Color.Navy
        Me.PbMesas.Gradient = True
        Me.PbMesas.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMesas.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMesas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMesas.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbMesas.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbMesas.ImageMargins = "3;0;0;0"
        Me.PbMesas.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMesas.Location = New System.Drawing.Point(16, 17)
        Me.PbMesas.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMesas.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMesas.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMesas.MouseInGradient = True
        Me.PbMesas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMesas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMesas.Name = "PbMesas"
        Me.PbMesas.ShowDefaultBorder = False
        Me.PbMesas.ShowMenuButtonTriangle = False
        Me.PbMesas.Size = New System.Drawing.Size(240, 32)
        Me.PbMesas.TabIndex = 0
        Me.PbMesas.TabStop = False
        Me.PbMesas.Text = "&1. MESAS"
        Me.PbMesas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMesas.TextMargins = "0;0;10;0"
        Me.PbMesas.Visible = False
        Me.PbMesas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 304)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.IO1)
        Me.GroupBox2.Controls.Add(Me.PbRight_Touch)
        Me.GroupBox2.Controls.Add(Me.PbLeft_Touch)
        Me.GroupBox2.Controls.Add(Me.PbFim_Touch)
        Me.GroupBox2.Controls.Add(Me.PbOk_Touch)
        Me.GroupBox2.Controls.Add(Me.PbDown_Touch)
        Me.GroupBox2.Controls.Add(Me.PbUP_Touch)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(280, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 294)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Controle"
        '
        'IO1
        '
        Me.IO1.ContainingControl = Me
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(176, 8)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 471
        Me.IO1.Visible = False
        '
        'PbRight_Touch
        '
        Me.PbRight_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbRight_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbRight_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbRight_Touch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbRight_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbRight_Touch.CornerStyle = "2;2;2;2"
        Me.PbRight_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbRight_Touch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRight_Touch.DisabledGradient = True
        Me.PbRight_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbRight_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbRight_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbRight_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRight_Touch.DownGradient = True
        Me.PbRight_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbRight_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbRight_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbRight_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbRight_Touch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbRight_Touch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbRight_Touch.Gradient = True
        Me.PbRight_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbRight_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbRight_Touch.Image = CType(resources.GetObject("PbRight_Touch.Image"), System.Drawing.Image)
        Me.PbRight_Touch.Location = New System.Drawing.Point(144, 80)
        Me.PbRight_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbRight_Touch.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRight_Touch.MouseInGradient = True
        Me.PbRight_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbRight_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbRight_Touch.Name = "PbRight_Touch"
        Me.PbRight_Touch.Size = New System.Drawing.Size(56, 56)
        Me.PbRight_Touch.TabIndex = 470
        Me.PbRight_Touch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbRight_Touch.TextMargins = "0;0;0;0"
        Me.PbRight_Touch.TextWrap = True
        Me.PbRight_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOrange
        '
        'PbLeft_Touch
        '
        Me.PbLeft_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbLeft_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbLeft_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbLeft_Touch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbLeft_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbLeft_Touch.CornerStyle = "2;2;2;2"
        Me.PbLeft_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbLeft_Touch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbLeft_Touch.DisabledGradient = True
        Me.PbLeft_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbLeft_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbLeft_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbLeft_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbLeft_Touch.DownGradient = True
        Me.PbLeft_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbLeft_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbLeft_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbLeft_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbLeft_Touch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbLeft_Touch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbLeft_Touch.Gradient = True
        Me.PbLeft_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbLeft_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbLeft_Touch.Image = CType(resources.GetObject("PbLeft_Touch.Image"), System.Drawing.Image)
        Me.PbLeft_Touch.Location = New System.Drawing.Point(24, 80)
        Me.PbLeft_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbLeft_Touch.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbLeft_Touch.MouseInGradient = True
        Me.PbLeft_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbLeft_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbLeft_Touch.Name = "PbLeft_Touch"
        Me.PbLeft_Touch.Size = New System.Drawing.Size(56, 56)
        Me.PbLeft_Touch.TabIndex = 469
        Me.PbLeft_Touch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbLeft_Touch.TextMargins = "0;0;0;0"
        Me.PbLeft_Touch.TextWrap = True
        Me.PbLeft_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOrange
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(144, 224)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 462
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbOk_Touch
        '
        Me.PbOk_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbOk_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbOk_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOk_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbOk_Touch.CornerStyle = "2;2;2;2"
        Me.PbOk_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOk_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOk_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbOk_Touch.DisabledGradient = True
        Me.PbOk_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbOk_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbOk_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbOk_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbOk_Touch.DownGradient = True
        Me.PbOk_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbOk_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbOk_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbOk_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbOk_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOk_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOk_Touch.Gradient = True
        Me.PbOk_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbOk_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbOk_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOk_Touch.ImageMargins = "4;3;6;6"
        Me.PbOk_Touch.Location = New System.Drawing.Point(16, 224)
        Me.PbOk_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbOk_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOk_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbOk_Touch.MouseInGradient = True
        Me.PbOk_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbOk_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbOk_Touch.Name = "PbOk_Touch"
        Me.PbOk_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbOk_Touch.TabIndex = 468
        Me.PbOk_Touch.Text = "Seleciona"
        Me.PbOk_Touch.TextMargins = "0;0;0;0"
        Me.PbOk_Touch.TextWrap = True
        Me.PbOk_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbDown_Touch
        '
        Me.PbDown_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbDown_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbDown_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbDown_Touch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbDown_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbDown_Touch.CornerStyle = "2;2;2;2"
        Me.PbDown_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbDown_Touch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbDown_Touch.DisabledGradient = True
        Me.PbDown_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbDown_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbDown_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbDown_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbDown_Touch.DownGradient = True
        Me.PbDown_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbDown_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbDown_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbDown_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbDown_Touch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDown_Touch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbDown_Touch.Gradient = True
        Me.PbDown_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbDown_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbDown_Touch.Image = CType(resources.GetObject("PbDown_Touch.Image"), System.Drawing.Image)
        Me.PbDown_Touch.Location = New System.Drawing.Point(84, 136)
        Me.PbDown_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbDown_Touch.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbDown_Touch.MouseInGradient = True
        Me.PbDown_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbDown_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbDown_Touch.Name = "PbDown_Touch"
        Me.PbDown_Touch.Size = New System.Drawing.Size(56, 56)
        Me.PbDown_Touch.TabIndex = 465
        Me.PbDown_Touch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbDown_Touch.TextMargins = "0;0;0;0"
        Me.PbDown_Touch.TextWrap = True
        Me.PbDown_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOrange
        '
        'PbUP_Touch
        '
        Me.PbUP_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbUP_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbUP_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbUP_Touch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbUP_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbUP_Touch.CornerStyle = "2;2;2;2"
        Me.PbUP_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbUP_Touch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbUP_Touch.DisabledGradient = True
        Me.PbUP_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbUP_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbUP_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbUP_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbUP_Touch.DownGradient = True
        Me.PbUP_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbUP_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbUP_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbUP_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbUP_Touch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbUP_Touch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbUP_Touch.Gradient = True
        Me.PbUP_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbUP_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbUP_Touch.Image = CType(resources.GetObject("PbUP_Touch.Image"), System.Drawing.Image)
        Me.PbUP_Touch.Location = New System.Drawing.Point(84, 24)
        Me.PbUP_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(93, Byte), CType(56, Byte))
        Me.PbUP_Touch.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbUP_Touch.MouseInGradient = True
        Me.PbUP_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PbUP_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbUP_Touch.Name = "PbUP_Touch"
        Me.PbUP_Touch.Size = New System.Drawing.Size(56, 56)
        Me.PbUP_Touch.TabIndex = 464
        Me.PbUP_Touch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbUP_Touch.TextMargins = "0;0;0;0"
        Me.PbUP_Touch.TextWrap = True
        Me.PbUP_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOrange
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PowerButton2)
        Me.GroupBox1.Controls.Add(Me.PbHEndereco)
        Me.GroupBox1.Controls.Add(Me.lstFuncao)
        Me.GroupBox1.Controls.Add(Me.PbBalcao)
        Me.GroupBox1.Controls.Add(Me.PbCartaoTouch)
        Me.GroupBox1.Controls.Add(Me.PbMesaTouch)
        Me.GroupBox1.Controls.Add(Me.PbDelivery)
        Me.GroupBox1.Controls.Add(Me.PbCartoes)
        Me.GroupBox1.Controls.Add(Me.PbBalcaoTouch)
        Me.GroupBox1.Controls.Add(Me.PbMesas)
        Me.GroupBox1.Controls.Add(Me.Figura_Impressora)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 294)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.Bevel = 0
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton2.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton2.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton2.Location = New System.Drawing.Point(75, 6)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdRectangular
        Me.PowerButton2.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton2.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(187, 36)
        Me.PowerButton2.TabIndex = 397
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Função"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.TextWrap = True
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbHEndereco
        '
        Me.PbHEndereco.Active = False
        Me.PbHEndereco.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbHEndereco.BackColor = System.Drawing.SystemColors.Control
        Me.PbHEndereco.Bevel = 0
        Me.PbHEndereco.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHEndereco.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbHEndereco.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHEndereco.CornerRoundingLevel = "0;0;0;0"
        Me.PbHEndereco.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHEndereco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHEndereco.DisabledGradient = True
        Me.PbHEndereco.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHEndereco.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHEndereco.DownGradient = True
        Me.PbHEndereco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbHEndereco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHEndereco.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbHEndereco.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbHEndereco.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHEndereco.ForeColor = System.Drawing.Color.White
        Me.PbHEndereco.Gradient = True
        Me.PbHEndereco.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHEndereco.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHEndereco.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHEndereco.Location = New System.Drawing.Point(0, 6)
        Me.PbHEndereco.Menu = True
        Me.PbHEndereco.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdRectangular
        Me.PbHEndereco.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHEndereco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHEndereco.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbHEndereco.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHEndereco.MouseInGradient = True
        Me.PbHEndereco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbHEndereco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHEndereco.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHEndereco.Name = "PbHEndereco"
        Me.PbHEndereco.ShowDefaultBorder = False
        Me.PbHEndereco.ShowMenuButtonTriangle = False
        Me.PbHEndereco.Size = New System.Drawing.Size(75, 36)
        Me.PbHEndereco.TabIndex = 396
        Me.PbHEndereco.TabStop = False
        Me.PbHEndereco.Text = "Nº"
        Me.PbHEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHEndereco.TextMargins = "0;0;0;0"
        Me.PbHEndereco.TextWrap = True
        Me.PbHEndereco.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'lstFuncao
        '
        Me.lstFuncao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstFuncao.BackColor = System.Drawing.Color.LightCyan
        Me.lstFuncao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFuncao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lstFuncao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFuncao.ForeColor = System.Drawing.Color.Navy
        Me.lstFuncao.FullRowSelect = True
        Me.lstFuncao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstFuncao.HideSelection = False
        Me.lstFuncao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstFuncao.Location = New System.Drawing.Point(1, 15)
        Me.lstFuncao.MultiSelect = False
        Me.lstFuncao.Name = "lstFuncao"
        Me.lstFuncao.Size = New System.Drawing.Size(259, 277)
        Me.lstFuncao.TabIndex = 0
        Me.lstFuncao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cód"
        Me.ColumnHeader2.Width = 75
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Função"
        Me.ColumnHeader1.Width = 163
        '
        'PbBalcao
        '
        Me.PbBalcao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbBalcao.BackColor = System.Drawing.SystemColors.Control
        Me.PbBalcao.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbBalcao.CornerStyle = "1;1;1;1"
        Me.PbBalcao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBalcao.DisabledGradient = True
        Me.PbBalcao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBalcao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBalcao.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBalcao.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbBalcao.DownGradient = True
        Me.PbBalcao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBalcao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBalcao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbBalcao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBalcao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBalcao.ForeColor = System.Drawing.Color.Navy
        Me.PbBalcao.Gradient = True
        Me.PbBalcao.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBalcao.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBalcao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbBalcao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbBalcao.ImageMargins = "3;0;0;0"
        Me.PbBalcao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBalcao.Location = New System.Drawing.Point(16, 137)
        Me.PbBalcao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBalcao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBalcao.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBalcao.MouseInGradient = True
        Me.PbBalcao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBalcao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBalcao.Name = "PbBalcao"
        Me.PbBalcao.ShowDefaultBorder = False
        Me.PbBalcao.ShowMenuButtonTriangle = False
        Me.PbBalcao.Size = New System.Drawing.Size(240, 32)
        Me.PbBalcao.TabIndex = 3
        Me.PbBalcao.TabStop = False
        Me.PbBalcao.Text = "&4. BALCÃO"
        Me.PbBalcao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcao.TextMargins = "0;0;10;0"
        Me.PbBalcao.Visible = False
        Me.PbBalcao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbCartaoTouch
        '
        Me.PbCartaoTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbCartaoTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbCartaoTouch.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbCartaoTouch.CornerStyle = "1;1;1;1"
        Me.PbCartaoTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbCartaoTouch.DisabledGradient = True
        Me.PbCartaoTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbCartaoTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbCartaoTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbCartaoTouch.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbCartaoTouch.DownGradient = True
        Me.PbCartaoTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbCartaoTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbCartaoTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbCartaoTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbCartaoTouch.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCartaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.PbCartaoTouch.Gradient = True
        Me.PbCartaoTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbCartaoTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbCartaoTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbCartaoTouch.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbCartaoTouch.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbCartaoTouch.ImageMargins = "3;0;0;0"
        Me.PbCartaoTouch.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbCartaoTouch.Location = New System.Drawing.Point(15, 256)
        Me.PbCartaoTouch.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbCartaoTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbCartaoTouch.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCartaoTouch.MouseInGradient = True
        Me.PbCartaoTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbCartaoTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbCartaoTouch.Name = "PbCartaoTouch"
        Me.PbCartaoTouch.ShowDefaultBorder = False
        Me.PbCartaoTouch.ShowMenuButtonTriangle = False
        Me.PbCartaoTouch.Size = New System.Drawing.Size(240, 32)
        Me.PbCartaoTouch.TabIndex = 6
        Me.PbCartaoTouch.TabStop = False
        Me.PbCartaoTouch.Text = "&7. CARTÕES TOUCH"
        Me.PbCartaoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbCartaoTouch.TextMargins = "0;0;10;0"
        Me.PbCartaoTouch.Visible = False
        Me.PbCartaoTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMesaTouch
        '
        Me.PbMesaTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbMesaTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbMesaTouch.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbMesaTouch.CornerStyle = "1;1;1;1"
        Me.PbMesaTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMesaTouch.DisabledGradient = True
        Me.PbMesaTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMesaTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMesaTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMesaTouch.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbMesaTouch.DownGradient = True
        Me.PbMesaTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMesaTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMesaTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbMesaTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMesaTouch.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMesaTouch.ForeColor = System.Drawing.Color.Navy
        Me.PbMesaTouch.Gradient = True
        Me.PbMesaTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMesaTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMesaTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMesaTouch.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbMesaTouch.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbMesaTouch.ImageMargins = "3;0;0;0"
        Me.PbMesaTouch.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMesaTouch.Location = New System.Drawing.Point(16, 217)
        Me.PbMesaTouch.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMesaTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMesaTouch.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMesaTouch.MouseInGradient = True
        Me.PbMesaTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMesaTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMesaTouch.Name = "PbMesaTouch"
        Me.PbMesaTouch.ShowDefaultBorder = False
        Me.PbMesaTouch.ShowMenuButtonTriangle = False
        Me.PbMesaTouch.Size = New System.Drawing.Size(240, 32)
        Me.PbMesaTouch.TabIndex = 5
        Me.PbMesaTouch.TabStop = False
        Me.PbMesaTouch.Text = "&6. MESA TOUCH"
        Me.PbMesaTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMesaTouch.TextMargins = "0;0;10;0"
        Me.PbMesaTouch.Visible = False
        Me.PbMesaTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbDelivery
        '
        Me.PbDelivery.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbDelivery.BackColor = System.Drawing.SystemColors.Control
        Me.PbDelivery.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbDelivery.CornerStyle = "1;1;1;1"
        Me.PbDelivery.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbDelivery.DisabledGradient = True
        Me.PbDelivery.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbDelivery.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbDelivery.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbDelivery.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbDelivery.DownGradient = True
        Me.PbDelivery.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbDelivery.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbDelivery.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbDelivery.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbDelivery.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDelivery.ForeColor = System.Drawing.Color.Navy
        Me.PbDelivery.Gradient = True
        Me.PbDelivery.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbDelivery.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbDelivery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbDelivery.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbDelivery.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbDelivery.ImageMargins = "3;0;0;0"
        Me.PbDelivery.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbDelivery.Location = New System.Drawing.Point(16, 97)
        Me.PbDelivery.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbDelivery.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbDelivery.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDelivery.MouseInGradient = True
        Me.PbDelivery.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbDelivery.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbDelivery.Name = "PbDelivery"
        Me.PbDelivery.ShowDefaultBorder = False
        Me.PbDelivery.ShowMenuButtonTriangle = False
        Me.PbDelivery.Size = New System.Drawing.Size(240, 32)
        Me.PbDelivery.TabIndex = 2
        Me.PbDelivery.TabStop = False
        Me.PbDelivery.Text = "&3. ENTREGAS"
        Me.PbDelivery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbDelivery.TextMargins = "0;0;10;0"
        Me.PbDelivery.Visible = False
        Me.PbDelivery.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbCartoes
        '
        Me.PbCartoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbCartoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbCartoes.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbCartoes.CornerStyle = "1;1;1;1"
        Me.PbCartoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbCartoes.DisabledGradient = True
        Me.PbCartoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbCartoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbCartoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbCartoes.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbCartoes.DownGradient = True
        Me.PbCartoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbCartoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbCartoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbCartoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbCartoes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCartoes.ForeColor = System.Drawing.Color.Navy
        Me.PbCartoes.Gradient = True
        Me.PbCartoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbCartoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbCartoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbCartoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbCartoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbCartoes.ImageMargins = "3;0;0;0"
        Me.PbCartoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbCartoes.Location = New System.Drawing.Point(16, 57)
        Me.PbCartoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbCartoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbCartoes.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCartoes.MouseInGradient = True
        Me.PbCartoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbCartoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbCartoes.Name = "PbCartoes"
        Me.PbCartoes.ShowDefaultBorder = False
        Me.PbCartoes.ShowMenuButtonTriangle = False
        Me.PbCartoes.Size = New System.Drawing.Size(240, 32)
        Me.PbCartoes.TabIndex = 1
        Me.PbCartoes.TabStop = False
        Me.PbCartoes.Text = "&2. CARTÕES"
        Me.PbCartoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbCartoes.TextMargins = "0;0;10;0"
        Me.PbCartoes.Visible = False
        Me.PbCartoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbBalcaoTouch
        '
        Me.PbBalcaoTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbBalcaoTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbBalcaoTouch.BorderColor = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbBalcaoTouch.CornerStyle = "1;1;1;1"
        Me.PbBalcaoTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBalcaoTouch.DisabledGradient = True
        Me.PbBalcaoTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBalcaoTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBalcaoTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBalcaoTouch.DownFont = New System.Drawing.Font("Arial", 15.75!)
        Me.PbBalcaoTouch.DownGradient = True
        Me.PbBalcaoTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBalcaoTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBalcaoTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbBalcaoTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBalcaoTouch.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBalcaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.PbBalcaoTouch.Gradient = True
        Me.PbBalcaoTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBalcaoTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBalcaoTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcaoTouch.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbBalcaoTouch.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbBalcaoTouch.ImageMargins = "3;0;0;0"
        Me.PbBalcaoTouch.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBalcaoTouch.Location = New System.Drawing.Point(16, 177)
        Me.PbBalcaoTouch.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBalcaoTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBalcaoTouch.MouseInFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBalcaoTouch.MouseInGradient = True
        Me.PbBalcaoTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBalcaoTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBalcaoTouch.Name = "PbBalcaoTouch"
        Me.PbBalcaoTouch.ShowDefaultBorder = False
        Me.PbBalcaoTouch.ShowMenuButtonTriangle = False
        Me.PbBalcaoTouch.Size = New System.Drawing.Size(240, 32)
        Me.PbBalcaoTouch.TabIndex = 4
        Me.PbBalcaoTouch.TabStop = False
        Me.PbBalcaoTouch.Text = "&5. BALCÃO  TOUCH"
        Me.PbBalcaoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcaoTouch.TextMargins = "0;0;10;0"
        Me.PbBalcaoTouch.Visible = False
        Me.PbBalcaoTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'Figura_Impressora
        '
        Me.Figura_Impressora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Figura_Impressora.BackColor = System.Drawing.Color.Transparent
        Me.Figura_Impressora.Image = CType(resources.GetObject("Figura_Impressora.Image"), System.Drawing.Image)
        Me.Figura_Impressora.Location = New System.Drawing.Point(216, 256)
        Me.Figura_Impressora.Name = "Figura_Impressora"
        Me.Figura_Impressora.Size = New System.Drawing.Size(42, 33)
        Me.Figura_Impressora.TabIndex = 232
        Me.Figura_Impressora.TabStop = False
        Me.Figura_Impressora.Visible = False
        '
        'Timer1
        '
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 351)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdRectangular
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(536, 18)
        Me.PbBarraRodape.TabIndex = 308
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "0;-2;0;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(466, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuFim.TabIndex = 309
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdOffice2003
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorders
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariant1
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageSmall
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdWholeImageBig
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(466, 30)
        Me.PbBarraSuperior.TabIndex = 310
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'FRM_Seletor_Tela_Vendas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(300, 300)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Seletor_Tela_Vendas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Seletor de Vendas ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
