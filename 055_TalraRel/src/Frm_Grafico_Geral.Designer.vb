<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Grafico_Geral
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
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents ChartToolbarControl1 As Xceed.Chart.ChartToolbarControl
    Friend WithEvents Grafico1 As Xceed.Chart.ChartControl
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbGrafico As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbAno As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblAno As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    'Requied by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Grafico_Geral))
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.ChartToolbarControl1 = New Xceed.Chart.ChartToolbarControl
        Me.Grafico1 = New Xceed.Chart.ChartControl
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAno = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbAno = New Stimulsoft.Controls.StiComboBox
        Me.cbGrafico = New Stimulsoft.Controls.StiComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(440, 39)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'ChartToolbarControl1
        '
        Me.ChartToolbarControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(2, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(3, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(7, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(8, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(9, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(10, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(11, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(12, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(13, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(14, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(15, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(16, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(17, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(18, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(19, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(20, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(21, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(22, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(23, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(24, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(25, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(26, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(27, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(28, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(30, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(31, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(32, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(29, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(33, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(37, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(34, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(35, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ChartControl = Me.Grafico1
        Me.ChartToolbarControl1.ChartSizeStep = 5.0!
        Me.ChartToolbarControl1.ElevationStep = 10.0!
        Me.ChartToolbarControl1.Location = New System.Drawing.Point(24, 144)
        Me.ChartToolbarControl1.Name = "ChartToolbarControl1"
        Me.ChartToolbarControl1.OffsetStep = 5.0!
        Me.ChartToolbarControl1.RotationStep = 10.0!
        Me.ChartToolbarControl1.Size = New System.Drawing.Size(776, 26)
        Me.ChartToolbarControl1.TabIndex = 0
        Me.ChartToolbarControl1.ZoomStep = 5.0!
        '
        'Grafico1
        '
        Me.Grafico1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grafico1.BackColor = System.Drawing.SystemColors.Control
        Me.Grafico1.Background = CType(resources.GetObject("Grafico1.Background"), Xceed.Chart.Standard.Background)
        Me.Grafico1.Charts = CType(resources.GetObject("Grafico1.Charts"), Xceed.Chart.Core.ChartCollection)
        Me.Grafico1.InteractivityOperations = CType(resources.GetObject("Grafico1.InteractivityOperations"), Xceed.Chart.Core.InteractivityOperationsCollection)
        Me.Grafico1.Labels = CType(resources.GetObject("Grafico1.Labels"), Xceed.Chart.Standard.ChartLabelCollection)
        Me.Grafico1.Legends = CType(resources.GetObject("Grafico1.Legends"), Xceed.Chart.Core.LegendCollection)
        Me.Grafico1.Location = New System.Drawing.Point(21, 180)
        Me.Grafico1.Name = "Grafico1"
        Me.Grafico1.Settings = CType(resources.GetObject("Grafico1.Settings"), Xceed.Chart.Core.Settings)
        Me.Grafico1.Size = New System.Drawing.Size(976, 520)
        Me.Grafico1.TabIndex = 1
        Me.Grafico1.Text = "ChartControl1"
        Me.Grafico1.Watermarks = CType(resources.GetObject("Grafico1.Watermarks"), Xceed.Chart.Standard.WatermarkCollection)
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(8, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(1002, 672)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblAno)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbAno)
        Me.GroupBox1.Controls.Add(Me.cbGrafico)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(976, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Seletor de Gráfico"
        '
        'lblAno
        '
        Me.lblAno.BackColor = System.Drawing.Color.Transparent
        Me.lblAno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAno.Location = New System.Drawing.Point(320, 24)
        Me.lblAno.Name = "lblAno"
        Me.lblAno.Size = New System.Drawing.Size(40, 12)
        Me.lblAno.TabIndex = 164
        Me.lblAno.Text = "Ano"
        Me.lblAno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Gráfico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAno
        '
        Me.cbAno.ForeColor = System.Drawing.Color.Navy
        Me.cbAno.Location = New System.Drawing.Point(320, 40)
        Me.cbAno.MaxLength = 4
        Me.cbAno.Name = "cbAno"
        Me.cbAno.Size = New System.Drawing.Size(96, 21)
        Me.cbAno.TabIndex = 1
        '
        'cbGrafico
        '
        Me.cbGrafico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrafico.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrafico.ForeColor = System.Drawing.Color.Navy
        Me.cbGrafico.Items.AddRange(New Object() {"0001 - Faturamento Bruto Ano", "0003 - Faturamento Comparativo 3 anos", "0004 - Faturamento Mensal", "0005 - Faturamento por Lojas", "0006 - Vendas por Grupos", "0007 - Contas a Pagar Plano 2", "0008 - Venda de Produtos por Hora"})
        Me.cbGrafico.Location = New System.Drawing.Point(16, 40)
        Me.cbGrafico.Name = "cbGrafico"
        Me.cbGrafico.Size = New System.Drawing.Size(272, 21)
        Me.cbGrafico.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(536, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 169
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Style1
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Gradient_Var2
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Standard
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(64, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Style1
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(954, 32)
        Me.PowerButton7.TabIndex = 109
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Style1
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Gradient_Var2
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Standard
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 108
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbRodape
        '
        Me.PbRodape.Active = False
        Me.PbRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Style1
        Me.PbRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DisabledGradient = True
        Me.PbRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbRodape.DownGradient = True
        Me.PbRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Gradient_Var2
        Me.PbRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbRodape.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbRodape.Gradient = True
        Me.PbRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Standard
        Me.PbRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PbRodape.ImageIndex = 0
        Me.PbRodape.ImageMargins = "5;4;5;5"
        Me.PbRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbRodape.Location = New System.Drawing.Point(0, 720)
        Me.PbRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Style1
        Me.PbRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbRodape.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8, Me.PowerButtonMenuItem9, Me.PowerButtonMenuItem11})
        Me.PbRodape.MenuSidebar = True
        Me.PbRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbRodape.MouseInGradient = True
        Me.PbRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbRodape.Name = "PbRodape"
        Me.PbRodape.ShowDefaultBorder = False
        Me.PbRodape.Size = New System.Drawing.Size(1026, 17)
        Me.PbRodape.TabIndex = 110
        Me.PbRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.TextMargins = "5;0;0;0"
        Me.PbRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 2
        Me.PowerButtonMenuItem11.Text = "&Produtos"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Style1
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Gradient_Var2
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(317, 392)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Style1
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 452
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'Frm_Grafico_Geral
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.Grafico1)
        Me.Controls.Add(Me.ChartToolbarControl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Grafico_Geral"
        Me.ShowInTaskbar = False
        Me.Text = ".: Gráficos :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
