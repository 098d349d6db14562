Partial Class FRM_Vendas_Mapa_Mesas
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

    Friend WithEvents PwBtExibeMesaRecebimento As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGaveta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesconto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtSelecionar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblMesasFechadas As System.Windows.Forms.Label
    Friend WithEvents lblEmAberto As System.Windows.Forms.Label
    Friend WithEvents lblTotalMesas As System.Windows.Forms.Label
    Friend WithEvents lblTempoSemPedidos As System.Windows.Forms.Label
    Friend WithEvents lblTotalProdutos As System.Windows.Forms.Label
    Friend WithEvents txtMesasFechadas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtEmAberto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotalProdutos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTempoSemPedidos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotalMesas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblItens As System.Windows.Forms.Label
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PwBtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaHora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstMapa As System.Windows.Forms.ListView
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQtde2 As DevExpress.XtraGrid.Columns.GridColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Mapa_Mesas))
        Me.lblItens = New System.Windows.Forms.Label
        Me.txtMesasFechadas = New Pelvatra.PowerTouch.PowerButton
        Me.txtEmAberto = New Pelvatra.PowerTouch.PowerButton
        Me.txtTotalProdutos = New Pelvatra.PowerTouch.PowerButton
        Me.txtTempoSemPedidos = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotalProdutos = New System.Windows.Forms.Label
        Me.lblTempoSemPedidos = New System.Windows.Forms.Label
        Me.txtTotalMesas = New Pelvatra.PowerTouch.PowerButton
        Me.lblMesasFechadas = New System.Windows.Forms.Label
        Me.lblEmAberto = New System.Windows.Forms.Label
        Me.lblTotalMesas = New System.Windows.Forms.Label
        Me.lstMapa = New System.Windows.Forms.ListView
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.PwBtExibeMesaRecebimento = New Pelvatra.PowerTouch.PowerButton
        Me.PwBtSelecionar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuGaveta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesconto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PwBtOperador = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQtde2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaItem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHora = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblItens
        '
        Me.lblItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItens.BackColor = System.Drawing.Color.Transparent
        Me.lblItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblItens.Location = New System.Drawing.Point(27, 195)
        Me.lblItens.Name = "lblItens"
        Me.lblItens.Size = New System.Drawing.Size(88, 16)
        Me.lblItens.TabIndex = 387
        Me.lblItens.Text = "Total de Itens"
        Me.lblItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItens.Visible = False
        '
        'txtMesasFechadas
        '
        Me.txtMesasFechadas.Active = False
        Me.txtMesasFechadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMesasFechadas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.txtMesasFechadas.BackColor = System.Drawing.SystemColors.Control
        Me.txtMesasFechadas.Bevel = 0
        Me.txtMesasFechadas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMesasFechadas.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtMesasFechadas.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtMesasFechadas.CornerRoundingLevel = "0;0;0;0"
        Me.txtMesasFechadas.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMesasFechadas.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesasFechadas.DisabledGradient = True
        Me.txtMesasFechadas.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtMesasFechadas.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesasFechadas.DownGradient = True
        Me.txtMesasFechadas.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtMesasFechadas.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtMesasFechadas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.txtMesasFechadas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.txtMesasFechadas.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesasFechadas.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtMesasFechadas.Gradient = True
        Me.txtMesasFechadas.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Integer), Byte), CType(CType(64, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.txtMesasFechadas.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Integer), Byte), CType(CType(164, Integer), Byte), CType(CType(96, Integer), Byte))
        Me.txtMesasFechadas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtMesasFechadas.Location = New System.Drawing.Point(139, 62)
        Me.txtMesasFechadas.Menu = True
        Me.txtMesasFechadas.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.txtMesasFechadas.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(140, Integer), Byte), CType(CType(203, Integer), Byte))
        Me.txtMesasFechadas.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtMesasFechadas.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtMesasFechadas.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesasFechadas.MouseInGradient = True
        Me.txtMesasFechadas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtMesasFechadas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtMesasFechadas.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtMesasFechadas.Name = "txtMesasFechadas"
        Me.txtMesasFechadas.ShowDefaultBorder = False
        Me.txtMesasFechadas.ShowMenuButtonTriangle = False
        Me.txtMesasFechadas.Size = New System.Drawing.Size(112, 30)
        Me.txtMesasFechadas.TabIndex = 385
        Me.txtMesasFechadas.TabStop = False
        Me.txtMesasFechadas.Text = "3"
        Me.txtMesasFechadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMesasFechadas.TextMargins = "0;0;4;0"
        Me.txtMesasFechadas.TextWrap = True
        Me.txtMesasFechadas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'txtEmAberto
        '
        Me.txtEmAberto.Active = False
        Me.txtEmAberto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmAberto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.txtEmAberto.BackColor = System.Drawing.SystemColors.Control
        Me.txtEmAberto.Bevel = 0
        Me.txtEmAberto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEmAberto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtEmAberto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtEmAberto.CornerRoundingLevel = "0;0;0;0"
        Me.txtEmAberto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEmAberto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEmAberto.DisabledGradient = True
        Me.txtEmAberto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEmAberto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEmAberto.DownGradient = True
        Me.txtEmAberto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtEmAberto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtEmAberto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.txtEmAberto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.txtEmAberto.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmAberto.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtEmAberto.Gradient = True
        Me.txtEmAberto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Integer), Byte), CType(CType(128, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.txtEmAberto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Integer), Byte), CType(CType(205, Integer), Byte), CType(CType(50, Integer), Byte))
        Me.txtEmAberto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtEmAberto.Location = New System.Drawing.Point(139, 100)
        Me.txtEmAberto.Menu = True
        Me.txtEmAberto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.txtEmAberto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(140, Integer), Byte), CType(CType(203, Integer), Byte))
        Me.txtEmAberto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtEmAberto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtEmAberto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtEmAberto.MouseInGradient = True
        Me.txtEmAberto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtEmAberto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtEmAberto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtEmAberto.Name = "txtEmAberto"
        Me.txtEmAberto.ShowDefaultBorder = False
        Me.txtEmAberto.ShowMenuButtonTriangle = False
        Me.txtEmAberto.Size = New System.Drawing.Size(112, 30)
        Me.txtEmAberto.TabIndex = 384
        Me.txtEmAberto.TabStop = False
        Me.txtEmAberto.Text = "150,35"
        Me.txtEmAberto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtEmAberto.TextMargins = "0;0;4;0"
        Me.txtEmAberto.TextWrap = True
        Me.txtEmAberto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'txtTotalProdutos
        '
        Me.txtTotalProdutos.Active = False
        Me.txtTotalProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalProdutos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.txtTotalProdutos.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalProdutos.Bevel = 0
        Me.txtTotalProdutos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTotalProdutos.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTotalProdutos.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotalProdutos.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.DisabledGradient = True
        Me.txtTotalProdutos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalProdutos.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.DownGradient = True
        Me.txtTotalProdutos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalProdutos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalProdutos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.txtTotalProdutos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.txtTotalProdutos.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalProdutos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalProdutos.Gradient = True
        Me.txtTotalProdutos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.txtTotalProdutos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(69, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.txtTotalProdutos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotalProdutos.Location = New System.Drawing.Point(139, 138)
        Me.txtTotalProdutos.Menu = True
        Me.txtTotalProdutos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.txtTotalProdutos.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(140, Integer), Byte), CType(CType(203, Integer), Byte))
        Me.txtTotalProdutos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalProdutos.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTotalProdutos.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.MouseInGradient = True
        Me.txtTotalProdutos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalProdutos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalProdutos.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTotalProdutos.Name = "txtTotalProdutos"
        Me.txtTotalProdutos.ShowDefaultBorder = False
        Me.txtTotalProdutos.ShowMenuButtonTriangle = False
        Me.txtTotalProdutos.Size = New System.Drawing.Size(112, 30)
        Me.txtTotalProdutos.TabIndex = 383
        Me.txtTotalProdutos.TabStop = False
        Me.txtTotalProdutos.Text = "430,80"
        Me.txtTotalProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalProdutos.TextMargins = "0;0;4;0"
        Me.txtTotalProdutos.TextWrap = True
        Me.txtTotalProdutos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'txtTempoSemPedidos
        '
        Me.txtTempoSemPedidos.Active = False
        Me.txtTempoSemPedidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTempoSemPedidos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.txtTempoSemPedidos.BackColor = System.Drawing.SystemColors.Control
        Me.txtTempoSemPedidos.Bevel = 0
        Me.txtTempoSemPedidos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTempoSemPedidos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTempoSemPedidos.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTempoSemPedidos.CornerRoundingLevel = "0;0;0;0"
        Me.txtTempoSemPedidos.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTempoSemPedidos.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempoSemPedidos.DisabledGradient = True
        Me.txtTempoSemPedidos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTempoSemPedidos.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempoSemPedidos.DownGradient = True
        Me.txtTempoSemPedidos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTempoSemPedidos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTempoSemPedidos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.txtTempoSemPedidos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.txtTempoSemPedidos.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempoSemPedidos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTempoSemPedidos.Gradient = True
        Me.txtTempoSemPedidos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.txtTempoSemPedidos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Integer), Byte), CType(CType(128, Integer), Byte), CType(CType(128, Integer), Byte))
        Me.txtTempoSemPedidos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTempoSemPedidos.Location = New System.Drawing.Point(139, 176)
        Me.txtTempoSemPedidos.Menu = True
        Me.txtTempoSemPedidos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.txtTempoSemPedidos.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(140, Integer), Byte), CType(CType(203, Integer), Byte))
        Me.txtTempoSemPedidos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTempoSemPedidos.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTempoSemPedidos.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTempoSemPedidos.MouseInGradient = True
        Me.txtTempoSemPedidos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTempoSemPedidos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTempoSemPedidos.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTempoSemPedidos.Name = "txtTempoSemPedidos"
        Me.txtTempoSemPedidos.ShowDefaultBorder = False
        Me.txtTempoSemPedidos.ShowMenuButtonTriangle = False
        Me.txtTempoSemPedidos.Size = New System.Drawing.Size(112, 30)
        Me.txtTempoSemPedidos.TabIndex = 382
        Me.txtTempoSemPedidos.TabStop = False
        Me.txtTempoSemPedidos.Text = "10:30:32"
        Me.txtTempoSemPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTempoSemPedidos.TextMargins = "0;0;4;0"
        Me.txtTempoSemPedidos.TextWrap = True
        Me.txtTempoSemPedidos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'lblTotalProdutos
        '
        Me.lblTotalProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalProdutos.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProdutos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalProdutos.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalProdutos.Location = New System.Drawing.Point(11, 138)
        Me.lblTotalProdutos.Name = "lblTotalProdutos"
        Me.lblTotalProdutos.Size = New System.Drawing.Size(176, 32)
        Me.lblTotalProdutos.TabIndex = 381
        Me.lblTotalProdutos.Text = "Total Produtos"
        Me.lblTotalProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTempoSemPedidos
        '
        Me.lblTempoSemPedidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempoSemPedidos.BackColor = System.Drawing.Color.Transparent
        Me.lblTempoSemPedidos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoSemPedidos.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoSemPedidos.Location = New System.Drawing.Point(11, 176)
        Me.lblTempoSemPedidos.Name = "lblTempoSemPedidos"
        Me.lblTempoSemPedidos.Size = New System.Drawing.Size(176, 32)
        Me.lblTempoSemPedidos.TabIndex = 380
        Me.lblTempoSemPedidos.Text = "Tempo s/ Pedidos"
        Me.lblTempoSemPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalMesas
        '
        Me.txtTotalMesas.Active = False
        Me.txtTotalMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalMesas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.txtTotalMesas.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalMesas.Bevel = 0
        Me.txtTotalMesas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalMesas.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTotalMesas.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTotalMesas.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotalMesas.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalMesas.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalMesas.DisabledGradient = True
        Me.txtTotalMesas.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalMesas.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalMesas.DownGradient = True
        Me.txtTotalMesas.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalMesas.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalMesas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.txtTotalMesas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.txtTotalMesas.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalMesas.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalMesas.Gradient = True
        Me.txtTotalMesas.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Integer), Byte), CType(CType(97, Integer), Byte), CType(CType(161, Integer), Byte))
        Me.txtTotalMesas.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Integer), Byte), CType(CType(149, Integer), Byte), CType(CType(237, Integer), Byte))
        Me.txtTotalMesas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotalMesas.Location = New System.Drawing.Point(139, 24)
        Me.txtTotalMesas.Menu = True
        Me.txtTotalMesas.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.txtTotalMesas.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(140, Integer), Byte), CType(CType(203, Integer), Byte))
        Me.txtTotalMesas.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalMesas.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.txtTotalMesas.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalMesas.MouseInGradient = True
        Me.txtTotalMesas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Integer), Byte), CType(CType(93, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalMesas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Integer), Byte), CType(CType(123, Integer), Byte), CType(CType(167, Integer), Byte))
        Me.txtTotalMesas.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.txtTotalMesas.Name = "txtTotalMesas"
        Me.txtTotalMesas.ShowDefaultBorder = False
        Me.txtTotalMesas.ShowMenuButtonTriangle = False
        Me.txtTotalMesas.Size = New System.Drawing.Size(112, 30)
        Me.txtTotalMesas.TabIndex = 365
        Me.txtTotalMesas.TabStop = False
        Me.txtTotalMesas.Text = "10"
        Me.txtTotalMesas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalMesas.TextMargins = "0;0;4;0"
        Me.txtTotalMesas.TextWrap = True
        Me.txtTotalMesas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'lblMesasFechadas
        '
        Me.lblMesasFechadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMesasFechadas.BackColor = System.Drawing.Color.Transparent
        Me.lblMesasFechadas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesasFechadas.ForeColor = System.Drawing.Color.Navy
        Me.lblMesasFechadas.Location = New System.Drawing.Point(11, 62)
        Me.lblMesasFechadas.Name = "lblMesasFechadas"
        Me.lblMesasFechadas.Size = New System.Drawing.Size(176, 32)
        Me.lblMesasFechadas.TabIndex = 363
        Me.lblMesasFechadas.Text = "Fechadas"
        Me.lblMesasFechadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmAberto
        '
        Me.lblEmAberto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEmAberto.BackColor = System.Drawing.Color.Transparent
        Me.lblEmAberto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmAberto.ForeColor = System.Drawing.Color.Navy
        Me.lblEmAberto.Location = New System.Drawing.Point(11, 100)
        Me.lblEmAberto.Name = "lblEmAberto"
        Me.lblEmAberto.Size = New System.Drawing.Size(168, 32)
        Me.lblEmAberto.TabIndex = 362
        Me.lblEmAberto.Text = "Em Aberto"
        Me.lblEmAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalMesas
        '
        Me.lblTotalMesas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalMesas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMesas.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalMesas.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalMesas.Location = New System.Drawing.Point(11, 24)
        Me.lblTotalMesas.Name = "lblTotalMesas"
        Me.lblTotalMesas.Size = New System.Drawing.Size(168, 32)
        Me.lblTotalMesas.TabIndex = 360
        Me.lblTotalMesas.Text = "Total Mesas"
        Me.lblTotalMesas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMapa
        '
        Me.lstMapa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                    Or System.Windows.Forms.AnchorStyles.Left) _
                                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMapa.BackColor = System.Drawing.SystemColors.Info
        Me.lstMapa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMapa.LargeImageList = Me.ImageList3
        Me.lstMapa.Location = New System.Drawing.Point(11, 8)
        Me.lstMapa.Name = "lstMapa"
        Me.lstMapa.Size = New System.Drawing.Size(748, 253)
        Me.lstMapa.SmallImageList = Me.ImageList3
        Me.lstMapa.TabIndex = 0
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'PwBtExibeMesaRecebimento
        '
        Me.PwBtExibeMesaRecebimento.Active = False
        Me.PwBtExibeMesaRecebimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtExibeMesaRecebimento.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.PwBtExibeMesaRecebimento.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtExibeMesaRecebimento.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtExibeMesaRecebimento.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtExibeMesaRecebimento.DisabledGradient = True
        Me.PwBtExibeMesaRecebimento.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtExibeMesaRecebimento.DownGradient = True
        Me.PwBtExibeMesaRecebimento.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(218, Integer), Byte), CType(CType(124, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(8, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.PwBtExibeMesaRecebimento.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.PwBtExibeMesaRecebimento.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtExibeMesaRecebimento.ForeColor = System.Drawing.Color.Navy
        Me.PwBtExibeMesaRecebimento.Gradient = True
        Me.PwBtExibeMesaRecebimento.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtExibeMesaRecebimento.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffect_Shadow
        Me.PwBtExibeMesaRecebimento.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffect_Light
        Me.PwBtExibeMesaRecebimento.ImageMargins = "2;1;0;0"
        Me.PwBtExibeMesaRecebimento.Location = New System.Drawing.Point(168, 0)
        Me.PwBtExibeMesaRecebimento.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.PwBtExibeMesaRecebimento.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtExibeMesaRecebimento.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtExibeMesaRecebimento.MouseInGradient = True
        Me.PwBtExibeMesaRecebimento.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(255, Integer), Byte), CType(CType(220, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(192, Integer), Byte), CType(CType(91, Integer), Byte))
        Me.PwBtExibeMesaRecebimento.Name = "PwBtExibeMesaRecebimento"
        Me.PwBtExibeMesaRecebimento.ShowDefaultBorder = False
        Me.PwBtExibeMesaRecebimento.Size = New System.Drawing.Size(632, 30)
        Me.PwBtExibeMesaRecebimento.TabIndex = 286
        Me.PwBtExibeMesaRecebimento.TextMargins = "0;1;0;0"
        Me.PwBtExibeMesaRecebimento.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'PwBtSelecionar
        '
        Me.PwBtSelecionar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.PwBtSelecionar.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtSelecionar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtSelecionar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtSelecionar.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.PwBtSelecionar.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtSelecionar.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtSelecionar.DisabledGradient = True
        Me.PwBtSelecionar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtSelecionar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtSelecionar.DisabledImage = CType(resources.GetObject("PwBtSelecionar.DisabledImage"), System.Drawing.Image)
        Me.PwBtSelecionar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtSelecionar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.PwBtSelecionar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtSelecionar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtSelecionar.DownGradient = True
        Me.PwBtSelecionar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(218, Integer), Byte), CType(CType(124, Integer), Byte))
        Me.PwBtSelecionar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(8, Integer), Byte))
        Me.PwBtSelecionar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.PwBtSelecionar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.PwBtSelecionar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtSelecionar.ForeColor = System.Drawing.Color.Navy
        Me.PwBtSelecionar.Gradient = True
        Me.PwBtSelecionar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtSelecionar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtSelecionar.Image = CType(resources.GetObject("PwBtSelecionar.Image"), System.Drawing.Image)
        Me.PwBtSelecionar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtSelecionar.ImageMargins = "5;3;5;5"
        Me.PwBtSelecionar.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.PwBtSelecionar.Location = New System.Drawing.Point(0, 0)
        Me.PwBtSelecionar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyle_Triangle
        Me.PwBtSelecionar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtSelecionar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuGaveta, Me.PbMenuDesconto})
        Me.PwBtSelecionar.MenuSidebar = True
        Me.PwBtSelecionar.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtSelecionar.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtSelecionar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtSelecionar.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtSelecionar.MouseInGradient = True
        Me.PwBtSelecionar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtSelecionar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtSelecionar.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.PwBtSelecionar.Name = "PwBtSelecionar"
        Me.PwBtSelecionar.ShowDefaultBorder = False
        Me.PwBtSelecionar.Size = New System.Drawing.Size(104, 30)
        Me.PwBtSelecionar.TabIndex = 284
        Me.PwBtSelecionar.TabStop = False
        Me.PwBtSelecionar.Text = "&Selecionar"
        Me.PwBtSelecionar.TextMargins = "0;0;-30;0"
        Me.PwBtSelecionar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'PbMenuGaveta
        '
        Me.PbMenuGaveta.Index = 0
        Me.PbMenuGaveta.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGaveta.SidebarImage = CType(resources.GetObject("PbMenuGaveta.SidebarImage"), System.Drawing.Image)
        Me.PbMenuGaveta.Text = "&Gaveta"
        '
        'PbMenuDesconto
        '
        Me.PbMenuDesconto.Index = 1
        Me.PbMenuDesconto.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuDesconto.SidebarImage = CType(resources.GetObject("PbMenuDesconto.SidebarImage"), System.Drawing.Image)
        Me.PbMenuDesconto.Text = "&Desconto"
        '
        'PwBtFim
        '
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(218, Integer), Byte), CType(CType(124, Integer), Byte))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(8, Integer), Byte))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.PwBtFim.Location = New System.Drawing.Point(104, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound_Default
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(64, 30)
        Me.PwBtFim.TabIndex = 285
        Me.PwBtFim.TabStop = False
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'PwBtOperador
        '
        Me.PwBtOperador.Active = False
        Me.PwBtOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyle_Flat
        Me.PwBtOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyle_Etched
        Me.PwBtOperador.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwBtOperador.DisabledGradient = True
        Me.PwBtOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperador.DownGradient = True
        Me.PwBtOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(218, Integer), Byte), CType(CType(124, Integer), Byte))
        Me.PwBtOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(8, Integer), Byte))
        Me.PwBtOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant_Box
        Me.PwBtOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyle_Light
        Me.PwBtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwBtOperador.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperador.Gradient = True
        Me.PwBtOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Integer), Byte), CType(CType(225, Integer), Byte), CType(CType(252, Integer), Byte))
        Me.PwBtOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Integer), Byte), CType(CType(165, Integer), Byte), CType(CType(224, Integer), Byte))
        Me.PwBtOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffect_Shadow
        Me.PwBtOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffect_Light
        Me.PwBtOperador.ImageMargins = "3;0;0;0"
        Me.PwBtOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(0, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.PwBtOperador.Location = New System.Drawing.Point(0, 550)
        Me.PwBtOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperador.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtOperador.MouseInGradient = True
        Me.PwBtOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(255, Integer), Byte), CType(CType(220, Integer), Byte))
        Me.PwBtOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(192, Integer), Byte), CType(CType(91, Integer), Byte))
        Me.PwBtOperador.Name = "PwBtOperador"
        Me.PwBtOperador.ShowDefaultBorder = False
        Me.PwBtOperador.ShowMenuButtonTriangle = False
        Me.PwBtOperador.Size = New System.Drawing.Size(800, 19)
        Me.PwBtOperador.TabIndex = 388
        Me.PwBtOperador.TabStop = False
        Me.PwBtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperador.TextMargins = "0;0;0;0"
        Me.PwBtOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorScheme_None
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(11, 271)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(477, 216)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Integer), Byte), CType(CType(171, Integer), Byte), CType(CType(228, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(251, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Integer), Byte), CType(CType(190, Integer), Byte), CType(CType(243, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Integer), Byte), CType(CType(251, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Integer), Byte), CType(CType(242, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Integer), Byte), CType(CType(171, Integer), Byte), CType(CType(228, Integer), Byte))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Integer), Byte), CType(CType(109, Integer), Byte), CType(CType(185, Integer), Byte))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Integer), Byte), CType(CType(97, Integer), Byte), CType(CType(156, Integer), Byte))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Integer), Byte), CType(CType(106, Integer), Byte), CType(CType(197, Integer), Byte))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Integer), Byte), CType(CType(106, Integer), Byte), CType(CType(197, Integer), Byte))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Integer), Byte), CType(CType(171, Integer), Byte), CType(CType(228, Integer), Byte))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Integer), Byte), CType(CType(109, Integer), Byte), CType(CType(185, Integer), Byte))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Integer), Byte), CType(CType(216, Integer), Byte), CType(CType(247, Integer), Byte))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Integer), Byte), CType(CType(171, Integer), Byte), CType(CType(228, Integer), Byte))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Integer), Byte), CType(CType(236, Integer), Byte), CType(CType(254, Integer), Byte))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Integer), Byte), CType(CType(153, Integer), Byte), CType(CType(228, Integer), Byte))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Integer), Byte), CType(CType(224, Integer), Byte), CType(CType(251, Integer), Byte))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(196, Integer), Byte))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Integer), Byte), CType(CType(252, Integer), Byte), CType(CType(255, Integer), Byte))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Integer), Byte), CType(CType(129, Integer), Byte), CType(CType(185, Integer), Byte))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Integer), Byte), CType(CType(126, Integer), Byte), CType(CType(217, Integer), Byte))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Integer), Byte), CType(CType(127, Integer), Byte), CType(CType(196, Integer), Byte))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQtde2, Me.ColunaQuantidade, Me.ColunaAtendente, Me.ColunaItem, Me.ColunaHora})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 114
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 223
        '
        'ColunaQtde2
        '
        Me.ColunaQtde2.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQtde2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQtde2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde2.Caption = "Quantidade"
        Me.ColunaQtde2.FieldName = "Observação"
        Me.ColunaQtde2.Name = "ColunaQtde2"
        Me.ColunaQtde2.OptionsColumn.AllowEdit = False
        Me.ColunaQtde2.OptionsColumn.AllowFocus = False
        Me.ColunaQtde2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde2.OptionsColumn.ReadOnly = True
        Me.ColunaQtde2.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQtde2.OptionsFilter.AllowFilter = False
        Me.ColunaQtde2.Visible = True
        Me.ColunaQtde2.VisibleIndex = 2
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Qtde"
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Width = 95
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Atendente"
        Me.ColunaAtendente.FieldName = "Nome Funcionário"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowFocus = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Visible = True
        Me.ColunaAtendente.VisibleIndex = 3
        Me.ColunaAtendente.Width = 148
        '
        'ColunaItem
        '
        Me.ColunaItem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.Caption = "Item"
        Me.ColunaItem.FieldName = "Contador Inteiros"
        Me.ColunaItem.Name = "ColunaItem"
        Me.ColunaItem.OptionsColumn.AllowEdit = False
        Me.ColunaItem.OptionsColumn.AllowFocus = False
        Me.ColunaItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.ReadOnly = True
        Me.ColunaItem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaItem.OptionsFilter.AllowFilter = False
        Me.ColunaItem.Visible = True
        Me.ColunaItem.VisibleIndex = 4
        Me.ColunaItem.Width = 88
        '
        'ColunaHora
        '
        Me.ColunaHora.Caption = "Data/Hora"
        Me.ColunaHora.DisplayFormat.FormatString = "G"
        Me.ColunaHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaHora.FieldName = "Data/Hora"
        Me.ColunaHora.Name = "ColunaHora"
        Me.ColunaHora.OptionsColumn.AllowEdit = False
        Me.ColunaHora.OptionsColumn.AllowFocus = False
        Me.ColunaHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.ReadOnly = True
        Me.ColunaHora.OptionsFilter.AllowAutoFilter = False
        Me.ColunaHora.OptionsFilter.AllowFilter = False
        Me.ColunaHora.Visible = True
        Me.ColunaHora.VisibleIndex = 5
        Me.ColunaHora.Width = 138
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                   Or System.Windows.Forms.AnchorStyles.Left) _
                                   Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.lstMapa)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(11, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 498)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtTotalMesas)
        Me.GroupBox1.Controls.Add(Me.txtTempoSemPedidos)
        Me.GroupBox1.Controls.Add(Me.txtMesasFechadas)
        Me.GroupBox1.Controls.Add(Me.lblMesasFechadas)
        Me.GroupBox1.Controls.Add(Me.lblTotalMesas)
        Me.GroupBox1.Controls.Add(Me.txtTotalProdutos)
        Me.GroupBox1.Controls.Add(Me.lblTotalProdutos)
        Me.GroupBox1.Controls.Add(Me.txtEmAberto)
        Me.GroupBox1.Controls.Add(Me.lblTempoSemPedidos)
        Me.GroupBox1.Controls.Add(Me.lblEmAberto)
        Me.GroupBox1.Controls.Add(Me.lblItens)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Integer), Byte), CType(CType(128, Integer), Byte), CType(CType(0, Integer), Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(500, 265)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 222)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'FRM_Vendas_Mapa_Mesas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Integer), Byte), CType(CType(198, Integer), Byte), CType(CType(239, Integer), Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PwBtExibeMesaRecebimento)
        Me.Controls.Add(Me.PwBtSelecionar)
        Me.Controls.Add(Me.PwBtFim)
        Me.Controls.Add(Me.PwBtOperador)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Mapa_Mesas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Mapa de Mesas ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
