Partial Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Conciliacao_Caixa))
        Me.lblDataAbertura = New System.Windows.Forms.Label
        Me.lblOperadorAbertura = New System.Windows.Forms.Label
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFecha = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAddFormaPgto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGrava = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.lblOperadorFechamento = New System.Windows.Forms.Label
        Me.lblDataFechamento = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPeriodo = New Controles.TextoNumerico
        Me.lblPeriodo = New System.Windows.Forms.Label
        Me.txtLoja = New Controles.TextoNumerico
        Me.lblNumeroLoja = New System.Windows.Forms.Label
        Me.txtNumeroCaixa = New Controles.TextoNumerico
        Me.lblNumeroCaixa = New System.Windows.Forms.Label
        Me.txtNumeroFechamento = New Controles.TextoNumerico
        Me.txtDataFechamento = New Controles.TextoNumerico
        Me.txtDataAbertura = New Controles.TextoNumerico
        Me.txtOperadorFechamento = New Controles.TextoNumerico
        Me.txtOperadorAbertura = New Controles.TextoNumerico
        Me.lblNumeroFechamento = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btAddPgto = New Stimulsoft.Controls.StiButton
        Me.cbFormaPgto = New Stimulsoft.Controls.StiComboBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTipoPagamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTotalCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValorApurado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.ColDiferenca = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataDeposito = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryData = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.ColContaDeposito = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryConta = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ColCartao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTicket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValorApuradoOriginal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCredor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryCredor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ColPlano1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryPlano1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.ColPlano2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryPlano2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCredor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 56)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(112, 20)
        Me.lblDataAbertura.TabIndex = 1
        Me.lblDataAbertura.Text = "Data Abertura"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperadorAbertura
        '
        Me.lblOperadorAbertura.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperadorAbertura.ForeColor = System.Drawing.Color.Navy
        Me.lblOperadorAbertura.Location = New System.Drawing.Point(8, 24)
        Me.lblOperadorAbertura.Name = "lblOperadorAbertura"
        Me.lblOperadorAbertura.Size = New System.Drawing.Size(136, 20)
        Me.lblOperadorAbertura.TabIndex = 0
        Me.lblOperadorAbertura.Text = "Operador Abertura"
        Me.lblOperadorAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFecha, Me.PbMenuAddFormaPgto, Me.PbMenuGrava})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuFecha
        '
        Me.PbMenuFecha.Index = 0
        Me.PbMenuFecha.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuFecha.Text = "Confirmar"
        '
        'PbMenuAddFormaPgto
        '
        Me.PbMenuAddFormaPgto.Index = 1
        Me.PbMenuAddFormaPgto.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuAddFormaPgto.Text = "Adicionar Pagamento"
        '
        'PbMenuGrava
        '
        Me.PbMenuGrava.Index = 2
        Me.PbMenuGrava.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGrava.Text = "Gravar (Para Continuação Posterior)"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuFim.TabIndex = 8
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraSuperior.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(176, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(920, 30)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraRodape.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 600)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(930, 18)
        Me.PbBarraRodape.TabIndex = 307
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Confirma   |  F3 - Adiciona Pagamento  |   F4 - Escolhe Conta Deposito   " & _
        "|  F5 - Grava (Para Continuacao Posterior)"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;-2;0;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'lblOperadorFechamento
        '
        Me.lblOperadorFechamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperadorFechamento.ForeColor = System.Drawing.Color.Navy
        Me.lblOperadorFechamento.Location = New System.Drawing.Point(8, 88)
        Me.lblOperadorFechamento.Name = "lblOperadorFechamento"
        Me.lblOperadorFechamento.Size = New System.Drawing.Size(144, 20)
        Me.lblOperadorFechamento.TabIndex = 6
        Me.lblOperadorFechamento.Text = "Operador Fechamento"
        Me.lblOperadorFechamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataFechamento
        '
        Me.lblDataFechamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFechamento.ForeColor = System.Drawing.Color.Navy
        Me.lblDataFechamento.Location = New System.Drawing.Point(8, 120)
        Me.lblDataFechamento.Name = "lblDataFechamento"
        Me.lblDataFechamento.Size = New System.Drawing.Size(128, 20)
        Me.lblDataFechamento.TabIndex = 8
        Me.lblDataFechamento.Text = "Data Fechamento"
        Me.lblDataFechamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtPeriodo)
        Me.GroupBox1.Controls.Add(Me.lblPeriodo)
        Me.GroupBox1.Controls.Add(Me.txtLoja)
        Me.GroupBox1.Controls.Add(Me.lblNumeroLoja)
        Me.GroupBox1.Controls.Add(Me.txtNumeroCaixa)
        Me.GroupBox1.Controls.Add(Me.lblNumeroCaixa)
        Me.GroupBox1.Controls.Add(Me.txtNumeroFechamento)
        Me.GroupBox1.Controls.Add(Me.txtDataFechamento)
        Me.GroupBox1.Controls.Add(Me.txtDataAbertura)
        Me.GroupBox1.Controls.Add(Me.txtOperadorFechamento)
        Me.GroupBox1.Controls.Add(Me.txtOperadorAbertura)
        Me.GroupBox1.Controls.Add(Me.lblNumeroFechamento)
        Me.GroupBox1.Controls.Add(Me.lblDataAbertura)
        Me.GroupBox1.Controls.Add(Me.lblOperadorAbertura)
        Me.GroupBox1.Controls.Add(Me.lblOperadorFechamento)
        Me.GroupBox1.Controls.Add(Me.lblDataFechamento)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(896, 152)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Fechamento"
        '
        'txtPeriodo
        '
        Me.txtPeriodo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPeriodo.BackColor = System.Drawing.Color.White
        Me.txtPeriodo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPeriodo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodo.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtPeriodo.Location = New System.Drawing.Point(408, 56)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.ReadOnly = True
        Me.txtPeriodo.Size = New System.Drawing.Size(72, 20)
        Me.txtPeriodo.TabIndex = 5
        Me.txtPeriodo.TabStop = False
        Me.txtPeriodo.Text = "1"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.lblPeriodo.Location = New System.Drawing.Point(320, 56)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(64, 20)
        Me.lblPeriodo.TabIndex = 461
        Me.lblPeriodo.Text = "Periodo"
        Me.lblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoja
        '
        Me.txtLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLoja.BackColor = System.Drawing.Color.White
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtLoja.Location = New System.Drawing.Point(408, 120)
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.ReadOnly = True
        Me.txtLoja.Size = New System.Drawing.Size(72, 20)
        Me.txtLoja.TabIndex = 7
        Me.txtLoja.TabStop = False
        Me.txtLoja.Text = "2"
        '
        'lblNumeroLoja
        '
        Me.lblNumeroLoja.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroLoja.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroLoja.Location = New System.Drawing.Point(320, 120)
        Me.lblNumeroLoja.Name = "lblNumeroLoja"
        Me.lblNumeroLoja.Size = New System.Drawing.Size(40, 20)
        Me.lblNumeroLoja.TabIndex = 459
        Me.lblNumeroLoja.Text = "Loja"
        Me.lblNumeroLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroCaixa
        '
        Me.txtNumeroCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroCaixa.BackColor = System.Drawing.Color.White
        Me.txtNumeroCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroCaixa.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtNumeroCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroCaixa.Location = New System.Drawing.Point(408, 88)
        Me.txtNumeroCaixa.Name = "txtNumeroCaixa"
        Me.txtNumeroCaixa.ReadOnly = True
        Me.txtNumeroCaixa.Size = New System.Drawing.Size(72, 20)
        Me.txtNumeroCaixa.TabIndex = 6
        Me.txtNumeroCaixa.TabStop = False
        Me.txtNumeroCaixa.Text = "2"
        '
        'lblNumeroCaixa
        '
        Me.lblNumeroCaixa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCaixa.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroCaixa.Location = New System.Drawing.Point(320, 88)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
        Me.lblNumeroCaixa.Size = New System.Drawing.Size(64, 20)
        Me.lblNumeroCaixa.TabIndex = 457
        Me.lblNumeroCaixa.Text = "Caixa"
        Me.lblNumeroCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroFechamento
        '
        Me.txtNumeroFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroFechamento.BackColor = System.Drawing.Color.White
        Me.txtNumeroFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtNumeroFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroFechamento.Location = New System.Drawing.Point(408, 24)
        Me.txtNumeroFechamento.Name = "txtNumeroFechamento"
        Me.txtNumeroFechamento.ReadOnly = True
        Me.txtNumeroFechamento.Size = New System.Drawing.Size(72, 20)
        Me.txtNumeroFechamento.TabIndex = 4
        Me.txtNumeroFechamento.TabStop = False
        Me.txtNumeroFechamento.Text = "1502"
        '
        'txtDataFechamento
        '
        Me.txtDataFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataFechamento.BackColor = System.Drawing.Color.White
        Me.txtDataFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtDataFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letra_de_Forma
        Me.txtDataFechamento.Location = New System.Drawing.Point(152, 120)
        Me.txtDataFechamento.Name = "txtDataFechamento"
        Me.txtDataFechamento.ReadOnly = True
        Me.txtDataFechamento.Size = New System.Drawing.Size(136, 20)
        Me.txtDataFechamento.TabIndex = 3
        Me.txtDataFechamento.TabStop = False
        Me.txtDataFechamento.Text = "10/10/2005 21:45:12"
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataAbertura.BackColor = System.Drawing.Color.White
        Me.txtDataAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataAbertura.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtDataAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letra_de_Forma
        Me.txtDataAbertura.Location = New System.Drawing.Point(152, 56)
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.ReadOnly = True
        Me.txtDataAbertura.Size = New System.Drawing.Size(136, 20)
        Me.txtDataAbertura.TabIndex = 1
        Me.txtDataAbertura.TabStop = False
        Me.txtDataAbertura.Text = "10/10/2005 14:32:25"
        '
        'txtOperadorFechamento
        '
        Me.txtOperadorFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorFechamento.BackColor = System.Drawing.Color.White
        Me.txtOperadorFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtOperadorFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtOperadorFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letra_de_Forma
        Me.txtOperadorFechamento.Location = New System.Drawing.Point(152, 88)
        Me.txtOperadorFechamento.Name = "txtOperadorFechamento"
        Me.txtOperadorFechamento.ReadOnly = True
        Me.txtOperadorFechamento.Size = New System.Drawing.Size(136, 20)
        Me.txtOperadorFechamento.TabIndex = 2
        Me.txtOperadorFechamento.TabStop = False
        Me.txtOperadorFechamento.Text = "RODRIGO"
        '
        'txtOperadorAbertura
        '
        Me.txtOperadorAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOperadorAbertura.BackColor = System.Drawing.Color.White
        Me.txtOperadorAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtOperadorAbertura.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Tudo
        Me.txtOperadorAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letra_de_Forma
        Me.txtOperadorAbertura.Location = New System.Drawing.Point(152, 24)
        Me.txtOperadorAbertura.Name = "txtOperadorAbertura"
        Me.txtOperadorAbertura.ReadOnly = True
        Me.txtOperadorAbertura.Size = New System.Drawing.Size(136, 20)
        Me.txtOperadorAbertura.TabIndex = 0
        Me.txtOperadorAbertura.Text = "FERNANDO"
        '
        'lblNumeroFechamento
        '
        Me.lblNumeroFechamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroFechamento.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroFechamento.Location = New System.Drawing.Point(320, 24)
        Me.lblNumeroFechamento.Name = "lblNumeroFechamento"
        Me.lblNumeroFechamento.Size = New System.Drawing.Size(88, 20)
        Me.lblNumeroFechamento.TabIndex = 10
        Me.lblNumeroFechamento.Text = "Fechamento"
        Me.lblNumeroFechamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.btAddPgto)
        Me.PanelControl1.Controls.Add(Me.cbFormaPgto)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(912, 552)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(504, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(384, 72)
        Me.PictureBox1.TabIndex = 463
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(464, 521)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 20)
        Me.Label3.TabIndex = 462
        Me.Label3.Text = "Forma de Pagamento:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btAddPgto
        '
        Me.btAddPgto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAddPgto.BackColor = System.Drawing.Color.Transparent
        Me.btAddPgto.ForeColor = System.Drawing.Color.Navy
        Me.btAddPgto.Image = Nothing
        Me.btAddPgto.Location = New System.Drawing.Point(839, 520)
        Me.btAddPgto.Name = "btAddPgto"
        Me.btAddPgto.Size = New System.Drawing.Size(64, 22)
        Me.btAddPgto.TabIndex = 4
        Me.btAddPgto.Text = "Adicionar"
        '
        'cbFormaPgto
        '
        Me.cbFormaPgto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbFormaPgto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPgto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPgto.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPgto.Location = New System.Drawing.Point(624, 521)
        Me.cbFormaPgto.Name = "cbFormaPgto"
        Me.cbFormaPgto.Size = New System.Drawing.Size(200, 21)
        Me.cbFormaPgto.TabIndex = 3
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 172)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryConta, Me.RepositoryData, Me.RepositoryCredor, Me.RepositoryPlano1, Me.RepositoryPlano2})
        Me.GridControl1.Size = New System.Drawing.Size(896, 341)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColControle, Me.ColTipoPagamento, Me.ColTotalCaixa, Me.ColValorApurado, Me.ColDiferenca, Me.ColDataDeposito, Me.ColContaDeposito, Me.ColCartao, Me.ColTicket, Me.ColValorApuradoOriginal, Me.ColCredor, Me.ColPlano1, Me.ColPlano2})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColControle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColControle
        '
        Me.ColControle.Caption = "Ctrl"
        Me.ColControle.FieldName = "Controle"
        Me.ColControle.Name = "ColControle"
        Me.ColControle.OptionsColumn.AllowEdit = False
        Me.ColControle.OptionsColumn.AllowFocus = False
        Me.ColControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        '
        'ColTipoPagamento
        '
        Me.ColTipoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColTipoPagamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTipoPagamento.AppearanceCell.Options.UseFont = True
        Me.ColTipoPagamento.AppearanceCell.Options.UseForeColor = True
        Me.ColTipoPagamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColTipoPagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTipoPagamento.Caption = "Pagamento"
        Me.ColTipoPagamento.FieldName = "Tipo Pagamento"
        Me.ColTipoPagamento.Name = "ColTipoPagamento"
        Me.ColTipoPagamento.OptionsColumn.AllowEdit = False
        Me.ColTipoPagamento.OptionsColumn.AllowFocus = False
        Me.ColTipoPagamento.OptionsColumn.AllowMove = False
        Me.ColTipoPagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTipoPagamento.OptionsColumn.ReadOnly = True
        Me.ColTipoPagamento.OptionsFilter.AllowAutoFilter = False
        Me.ColTipoPagamento.OptionsFilter.AllowFilter = False
        Me.ColTipoPagamento.Visible = True
        Me.ColTipoPagamento.VisibleIndex = 0
        Me.ColTipoPagamento.Width = 115
        '
        'ColTotalCaixa
        '
        Me.ColTotalCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColTotalCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTotalCaixa.AppearanceCell.Options.UseFont = True
        Me.ColTotalCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColTotalCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColTotalCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTotalCaixa.Caption = "Valor Caixa"
        Me.ColTotalCaixa.DisplayFormat.FormatString = "n2"
        Me.ColTotalCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTotalCaixa.FieldName = "Valor Banco Dados"
        Me.ColTotalCaixa.Name = "ColTotalCaixa"
        Me.ColTotalCaixa.OptionsColumn.AllowEdit = False
        Me.ColTotalCaixa.OptionsColumn.AllowFocus = False
        Me.ColTotalCaixa.OptionsColumn.AllowMove = False
        Me.ColTotalCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTotalCaixa.OptionsColumn.ReadOnly = True
        Me.ColTotalCaixa.OptionsFilter.AllowAutoFilter = False
        Me.ColTotalCaixa.OptionsFilter.AllowFilter = False
        Me.ColTotalCaixa.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColTotalCaixa.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColTotalCaixa.Visible = True
        Me.ColTotalCaixa.VisibleIndex = 1
        Me.ColTotalCaixa.Width = 85
        '
        'ColValorApurado
        '
        Me.ColValorApurado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColValorApurado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValorApurado.AppearanceCell.Options.UseFont = True
        Me.ColValorApurado.AppearanceCell.Options.UseForeColor = True
        Me.ColValorApurado.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorApurado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorApurado.Caption = "Valor Apurado"
        Me.ColValorApurado.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.ColValorApurado.DisplayFormat.FormatString = "n2"
        Me.ColValorApurado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorApurado.FieldName = "Valor Apurado"
        Me.ColValorApurado.Name = "ColValorApurado"
        Me.ColValorApurado.OptionsColumn.AllowMove = False
        Me.ColValorApurado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValorApurado.OptionsFilter.AllowAutoFilter = False
        Me.ColValorApurado.OptionsFilter.AllowFilter = False
        Me.ColValorApurado.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValorApurado.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColValorApurado.Visible = True
        Me.ColValorApurado.VisibleIndex = 2
        Me.ColValorApurado.Width = 92
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None)
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'ColDiferenca
        '
        Me.ColDiferenca.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColDiferenca.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDiferenca.AppearanceCell.Options.UseFont = True
        Me.ColDiferenca.AppearanceCell.Options.UseForeColor = True
        Me.ColDiferenca.AppearanceCell.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDiferenca.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDiferenca.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDiferenca.Caption = "Diferenca"
        Me.ColDiferenca.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.ColDiferenca.DisplayFormat.FormatString = "{0:n2}"
        Me.ColDiferenca.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDiferenca.FieldName = "Diferença"
        Me.ColDiferenca.Name = "ColDiferenca"
        Me.ColDiferenca.OptionsColumn.AllowEdit = False
        Me.ColDiferenca.OptionsColumn.AllowFocus = False
        Me.ColDiferenca.OptionsColumn.AllowMove = False
        Me.ColDiferenca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDiferenca.OptionsColumn.ReadOnly = True
        Me.ColDiferenca.OptionsFilter.AllowAutoFilter = False
        Me.ColDiferenca.OptionsFilter.AllowFilter = False
        Me.ColDiferenca.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColDiferenca.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColDiferenca.Visible = True
        Me.ColDiferenca.VisibleIndex = 3
        Me.ColDiferenca.Width = 78
        '
        'ColDataDeposito
        '
        Me.ColDataDeposito.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColDataDeposito.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataDeposito.AppearanceCell.Options.UseFont = True
        Me.ColDataDeposito.AppearanceCell.Options.UseForeColor = True
        Me.ColDataDeposito.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataDeposito.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataDeposito.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataDeposito.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataDeposito.Caption = "Data Deposito"
        Me.ColDataDeposito.ColumnEdit = Me.RepositoryData
        Me.ColDataDeposito.FieldName = "Data Vencimento"
        Me.ColDataDeposito.Name = "ColDataDeposito"
        Me.ColDataDeposito.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataDeposito.OptionsColumn.AllowMove = False
        Me.ColDataDeposito.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataDeposito.OptionsFilter.AllowAutoFilter = False
        Me.ColDataDeposito.OptionsFilter.AllowFilter = False
        Me.ColDataDeposito.Visible = True
        Me.ColDataDeposito.VisibleIndex = 4
        Me.ColDataDeposito.Width = 108
        '
        'RepositoryData
        '
        Me.RepositoryData.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.RepositoryData.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryData.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryData.Appearance.Options.UseFont = True
        Me.RepositoryData.Appearance.Options.UseForeColor = True
        Me.RepositoryData.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryData.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryData.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryData.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryData.AutoHeight = False
        Me.RepositoryData.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryData.Name = "RepositoryData"
        Me.RepositoryData.ValidateOnEnterKey = True
        '
        'ColContaDeposito
        '
        Me.ColContaDeposito.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColContaDeposito.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColContaDeposito.AppearanceCell.Options.UseFont = True
        Me.ColContaDeposito.AppearanceCell.Options.UseForeColor = True
        Me.ColContaDeposito.Caption = "Conta Deposito"
        Me.ColContaDeposito.ColumnEdit = Me.RepositoryConta
        Me.ColContaDeposito.FieldName = "Código Conta"
        Me.ColContaDeposito.Name = "ColContaDeposito"
        Me.ColContaDeposito.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColContaDeposito.OptionsColumn.AllowMove = False
        Me.ColContaDeposito.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColContaDeposito.OptionsFilter.AllowAutoFilter = False
        Me.ColContaDeposito.OptionsFilter.AllowFilter = False
        Me.ColContaDeposito.Visible = True
        Me.ColContaDeposito.VisibleIndex = 5
        Me.ColContaDeposito.Width = 110
        '
        'RepositoryConta
        '
        Me.RepositoryConta.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.RepositoryConta.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryConta.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryConta.Appearance.Options.UseFont = True
        Me.RepositoryConta.Appearance.Options.UseForeColor = True
        Me.RepositoryConta.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryConta.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryConta.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryConta.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryConta.AutoHeight = False
        Me.RepositoryConta.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryConta.CaseSensitiveSearch = True
        Me.RepositoryConta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryConta.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryConta.Name = "RepositoryConta"
        Me.RepositoryConta.NullText = ""
        Me.RepositoryConta.ShowFooter = False
        Me.RepositoryConta.ShowHeader = False
        Me.RepositoryConta.ValidateOnEnterKey = True
        '
        'ColCartao
        '
        Me.ColCartao.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColCartao.AppearanceCell.Options.UseFont = True
        Me.ColCartao.Caption = "Cartao"
        Me.ColCartao.FieldName = "Cartão"
        Me.ColCartao.Name = "ColCartao"
        Me.ColCartao.OptionsColumn.AllowEdit = False
        Me.ColCartao.OptionsColumn.AllowFocus = False
        Me.ColCartao.OptionsColumn.AllowMove = False
        Me.ColCartao.OptionsColumn.ReadOnly = True
        Me.ColCartao.OptionsFilter.AllowAutoFilter = False
        Me.ColCartao.OptionsFilter.AllowFilter = False
        Me.ColCartao.Width = 39
        '
        'ColTicket
        '
        Me.ColTicket.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColTicket.AppearanceCell.Options.UseFont = True
        Me.ColTicket.Caption = "Ticket"
        Me.ColTicket.FieldName = "Ticket"
        Me.ColTicket.Name = "ColTicket"
        Me.ColTicket.OptionsColumn.AllowEdit = False
        Me.ColTicket.OptionsColumn.AllowFocus = False
        Me.ColTicket.OptionsColumn.AllowMove = False
        Me.ColTicket.OptionsColumn.ReadOnly = True
        Me.ColTicket.OptionsFilter.AllowAutoFilter = False
        Me.ColTicket.OptionsFilter.AllowFilter = False
        Me.ColTicket.Width = 29
        '
        'ColValorApuradoOriginal
        '
        Me.ColValorApuradoOriginal.AppearanceCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ColValorApuradoOriginal.AppearanceCell.Options.UseFont = True
        Me.ColValorApuradoOriginal.Caption = "Valor Apurado Original"
        Me.ColValorApuradoOriginal.FieldName = "Valor Apurado Original"
        Me.ColValorApuradoOriginal.Name = "ColValorApuradoOriginal"
        Me.ColValorApuradoOriginal.OptionsColumn.AllowEdit = False
        Me.ColValorApuradoOriginal.OptionsColumn.AllowFocus = False
        Me.ColValorApuradoOriginal.OptionsColumn.AllowMove = False
        Me.ColValorApuradoOriginal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValorApuradoOriginal.OptionsColumn.ReadOnly = True
        Me.ColValorApuradoOriginal.OptionsFilter.AllowAutoFilter = False
        Me.ColValorApuradoOriginal.OptionsFilter.AllowFilter = False
        Me.ColValorApuradoOriginal.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValorApuradoOriginal.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColValorApuradoOriginal.Width = 34
        '
        'ColCredor
        '
        Me.ColCredor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColCredor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCredor.AppearanceCell.Options.UseFont = True
        Me.ColCredor.AppearanceCell.Options.UseForeColor = True
        Me.ColCredor.AppearanceCell.Options.UseTextOptions = True
        Me.ColCredor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCredor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCredor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCredor.Caption = "Credor"
        Me.ColCredor.ColumnEdit = Me.RepositoryCredor
        Me.ColCredor.FieldName = "Credor"
        Me.ColCredor.Name = "ColCredor"
        Me.ColCredor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCredor.OptionsColumn.AllowMove = False
        Me.ColCredor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCredor.OptionsFilter.AllowAutoFilter = False
        Me.ColCredor.OptionsFilter.AllowFilter = False
        Me.ColCredor.Visible = True
        Me.ColCredor.VisibleIndex = 6
        Me.ColCredor.Width = 102
        '
        'RepositoryCredor
        '
        Me.RepositoryCredor.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryCredor.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryCredor.Appearance.Options.UseFont = True
        Me.RepositoryCredor.Appearance.Options.UseForeColor = True
        Me.RepositoryCredor.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryCredor.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryCredor.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryCredor.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryCredor.AutoHeight = False
        Me.RepositoryCredor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryCredor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Credor", "Credor", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.RepositoryCredor.Name = "RepositoryCredor"
        Me.RepositoryCredor.NullText = ""
        Me.RepositoryCredor.ShowFooter = False
        Me.RepositoryCredor.ShowHeader = False
        '
        'ColPlano1
        '
        Me.ColPlano1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColPlano1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano1.AppearanceCell.Options.UseFont = True
        Me.ColPlano1.AppearanceCell.Options.UseForeColor = True
        Me.ColPlano1.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlano1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlano1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano1.Caption = "Plano 1"
        Me.ColPlano1.ColumnEdit = Me.RepositoryPlano1
        Me.ColPlano1.FieldName = "Plano Contas 1"
        Me.ColPlano1.Name = "ColPlano1"
        Me.ColPlano1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlano1.OptionsColumn.AllowMove = False
        Me.ColPlano1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlano1.OptionsFilter.AllowAutoFilter = False
        Me.ColPlano1.OptionsFilter.AllowFilter = False
        Me.ColPlano1.Visible = True
        Me.ColPlano1.VisibleIndex = 7
        Me.ColPlano1.Width = 96
        '
        'RepositoryPlano1
        '
        Me.RepositoryPlano1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryPlano1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryPlano1.Appearance.Options.UseFont = True
        Me.RepositoryPlano1.Appearance.Options.UseForeColor = True
        Me.RepositoryPlano1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryPlano1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryPlano1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryPlano1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryPlano1.AutoHeight = False
        Me.RepositoryPlano1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryPlano1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Plano Contas 1", "Plano 1", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.RepositoryPlano1.Name = "RepositoryPlano1"
        Me.RepositoryPlano1.NullText = ""
        Me.RepositoryPlano1.ShowFooter = False
        Me.RepositoryPlano1.ShowHeader = False
        '
        'ColPlano2
        '
        Me.ColPlano2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColPlano2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano2.AppearanceCell.Options.UseFont = True
        Me.ColPlano2.AppearanceCell.Options.UseForeColor = True
        Me.ColPlano2.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlano2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlano2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano2.Caption = "Plano 2"
        Me.ColPlano2.ColumnEdit = Me.RepositoryPlano2
        Me.ColPlano2.FieldName = "Plano Contas 2"
        Me.ColPlano2.Name = "ColPlano2"
        Me.ColPlano2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlano2.OptionsColumn.AllowMove = False
        Me.ColPlano2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlano2.OptionsFilter.AllowAutoFilter = False
        Me.ColPlano2.OptionsFilter.AllowFilter = False
        Me.ColPlano2.Visible = True
        Me.ColPlano2.VisibleIndex = 8
        Me.ColPlano2.Width = 108
        '
        'RepositoryPlano2
        '
        Me.RepositoryPlano2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryPlano2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryPlano2.Appearance.Options.UseFont = True
        Me.RepositoryPlano2.Appearance.Options.UseForeColor = True
        Me.RepositoryPlano2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.RepositoryPlano2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryPlano2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryPlano2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryPlano2.AutoHeight = False
        Me.RepositoryPlano2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryPlano2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Plano Contas 2", "Plano 2", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.RepositoryPlano2.Name = "RepositoryPlano2"
        Me.RepositoryPlano2.NullText = ""
        Me.RepositoryPlano2.ShowFooter = False
        Me.RepositoryPlano2.ShowHeader = False
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'FRM_Conciliacao_Caixa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(930, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Conciliacao_Caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Conciliacao de Caixa ::"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCredor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
