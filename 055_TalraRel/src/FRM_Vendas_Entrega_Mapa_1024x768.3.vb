Partial Public Class FRM_Vendas_Entrega_Mapa_1024x768
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega_Mapa_1024x768))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GboxLegendas = New System.Windows.Forms.GroupBox
        Me.PowerButton15 = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotalEntregas = New System.Windows.Forms.Label
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PowerButton5 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton12 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton14 = New Pelvatra.PowerTouch.PowerButton
        Me.gbxProduto = New System.Windows.Forms.GroupBox
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton8 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton9 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton10 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton11 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.lswProduto = New System.Windows.Forms.ListView
        Me.Col_Codigo = New System.Windows.Forms.ColumnHeader
        Me.Col_Produto = New System.Windows.Forms.ColumnHeader
        Me.Col_Qtde = New System.Windows.Forms.ColumnHeader
        Me.Col_Valor = New System.Windows.Forms.ColumnHeader
        Me.Col_Obs = New System.Windows.Forms.ColumnHeader
        Me.ColunaItem = New System.Windows.Forms.ColumnHeader
        Me.gbxPedido = New System.Windows.Forms.GroupBox
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderObs = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderPreco = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderQtde = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderValor = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderProduto = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderCodigo = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderItens = New Pelvatra.PowerTouch.PowerButton
        Me.lswPedido = New System.Windows.Forms.ListView
        Me.Col_Pedido = New System.Windows.Forms.ColumnHeader
        Me.Col_Telefone = New System.Windows.Forms.ColumnHeader
        Me.Col_Nome = New System.Windows.Forms.ColumnHeader
        Me.Col_Endereco = New System.Windows.Forms.ColumnHeader
        Me.Col_Hora = New System.Windows.Forms.ColumnHeader
        Me.Col_Hora_Comb = New System.Windows.Forms.ColumnHeader
        Me.Col_Tempo = New System.Windows.Forms.ColumnHeader
        Me.Col_Saida = New System.Windows.Forms.ColumnHeader
        Me.Col_Entregador = New System.Windows.Forms.ColumnHeader
        Me.Col_Cliente = New System.Windows.Forms.ColumnHeader
        Me.Col_Minutos = New System.Windows.Forms.ColumnHeader
        Me.Col_Loja = New System.Windows.Forms.ColumnHeader
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PwbEspaco = New Pelvatra.PowerTouch.PowerButton
        Me.PbRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.txtHora = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMapa = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoesSeleciona = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMapaEntregadores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.Timer2 = New System.Timers.Timer
        Me.PowerButton13 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton16 = New Pelvatra.PowerTouch.PowerButton
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GboxLegendas.SuspendLayout()
        Me.gbxProduto.SuspendLayout()
        Me.gbxPedido.SuspendLayout()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GboxLegendas)
        Me.PanelControl2.Controls.Add(Me.gbxProduto)
        Me.PanelControl2.Controls.Add(Me.gbxPedido)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 39)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1006, 641)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GboxLegendas
        '
        Me.GboxLegendas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GboxLegendas.Controls.Add(Me.PowerButton16)
        Me.GboxLegendas.Controls.Add(Me.PowerButton13)
        Me.GboxLegendas.Controls.Add(Me.PowerButton15)
        Me.GboxLegendas.Controls.Add(Me.lblTotalEntregas)
        Me.GboxLegendas.Controls.Add(Me.PowerButton1)
        Me.GboxLegendas.Controls.Add(Me.PowerButton5)
        Me.GboxLegendas.Controls.Add(Me.PowerButton12)
        Me.GboxLegendas.Controls.Add(Me.PowerButton14)
        Me.GboxLegendas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GboxLegendas.Location = New System.Drawing.Point(11, 560)
        Me.GboxLegendas.Name = "GboxLegendas"
        Me.GboxLegendas.Size = New System.Drawing.Size(984, 72)
        Me.GboxLegendas.TabIndex = 436
        Me.GboxLegendas.TabStop = False
        Me.GboxLegendas.Text = " Legenda"
        '
        'PowerButton15
        '
        Me.PowerButton15.Active = False
        Me.PowerButton15.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton15.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton15.Bevel = 0
        Me.PowerButton15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton15.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton15.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.DisabledGradient = True
        Me.PowerButton15.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton15.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.DownGradient = True
        Me.PowerButton15.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton15.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton15.ForeColor = System.Drawing.Color.White
        Me.PowerButton15.Gradient = True
        Me.PowerButton15.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PowerButton15.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PowerButton15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton15.Location = New System.Drawing.Point(64, 16)
        Me.PowerButton15.Menu = True
        Me.PowerButton15.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton15.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton15.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton15.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton15.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.MouseInGradient = True
        Me.PowerButton15.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton15.Name = "PowerButton15"
        Me.PowerButton15.ShowDefaultBorder = False
        Me.PowerButton15.ShowMenuButtonTriangle = False
        Me.PowerButton15.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton15.TabIndex = 412
        Me.PowerButton15.TabStop = False
        Me.PowerButton15.Text = "Pedido Comum"
        Me.PowerButton15.TextMargins = "0;0;0;0"
        Me.PowerButton15.TextWrap = True
        Me.PowerButton15.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'lblTotalEntregas
        '
        Me.lblTotalEntregas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotalEntregas.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalEntregas.Location = New System.Drawing.Point(760, 40)
        Me.lblTotalEntregas.Name = "lblTotalEntregas"
        Me.lblTotalEntregas.Size = New System.Drawing.Size(160, 23)
        Me.lblTotalEntregas.TabIndex = 411
        Me.lblTotalEntregas.Text = "Total de Entregas: 30"
        Me.lblTotalEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.Bevel = 0
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageIndex = 5
        Me.PowerButton1.ImageList = Me.ImageList2
        Me.PowerButton1.ImageMargins = "0;0;0;0"
        Me.PowerButton1.Location = New System.Drawing.Point(760, 16)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton1.TabIndex = 405
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Retirada Balcão"
        Me.PowerButton1.TextMargins = "10;0;0;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'PowerButton5
        '
        Me.PowerButton5.Active = False
        Me.PowerButton5.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton5.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5.Bevel = 0
        Me.PowerButton5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton5.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton5.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton5.DisabledGradient = True
        Me.PowerButton5.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton5.DownGradient = True
        Me.PowerButton5.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton5.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton5.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton5.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5.ForeColor = System.Drawing.Color.White
        Me.PowerButton5.Gradient = True
        Me.PowerButton5.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5.ImageIndex = 1
        Me.PowerButton5.ImageList = Me.ImageList2
        Me.PowerButton5.ImageMargins = "0;0;0;0"
        Me.PowerButton5.Location = New System.Drawing.Point(528, 42)
        Me.PowerButton5.Menu = True
        Me.PowerButton5.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton5.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton5.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton5.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton5.MouseInGradient = True
        Me.PowerButton5.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton5.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton5.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton5.Name = "PowerButton5"
        Me.PowerButton5.ShowDefaultBorder = False
        Me.PowerButton5.ShowMenuButtonTriangle = False
        Me.PowerButton5.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton5.TabIndex = 404
        Me.PowerButton5.TabStop = False
        Me.PowerButton5.Text = "Entregador Saiu"
        Me.PowerButton5.TextMargins = "10;0;0;0"
        Me.PowerButton5.TextWrap = True
        Me.PowerButton5.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton12
        '
        Me.PowerButton12.Active = False
        Me.PowerButton12.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton12.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton12.Bevel = 0
        Me.PowerButton12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton12.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton12.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton12.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton12.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton12.DisabledGradient = True
        Me.PowerButton12.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton12.DownGradient = True
        Me.PowerButton12.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton12.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton12.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton12.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton12.ForeColor = System.Drawing.Color.White
        Me.PowerButton12.Gradient = True
        Me.PowerButton12.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton12.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton12.Location = New System.Drawing.Point(296, 16)
        Me.PowerButton12.Menu = True
        Me.PowerButton12.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton12.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton12.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton12.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton12.MouseInGradient = True
        Me.PowerButton12.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton12.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton12.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton12.Name = "PowerButton12"
        Me.PowerButton12.ShowDefaultBorder = False
        Me.PowerButton12.ShowMenuButtonTriangle = False
        Me.PowerButton12.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton12.TabIndex = 403
        Me.PowerButton12.TabStop = False
        Me.PowerButton12.Text = "Limite Padrão"
        Me.PowerButton12.TextMargins = "0;0;0;0"
        Me.PowerButton12.TextWrap = True
        Me.PowerButton12.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton14
        '
        Me.PowerButton14.Active = False
        Me.PowerButton14.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton14.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton14.Bevel = 0
        Me.PowerButton14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton14.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton14.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton14.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton14.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton14.DisabledGradient = True
        Me.PowerButton14.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton14.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton14.DownGradient = True
        Me.PowerButton14.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton14.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton14.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton14.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton14.ForeColor = System.Drawing.Color.White
        Me.PowerButton14.Gradient = True
        Me.PowerButton14.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton14.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton14.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton14.Location = New System.Drawing.Point(528, 16)
        Me.PowerButton14.Menu = True
        Me.PowerButton14.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton14.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton14.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton14.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton14.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton14.MouseInGradient = True
        Me.PowerButton14.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton14.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton14.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton14.Name = "PowerButton14"
        Me.PowerButton14.ShowDefaultBorder = False
        Me.PowerButton14.ShowMenuButtonTriangle = False
        Me.PowerButton14.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton14.TabIndex = 401
        Me.PowerButton14.TabStop = False
        Me.PowerButton14.Text = "Hora Combinada"
        Me.PowerButton14.TextMargins = "0;0;0;0"
        Me.PowerButton14.TextWrap = True
        Me.PowerButton14.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'gbxProduto
        '
        Me.gbxProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)), System.Windows.Forms.AnchorStyles)
        Me.gbxProduto.Controls.Add(Me.PowerButton6)
        Me.gbxProduto.Controls.Add(Me.PowerButton8)
        Me.gbxProduto.Controls.Add(Me.PowerButton9)
        Me.gbxProduto.Controls.Add(Me.PowerButton10)
        Me.gbxProduto.Controls.Add(Me.PowerButton11)
        Me.gbxProduto.Controls.Add(Me.PowerButton4)
        Me.gbxProduto.Controls.Add(Me.lswProduto)
        Me.gbxProduto.Location = New System.Drawing.Point(10, 358)
        Me.gbxProduto.Name = "gbxProduto"
        Me.gbxProduto.Size = New System.Drawing.Size(986, 202)
        Me.gbxProduto.TabIndex = 435
        Me.gbxProduto.TabStop = False
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.Bevel = 0
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton6.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton6.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton6.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.White
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton6.Location = New System.Drawing.Point(401, 7)
        Me.PowerButton6.Menu = True
        Me.PowerButton6.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton6.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton6.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(110, 21)
        Me.PowerButton6.TabIndex = 394
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "Qtde"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6.TextMargins = "0;0;0;0"
        Me.PowerButton6.TextWrap = True
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton8
        '
        Me.PowerButton8.Active = False
        Me.PowerButton8.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton8.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton8.Bevel = 0
        Me.PowerButton8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton8.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton8.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton8.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton8.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton8.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.DisabledGradient = True
        Me.PowerButton8.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.DownGradient = True
        Me.PowerButton8.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton8.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton8.ForeColor = System.Drawing.Color.White
        Me.PowerButton8.Gradient = True
        Me.PowerButton8.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton8.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton8.Location = New System.Drawing.Point(511, 7)
        Me.PowerButton8.Menu = True
        Me.PowerButton8.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton8.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton8.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton8.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.MouseInGradient = True
        Me.PowerButton8.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton8.Name = "PowerButton8"
        Me.PowerButton8.ShowDefaultBorder = False
        Me.PowerButton8.ShowMenuButtonTriangle = False
        Me.PowerButton8.Size = New System.Drawing.Size(110, 21)
        Me.PowerButton8.TabIndex = 397
        Me.PowerButton8.TabStop = False
        Me.PowerButton8.Text = "Valor"
        Me.PowerButton8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton8.TextMargins = "0;0;0;0"
        Me.PowerButton8.TextWrap = True
        Me.PowerButton8.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton9
        '
        Me.PowerButton9.Active = False
        Me.PowerButton9.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton9.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton9.Bevel = 0
        Me.PowerButton9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton9.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton9.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton9.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton9.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton9.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.DisabledGradient = True
        Me.PowerButton9.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.DownGradient = True
        Me.PowerButton9.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton9.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton9.ForeColor = System.Drawing.Color.White
        Me.PowerButton9.Gradient = True
        Me.PowerButton9.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton9.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton9.Location = New System.Drawing.Point(121, 7)
        Me.PowerButton9.Menu = True
        Me.PowerButton9.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton9.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton9.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton9.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.MouseInGradient = True
        Me.PowerButton9.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton9.Name = "PowerButton9"
        Me.PowerButton9.ShowDefaultBorder = False
        Me.PowerButton9.ShowMenuButtonTriangle = False
        Me.PowerButton9.Size = New System.Drawing.Size(280, 21)
        Me.PowerButton9.TabIndex = 396
        Me.PowerButton9.TabStop = False
        Me.PowerButton9.Text = "Produto"
        Me.PowerButton9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9.TextMargins = "0;0;0;0"
        Me.PowerButton9.TextWrap = True
        Me.PowerButton9.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton10
        '
        Me.PowerButton10.Active = False
        Me.PowerButton10.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton10.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton10.Bevel = 0
        Me.PowerButton10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton10.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton10.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton10.CornerRoundingLevel = "1;0;0;0"
        Me.PowerButton10.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton10.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.DisabledGradient = True
        Me.PowerButton10.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.DownGradient = True
        Me.PowerButton10.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton10.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton10.ForeColor = System.Drawing.Color.White
        Me.PowerButton10.Gradient = True
        Me.PowerButton10.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton10.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton10.Location = New System.Drawing.Point(1, 7)
        Me.PowerButton10.Menu = True
        Me.PowerButton10.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton10.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton10.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton10.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.MouseInGradient = True
        Me.PowerButton10.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton10.Name = "PowerButton10"
        Me.PowerButton10.ShowDefaultBorder = False
        Me.PowerButton10.ShowMenuButtonTriangle = False
        Me.PowerButton10.Size = New System.Drawing.Size(120, 21)
        Me.PowerButton10.TabIndex = 393
        Me.PowerButton10.TabStop = False
        Me.PowerButton10.Text = "Código"
        Me.PowerButton10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10.TextMargins = "0;0;0;0"
        Me.PowerButton10.TextWrap = True
        Me.PowerButton10.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton11
        '
        Me.PowerButton11.Active = False
        Me.PowerButton11.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton11.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11.Bevel = 0
        Me.PowerButton11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton11.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton11.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton11.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton11.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton11.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.DisabledGradient = True
        Me.PowerButton11.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.DownGradient = True
        Me.PowerButton11.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton11.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11.ForeColor = System.Drawing.Color.White
        Me.PowerButton11.Gradient = True
        Me.PowerButton11.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton11.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PowerButton11.Location = New System.Drawing.Point(887, 7)
        Me.PowerButton11.Menu = True
        Me.PowerButton11.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton11.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton11.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton11.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.MouseInGradient = True
        Me.PowerButton11.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton11.Name = "PowerButton11"
        Me.PowerButton11.ShowDefaultBorder = False
        Me.PowerButton11.ShowMenuButtonTriangle = False
        Me.PowerButton11.Size = New System.Drawing.Size(97, 21)
        Me.PowerButton11.TabIndex = 405
        Me.PowerButton11.TabStop = False
        Me.PowerButton11.Text = "Item"
        Me.PowerButton11.TextMargins = "20;0;0;0"
        Me.PowerButton11.TextWrap = True
        Me.PowerButton11.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.Bevel = 0
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton4.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton4.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.White
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PowerButton4.Location = New System.Drawing.Point(621, 7)
        Me.PowerButton4.Menu = True
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton4.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.ShowMenuButtonTriangle = False
        Me.PowerButton4.Size = New System.Drawing.Size(266, 21)
        Me.PowerButton4.TabIndex = 406
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "Observação"
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "3;0;0;0"
        Me.PowerButton4.TextWrap = True
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'lswProduto
        '
        Me.lswProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)), System.Windows.Forms.AnchorStyles)
        Me.lswProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lswProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lswProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Codigo, Me.Col_Produto, Me.Col_Qtde, Me.Col_Valor, Me.Col_Obs, Me.ColunaItem})
        Me.lswProduto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lswProduto.ForeColor = System.Drawing.Color.Navy
        Me.lswProduto.FullRowSelect = True
        Me.lswProduto.GridLines = True
        Me.lswProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lswProduto.HideSelection = False
        Me.lswProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lswProduto.Location = New System.Drawing.Point(1, 8)
        Me.lswProduto.MultiSelect = False
        Me.lswProduto.Name = "lswProduto"
        Me.lswProduto.Size = New System.Drawing.Size(983, 192)
        Me.lswProduto.TabIndex = 392
        Me.lswProduto.View = System.Windows.Forms.View.Details
        '
        'Col_Codigo
        '
        Me.Col_Codigo.Text = "Código"
        Me.Col_Codigo.Width = 120
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 280
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Qtde.Width = 110
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = "Valor"
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 110
        '
        'Col_Obs
        '
        Me.Col_Obs.Text = "Observação"
        Me.Col_Obs.Width = 266
        '
        'ColunaItem
        '
        Me.ColunaItem.Text = "It."
        Me.ColunaItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaItem.Width = 80
        '
        'gbxPedido
        '
        Me.gbxPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxPedido.Controls.Add(Me.PowerButton3)
        Me.gbxPedido.Controls.Add(Me.PowerButton2)
        Me.gbxPedido.Controls.Add(Me.PbHeaderObs)
        Me.gbxPedido.Controls.Add(Me.PbHeaderPreco)
        Me.gbxPedido.Controls.Add(Me.PbHeaderQtde)
        Me.gbxPedido.Controls.Add(Me.PbHeaderValor)
        Me.gbxPedido.Controls.Add(Me.PbHeaderProduto)
        Me.gbxPedido.Controls.Add(Me.PbHeaderCodigo)
        Me.gbxPedido.Controls.Add(Me.PbHeaderItens)
        Me.gbxPedido.Controls.Add(Me.lswPedido)
        Me.gbxPedido.Location = New System.Drawing.Point(11, 8)
        Me.gbxPedido.Name = "gbxPedido"
        Me.gbxPedido.Size = New System.Drawing.Size(984, 344)
        Me.gbxPedido.TabIndex = 434
        Me.gbxPedido.TabStop = False
        '
        'PowerButton3
        '
        Me.PowerButton3.Active = False
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.Bevel = 0
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton3.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton3.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton3.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DownGradient = True
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.Color.White
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton3.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PowerButton3.Location = New System.Drawing.Point(843, 7)
        Me.PowerButton3.Menu = True
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton3.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.MouseInGradient = True
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton3.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.ShowMenuButtonTriangle = False
        Me.PowerButton3.Size = New System.Drawing.Size(140, 21)
        Me.PowerButton3.TabIndex = 408
        Me.PowerButton3.TabStop = False
        Me.PowerButton3.Text = "Entregador"
        Me.PowerButton3.TextMargins = "0;0;12;0"
        Me.PowerButton3.TextWrap = True
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.Bevel = 0
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton2.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton2.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PowerButton2.Location = New System.Drawing.Point(641, 7)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton2.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(82, 21)
        Me.PowerButton2.TabIndex = 407
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Hora Comb."
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.TextWrap = True
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderObs
        '
        Me.PbHeaderObs.Active = False
        Me.PbHeaderObs.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderObs.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderObs.Bevel = 0
        Me.PbHeaderObs.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderObs.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderObs.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderObs.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderObs.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderObs.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.DisabledGradient = True
        Me.PbHeaderObs.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderObs.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.DownGradient = True
        Me.PbHeaderObs.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderObs.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderObs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderObs.ForeColor = System.Drawing.Color.White
        Me.PbHeaderObs.Gradient = True
        Me.PbHeaderObs.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderObs.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PbHeaderObs.Location = New System.Drawing.Point(783, 7)
        Me.PbHeaderObs.Menu = True
        Me.PbHeaderObs.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderObs.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderObs.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderObs.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderObs.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderObs.MouseInGradient = True
        Me.PbHeaderObs.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderObs.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderObs.Name = "PbHeaderObs"
        Me.PbHeaderObs.ShowDefaultBorder = False
        Me.PbHeaderObs.ShowMenuButtonTriangle = False
        Me.PbHeaderObs.Size = New System.Drawing.Size(60, 21)
        Me.PbHeaderObs.TabIndex = 406
        Me.PbHeaderObs.TabStop = False
        Me.PbHeaderObs.Text = "Saída"
        Me.PbHeaderObs.TextMargins = "0;0;0;0"
        Me.PbHeaderObs.TextWrap = True
        Me.PbHeaderObs.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderPreco
        '
        Me.PbHeaderPreco.Active = False
        Me.PbHeaderPreco.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderPreco.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderPreco.Bevel = 0
        Me.PbHeaderPreco.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderPreco.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderPreco.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderPreco.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DisabledGradient = True
        Me.PbHeaderPreco.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DownGradient = True
        Me.PbHeaderPreco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderPreco.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderPreco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderPreco.ForeColor = System.Drawing.Color.White
        Me.PbHeaderPreco.Gradient = True
        Me.PbHeaderPreco.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderPreco.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderPreco.Location = New System.Drawing.Point(351, 7)
        Me.PbHeaderPreco.Menu = True
        Me.PbHeaderPreco.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderPreco.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderPreco.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.MouseInGradient = True
        Me.PbHeaderPreco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderPreco.Name = "PbHeaderPreco"
        Me.PbHeaderPreco.ShowDefaultBorder = False
        Me.PbHeaderPreco.ShowMenuButtonTriangle = False
        Me.PbHeaderPreco.Size = New System.Drawing.Size(230, 21)
        Me.PbHeaderPreco.TabIndex = 395
        Me.PbHeaderPreco.TabStop = False
        Me.PbHeaderPreco.Text = "Endereço"
        Me.PbHeaderPreco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderPreco.TextMargins = "0;0;0;0"
        Me.PbHeaderPreco.TextWrap = True
        Me.PbHeaderPreco.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderQtde
        '
        Me.PbHeaderQtde.Active = False
        Me.PbHeaderQtde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderQtde.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderQtde.Bevel = 0
        Me.PbHeaderQtde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderQtde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderQtde.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderQtde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DisabledGradient = True
        Me.PbHeaderQtde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DownGradient = True
        Me.PbHeaderQtde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderQtde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderQtde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderQtde.ForeColor = System.Drawing.Color.White
        Me.PbHeaderQtde.Gradient = True
        Me.PbHeaderQtde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderQtde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderQtde.Location = New System.Drawing.Point(201, 7)
        Me.PbHeaderQtde.Menu = True
        Me.PbHeaderQtde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderQtde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderQtde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.MouseInGradient = True
        Me.PbHeaderQtde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderQtde.Name = "PbHeaderQtde"
        Me.PbHeaderQtde.ShowDefaultBorder = False
        Me.PbHeaderQtde.ShowMenuButtonTriangle = False
        Me.PbHeaderQtde.Size = New System.Drawing.Size(150, 21)
        Me.PbHeaderQtde.TabIndex = 394
        Me.PbHeaderQtde.TabStop = False
        Me.PbHeaderQtde.Text = "Nome"
        Me.PbHeaderQtde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderQtde.TextMargins = "0;0;0;0"
        Me.PbHeaderQtde.TextWrap = True
        Me.PbHeaderQtde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderValor
        '
        Me.PbHeaderValor.Active = False
        Me.PbHeaderValor.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderValor.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderValor.Bevel = 0
        Me.PbHeaderValor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderValor.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderValor.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderValor.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DisabledGradient = True
        Me.PbHeaderValor.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DownGradient = True
        Me.PbHeaderValor.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderValor.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderValor.ForeColor = System.Drawing.Color.White
        Me.PbHeaderValor.Gradient = True
        Me.PbHeaderValor.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderValor.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderValor.Location = New System.Drawing.Point(581, 7)
        Me.PbHeaderValor.Menu = True
        Me.PbHeaderValor.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderValor.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderValor.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.MouseInGradient = True
        Me.PbHeaderValor.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderValor.Name = "PbHeaderValor"
        Me.PbHeaderValor.ShowDefaultBorder = False
        Me.PbHeaderValor.ShowMenuButtonTriangle = False
        Me.PbHeaderValor.Size = New System.Drawing.Size(60, 21)
        Me.PbHeaderValor.TabIndex = 397
        Me.PbHeaderValor.TabStop = False
        Me.PbHeaderValor.Text = "Hora"
        Me.PbHeaderValor.TextMargins = "0;0;0;0"
        Me.PbHeaderValor.TextWrap = True
        Me.PbHeaderValor.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderProduto
        '
        Me.PbHeaderProduto.Active = False
        Me.PbHeaderProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderProduto.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderProduto.Bevel = 0
        Me.PbHeaderProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderProduto.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.DisabledGradient = True
        Me.PbHeaderProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.DownGradient = True
        Me.PbHeaderProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderProduto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderProduto.ForeColor = System.Drawing.Color.White
        Me.PbHeaderProduto.Gradient = True
        Me.PbHeaderProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderProduto.Location = New System.Drawing.Point(101, 7)
        Me.PbHeaderProduto.Menu = True
        Me.PbHeaderProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.MouseInGradient = True
        Me.PbHeaderProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderProduto.Name = "PbHeaderProduto"
        Me.PbHeaderProduto.ShowDefaultBorder = False
        Me.PbHeaderProduto.ShowMenuButtonTriangle = False
        Me.PbHeaderProduto.Size = New System.Drawing.Size(100, 21)
        Me.PbHeaderProduto.TabIndex = 396
        Me.PbHeaderProduto.TabStop = False
        Me.PbHeaderProduto.Text = "Telefone"
        Me.PbHeaderProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderProduto.TextMargins = "0;0;0;0"
        Me.PbHeaderProduto.TextWrap = True
        Me.PbHeaderProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderCodigo
        '
        Me.PbHeaderCodigo.Active = False
        Me.PbHeaderCodigo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderCodigo.Bevel = 0
        Me.PbHeaderCodigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderCodigo.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderCodigo.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderCodigo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DisabledGradient = True
        Me.PbHeaderCodigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DownGradient = True
        Me.PbHeaderCodigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderCodigo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderCodigo.ForeColor = System.Drawing.Color.White
        Me.PbHeaderCodigo.Gradient = True
        Me.PbHeaderCodigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderCodigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderCodigo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderCodigo.Location = New System.Drawing.Point(1, 7)
        Me.PbHeaderCodigo.Menu = True
        Me.PbHeaderCodigo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderCodigo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderCodigo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.MouseInGradient = True
        Me.PbHeaderCodigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderCodigo.Name = "PbHeaderCodigo"
        Me.PbHeaderCodigo.ShowDefaultBorder = False
        Me.PbHeaderCodigo.ShowMenuButtonTriangle = False
        Me.PbHeaderCodigo.Size = New System.Drawing.Size(100, 21)
        Me.PbHeaderCodigo.TabIndex = 393
        Me.PbHeaderCodigo.TabStop = False
        Me.PbHeaderCodigo.Text = "Pedido"
        Me.PbHeaderCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderCodigo.TextMargins = "0;0;0;0"
        Me.PbHeaderCodigo.TextWrap = True
        Me.PbHeaderCodigo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbHeaderItens
        '
        Me.PbHeaderItens.Active = False
        Me.PbHeaderItens.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbHeaderItens.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderItens.Bevel = 0
        Me.PbHeaderItens.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderItens.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderItens.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderItens.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderItens.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DisabledGradient = True
        Me.PbHeaderItens.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.DownGradient = True
        Me.PbHeaderItens.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbHeaderItens.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbHeaderItens.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderItens.ForeColor = System.Drawing.Color.White
        Me.PbHeaderItens.Gradient = True
        Me.PbHeaderItens.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderItens.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Strips_4
        Me.PbHeaderItens.Location = New System.Drawing.Point(723, 7)
        Me.PbHeaderItens.Menu = True
        Me.PbHeaderItens.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbHeaderItens.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderItens.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbHeaderItens.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderItens.MouseInGradient = True
        Me.PbHeaderItens.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderItens.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbHeaderItens.Name = "PbHeaderItens"
        Me.PbHeaderItens.ShowDefaultBorder = False
        Me.PbHeaderItens.ShowMenuButtonTriangle = False
        Me.PbHeaderItens.Size = New System.Drawing.Size(60, 21)
        Me.PbHeaderItens.TabIndex = 405
        Me.PbHeaderItens.TabStop = False
        Me.PbHeaderItens.Text = "Tempo"
        Me.PbHeaderItens.TextMargins = "0;0;0;0"
        Me.PbHeaderItens.TextWrap = True
        Me.PbHeaderItens.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'lswPedido
        '
        Me.lswPedido.BackColor = System.Drawing.Color.LightCyan
        Me.lswPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lswPedido.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Pedido, Me.Col_Telefone, Me.Col_Nome, Me.Col_Endereco, Me.Col_Hora, Me.Col_Hora_Comb, Me.Col_Tempo, Me.Col_Saida, Me.Col_Entregador, Me.Col_Cliente, Me.Col_Minutos, Me.Col_Loja})
        Me.lswPedido.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lswPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lswPedido.FullRowSelect = True
        Me.lswPedido.GridLines = True
        Me.lswPedido.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lswPedido.HideSelection = False
        Me.lswPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lswPedido.LargeImageList = Me.ImageList2
        Me.lswPedido.Location = New System.Drawing.Point(1, 7)
        Me.lswPedido.MultiSelect = False
        Me.lswPedido.Name = "lswPedido"
        Me.lswPedido.Size = New System.Drawing.Size(981, 335)
        Me.lswPedido.SmallImageList = Me.ImageList2
        Me.lswPedido.TabIndex = 392
        Me.lswPedido.View = System.Windows.Forms.View.Details
        '
        'Col_Pedido
        '
        Me.Col_Pedido.Text = "Pedido"
        Me.Col_Pedido.Width = 100
        '
        'Col_Telefone
        '
        Me.Col_Telefone.Text = "Telefone"
        Me.Col_Telefone.Width = 100
        '
        'Col_Nome
        '
        Me.Col_Nome.Text = "Nome"
        Me.Col_Nome.Width = 150
        '
        'Col_Endereco
        '
        Me.Col_Endereco.Text = "Endereço"
        Me.Col_Endereco.Width = 230
        '
        'Col_Hora
        '
        Me.Col_Hora.Text = "Hora"
        Me.Col_Hora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Col_Hora_Comb
        '
        Me.Col_Hora_Comb.Text = "Hora Comb."
        Me.Col_Hora_Comb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Hora_Comb.Width = 82
        '
        'Col_Tempo
        '
        Me.Col_Tempo.Text = "Tempo"
        Me.Col_Tempo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Col_Saida
        '
        Me.Col_Saida.Text = "Saída"
        Me.Col_Saida.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Col_Entregador
        '
        Me.Col_Entregador.Text = "Entregador"
        Me.Col_Entregador.Width = 122
        '
        'Col_Cliente
        '
        Me.Col_Cliente.Text = "Cliente"
        Me.Col_Cliente.Width = 0
        '
        'Col_Minutos
        '
        Me.Col_Minutos.Text = "Minutos"
        Me.Col_Minutos.Width = 0
        '
        'Col_Loja
        '
        Me.Col_Loja.Text = "Loja Destino"
        Me.Col_Loja.Width = 0
        '
        'PowerButton7
        '
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(176, 0)
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.Size = New System.Drawing.Size(164, 30)
        Me.PowerButton7.TabIndex = 449
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'PwbEspaco
        '
        Me.PwbEspaco.Active = False
        Me.PwbEspaco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbEspaco.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PwbEspaco.BackColor = System.Drawing.SystemColors.Control
        Me.PwbEspaco.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbEspaco.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwbEspaco.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PwbEspaco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbEspaco.DisabledGradient = True
        Me.PwbEspaco.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbEspaco.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbEspaco.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbEspaco.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbEspaco.DownGradient = True
        Me.PwbEspaco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbEspaco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbEspaco.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PwbEspaco.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PwbEspaco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbEspaco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PwbEspaco.Gradient = True
        Me.PwbEspaco.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbEspaco.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbEspaco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbEspaco.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareShaded
        Me.PwbEspaco.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareRaised
        Me.PwbEspaco.ImageMargins = "3;0;0;0"
        Me.PwbEspaco.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbEspaco.Location = New System.Drawing.Point(256, 0)
        Me.PwbEspaco.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PwbEspaco.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbEspaco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbEspaco.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbEspaco.MouseInGradient = True
        Me.PwbEspaco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbEspaco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbEspaco.Name = "PwbEspaco"
        Me.PwbEspaco.ShowDefaultBorder = False
        Me.PwbEspaco.ShowMenuButtonTriangle = False
        Me.PwbEspaco.Size = New System.Drawing.Size(768, 30)
        Me.PwbEspaco.TabIndex = 409
        Me.PwbEspaco.TabStop = False
        Me.PwbEspaco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbEspaco.TextMargins = "0;0;0;0"
        Me.PwbEspaco.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbRodape
        '
        Me.PbRodape.Active = False
        Me.PbRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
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
        Me.PbRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbRodape.Gradient = True
        Me.PbRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareShaded
        Me.PbRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareRaised
        Me.PbRodape.ImageIndex = 0
        Me.PbRodape.ImageMargins = "5;4;5;5"
        Me.PbRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbRodape.Location = New System.Drawing.Point(0, 690)
        Me.PbRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbRodape.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PbRodape.MenuSidebar = True
        Me.PbRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbRodape.MouseInGradient = True
        Me.PbRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbRodape.Name = "PbRodape"
        Me.PbRodape.ShowDefaultBorder = False
        Me.PbRodape.Size = New System.Drawing.Size(936, 17)
        Me.PbRodape.TabIndex = 412
        Me.PbRodape.TabStop = False
        Me.PbRodape.Text = "F2 - Seleciona Pedido  |  F3 - Mapa de Retorno de Entregadores | F10 - Mapa Goo" & _
            "gle"
        Me.PbRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.TextMargins = "5;0;0;0"
        Me.PbRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 0
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "&Clientes"
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Index = 1
        Me.PowerButtonMenuItem12.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 2
        Me.PowerButtonMenuItem13.Text = "&Produtos"
        '
        'txtHora
        '
        Me.txtHora.Active = False
        Me.txtHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.txtHora.BackColor = System.Drawing.SystemColors.Control
        Me.txtHora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.txtHora.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.txtHora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHora.DisabledGradient = True
        Me.txtHora.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtHora.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtHora.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHora.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.txtHora.DownGradient = True
        Me.txtHora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtHora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.txtHora.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.txtHora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.ForeColor = System.Drawing.Color.Navy
        Me.txtHora.Gradient = True
        Me.txtHora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtHora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtHora.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareShaded
        Me.txtHora.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.SquareRaised
        Me.txtHora.ImageIndex = 0
        Me.txtHora.ImageMargins = "5;4;5;5"
        Me.txtHora.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHora.Location = New System.Drawing.Point(936, 690)
        Me.txtHora.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.txtHora.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.txtHora.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4, Me.PowerButtonMenuItem5, Me.PowerButtonMenuItem6})
        Me.txtHora.MenuSidebar = True
        Me.txtHora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHora.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.txtHora.MouseInGradient = True
        Me.txtHora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtHora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.txtHora.Name = "txtHora"
        Me.txtHora.ShowDefaultBorder = False
        Me.txtHora.Size = New System.Drawing.Size(88, 17)
        Me.txtHora.TabIndex = 413
        Me.txtHora.TabStop = False
        Me.txtHora.Text = "Hora"
        Me.txtHora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtHora.TextMargins = "0;0;10;0"
        Me.txtHora.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "&Clientes"
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 1
        Me.PowerButtonMenuItem5.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 2
        Me.PowerButtonMenuItem6.Text = "&Produtos"
        '
        'PbMapa
        '
        Me.PbMapa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbMapa.BackColor = System.Drawing.SystemColors.Control
        Me.PbMapa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMapa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMapa.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbMapa.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMapa.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PbMapa.DisabledGradient = True
        Me.PbMapa.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMapa.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMapa.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMapa.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMapa.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMapa.DownGradient = True
        Me.PbMapa.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMapa.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMapa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbMapa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbMapa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMapa.ForeColor = System.Drawing.Color.Navy
        Me.PbMapa.Gradient = True
        Me.PbMapa.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMapa.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMapa.Image = CType(resources.GetObject("PbMapa.Image"), System.Drawing.Image)
        Me.PbMapa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMapa.ImageMargins = "3;0;0;0"
        Me.PbMapa.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMapa.Location = New System.Drawing.Point(112, 0)
        Me.PbMapa.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMapa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMapa.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMapa.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMapa.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMapa.MouseInGradient = True
        Me.PbMapa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMapa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMapa.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbMapa.Name = "PbMapa"
        Me.PbMapa.ShowDefaultBorder = False
        Me.PbMapa.ShowMenuButtonTriangle = False
        Me.PbMapa.Size = New System.Drawing.Size(72, 30)
        Me.PbMapa.TabIndex = 416
        Me.PbMapa.TabStop = False
        Me.PbMapa.Text = "&Mapa"
        Me.PbMapa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMapa.TextMargins = "0;0;10;0"
        Me.PbMapa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSeleciona, Me.PbMenuMapaEntregadores})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 414
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuOperacoesSeleciona
        '
        Me.PbMenuOperacoesSeleciona.Index = 0
        Me.PbMenuOperacoesSeleciona.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuOperacoesSeleciona.Text = "Selecionar"
        '
        'PbMenuMapaEntregadores
        '
        Me.PbMenuMapaEntregadores.Index = 1
        Me.PbMenuMapaEntregadores.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuMapaEntregadores.Text = "Retorno de Entregadores"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(184, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(72, 30)
        Me.PowerButtonFim.TabIndex = 415
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;16;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        Me.Timer2.SynchronizingObject = Me
        '
        'PowerButton13
        '
        Me.PowerButton13.Active = False
        Me.PowerButton13.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton13.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton13.Bevel = 0
        Me.PowerButton13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton13.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton13.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.DisabledGradient = True
        Me.PowerButton13.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton13.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.DownGradient = True
        Me.PowerButton13.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton13.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton13.ForeColor = System.Drawing.Color.White
        Me.PowerButton13.Gradient = True
        Me.PowerButton13.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton13.Location = New System.Drawing.Point(64, 42)
        Me.PowerButton13.Menu = True
        Me.PowerButton13.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton13.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton13.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton13.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton13.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.MouseInGradient = True
        Me.PowerButton13.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton13.Name = "PowerButton13"
        Me.PowerButton13.ShowDefaultBorder = False
        Me.PowerButton13.ShowMenuButtonTriangle = False
        Me.PowerButton13.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton13.TabIndex = 413
        Me.PowerButton13.TabStop = False
        Me.PowerButton13.Text = "Próximo ao Limite Padrão"
        Me.PowerButton13.TextMargins = "0;0;0;0"
        Me.PowerButton13.TextWrap = True
        Me.PowerButton13.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton16
        '
        Me.PowerButton16.Active = False
        Me.PowerButton16.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPStyle
        Me.PowerButton16.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton16.Bevel = 0
        Me.PowerButton16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton16.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton16.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton16.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton16.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton16.DisabledGradient = True
        Me.PowerButton16.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton16.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton16.DownGradient = True
        Me.PowerButton16.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton16.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton16.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Horizontal_Reversed
        Me.PowerButton16.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Raised
        Me.PowerButton16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton16.ForeColor = System.Drawing.Color.White
        Me.PowerButton16.Gradient = True
        Me.PowerButton16.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PowerButton16.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton16.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton16.Location = New System.Drawing.Point(296, 42)
        Me.PowerButton16.Menu = True
        Me.PowerButton16.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PowerButton16.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton16.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton16.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton16.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton16.MouseInGradient = True
        Me.PowerButton16.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton16.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton16.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton16.Name = "PowerButton16"
        Me.PowerButton16.ShowDefaultBorder = False
        Me.PowerButton16.ShowMenuButtonTriangle = False
        Me.PowerButton16.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton16.TabIndex = 414
        Me.PowerButton16.TabStop = False
        Me.PowerButton16.Text = "Próximo a Hora Combinada"
        Me.PowerButton16.TextMargins = "0;0;0;0"
        Me.PowerButton16.TextWrap = True
        Me.PowerButton16.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'FRM_Vendas_Entrega_Mapa_1024x768
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1024, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMapa)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.PwbEspaco)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega_Mapa_1024x768"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mapa de Entregas"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GboxLegendas.ResumeLayout(False)
        Me.gbxProduto.ResumeLayout(False)
        Me.gbxPedido.ResumeLayout(False)
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
