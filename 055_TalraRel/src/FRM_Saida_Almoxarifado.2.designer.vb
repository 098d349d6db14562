Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Saida_Almoxarifado))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQtdeSaida = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.ColPreço = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColMotivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColComposto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProcessado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.EditaCalculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuImpressos = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuImprimeProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuOperacoesGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuSelecionaProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesSelecionarProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesSelecionarGrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesSelecionarSubgrupos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesSelecionarFornecedores = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesCancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesCancelamentoLinha = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoesCancelamentoTotal = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.chkEncerrada = New DevExpress.XtraEditors.CheckEdit()
        Me.txtResponsavel = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDataTransferencia = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGrupo = New Controles.TextoNumerico()
        Me.txtSubgrupo = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.txtCodigoTransferencia = New Controles.TextoNumerico()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.txtQtdeOrigem = New Controles.TextoNumerico()
        Me.txtPrecoCompra = New Controles.TextoNumerico()
        Me.txtUnidadeVenda = New Controles.TextoNumerico()
        Me.txtFator = New Controles.TextoNumerico()
        Me.txtUnidadeCompra = New Controles.TextoNumerico()
        Me.txtQtdeTransferencia = New Controles.TextoNumerico()
        Me.btAdicionar = New Stimulsoft.Controls.StiButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CbMotivo = New Stimulsoft.Controls.StiComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkDataOntem = New System.Windows.Forms.CheckBox()
        Me.cbEstoqueDestino = New Stimulsoft.Controls.StiComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbEstoque = New Stimulsoft.Controls.StiComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PwBtCadastros = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuCadastroLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroComposicoes = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroGrupoSubgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEncerrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 715)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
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
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(536, 345)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(11, 176)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.EditaCalculadora})
        Me.GridControl1.Size = New System.Drawing.Size(977, 455)
        Me.GridControl1.TabIndex = 1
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColQtdeSaida, Me.ColPreço, Me.ColValor, Me.ColUnidade, Me.ColMotivo, Me.ColComposto, Me.ColGUID, Me.ColProcessado})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 3
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColMotivo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPreço, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AllowFilter = False
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AllowFilter = False
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 202
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 256
        '
        'ColQtdeSaida
        '
        Me.ColQtdeSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeSaida.AppearanceCell.Options.UseFont = True
        Me.ColQtdeSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaida.Caption = "Qtde Saída"
        Me.ColQtdeSaida.ColumnEdit = Me.Calculadora
        Me.ColQtdeSaida.DisplayFormat.FormatString = "{0:n4}"
        Me.ColQtdeSaida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeSaida.FieldName = "Quantidade Saída"
        Me.ColQtdeSaida.Name = "ColQtdeSaida"
        Me.ColQtdeSaida.OptionsColumn.AllowEdit = False
        Me.ColQtdeSaida.OptionsColumn.AllowFocus = False
        Me.ColQtdeSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeSaida.OptionsColumn.ReadOnly = True
        Me.ColQtdeSaida.OptionsFilter.AllowFilter = False
        Me.ColQtdeSaida.Visible = True
        Me.ColQtdeSaida.VisibleIndex = 2
        Me.ColQtdeSaida.Width = 88
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.Calculadora.Mask.EditMask = "{0:n2}"
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'ColPreço
        '
        Me.ColPreço.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPreço.AppearanceCell.Options.UseFont = True
        Me.ColPreço.AppearanceCell.Options.UseTextOptions = True
        Me.ColPreço.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPreço.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreço.Caption = "Preço Un."
        Me.ColPreço.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPreço.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPreço.FieldName = "Preço Compra"
        Me.ColPreço.Name = "ColPreço"
        Me.ColPreço.OptionsColumn.AllowEdit = False
        Me.ColPreço.OptionsColumn.AllowFocus = False
        Me.ColPreço.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPreço.OptionsColumn.ReadOnly = True
        Me.ColPreço.OptionsFilter.AllowFilter = False
        Me.ColPreço.Visible = True
        Me.ColPreço.VisibleIndex = 4
        Me.ColPreço.Width = 100
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.OptionsFilter.AllowFilter = False
        Me.ColValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.[Sum]
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 5
        Me.ColValor.Width = 83
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade Venda"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.OptionsFilter.AllowFilter = False
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 3
        Me.ColUnidade.Width = 58
        '
        'ColMotivo
        '
        Me.ColMotivo.Caption = "Motivo"
        Me.ColMotivo.FieldName = "Motivo"
        Me.ColMotivo.Name = "ColMotivo"
        Me.ColMotivo.OptionsColumn.AllowEdit = False
        Me.ColMotivo.OptionsColumn.AllowFocus = False
        Me.ColMotivo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMotivo.OptionsColumn.ReadOnly = True
        Me.ColMotivo.OptionsFilter.AllowFilter = False
        Me.ColMotivo.Visible = True
        Me.ColMotivo.VisibleIndex = 6
        Me.ColMotivo.Width = 188
        '
        'ColComposto
        '
        Me.ColComposto.Caption = "Composto"
        Me.ColComposto.FieldName = "Composto"
        Me.ColComposto.Name = "ColComposto"
        Me.ColComposto.OptionsColumn.AllowEdit = False
        Me.ColComposto.OptionsColumn.AllowFocus = False
        Me.ColComposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColComposto.OptionsColumn.ReadOnly = True
        Me.ColComposto.OptionsFilter.AllowFilter = False
        Me.ColComposto.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        '
        'ColGUID
        '
        Me.ColGUID.Caption = "GUID"
        Me.ColGUID.FieldName = "GUID"
        Me.ColGUID.Name = "ColGUID"
        Me.ColGUID.OptionsColumn.AllowEdit = False
        Me.ColGUID.OptionsColumn.AllowFocus = False
        Me.ColGUID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGUID.OptionsColumn.ReadOnly = True
        Me.ColGUID.OptionsFilter.AllowFilter = False
        Me.ColGUID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'ColProcessado
        '
        Me.ColProcessado.Caption = "Processado"
        Me.ColProcessado.FieldName = "Processado"
        Me.ColProcessado.Name = "ColProcessado"
        Me.ColProcessado.OptionsColumn.AllowEdit = False
        Me.ColProcessado.OptionsColumn.AllowFocus = False
        Me.ColProcessado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColProcessado.OptionsColumn.ReadOnly = True
        Me.ColProcessado.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        '
        'EditaTexto
        '
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        '
        'EditaCalculadora
        '
        Me.EditaCalculadora.AutoHeight = False
        Me.EditaCalculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditaCalculadora.Name = "EditaCalculadora"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Pesquisa (Código Produto)  |  F5 - Gravar  |  F8 - Cancelar  |  F9 - Remover" & _
            " Linha Selecionada"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(416, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(536, 32)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csWindows
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(952, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csWindows
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 32)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuImpressos
        '
        Me.PbMenuImpressos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PbMenuImpressos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuImpressos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuImpressos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PbMenuImpressos.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradient = True
        Me.PbMenuImpressos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DownGradient = True
        Me.PbMenuImpressos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuImpressos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuImpressos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PbMenuImpressos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PbMenuImpressos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuImpressos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.Gradient = True
        Me.PbMenuImpressos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.Image = CType(resources.GetObject("PbMenuImpressos.Image"), System.Drawing.Image)
        Me.PbMenuImpressos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PbMenuImpressos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PbMenuImpressos.ImageMargins = "5;3;5;5"
        Me.PbMenuImpressos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuImpressos.Menu = True
        Me.PbMenuImpressos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asNormal
        Me.PbMenuImpressos.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimeProdutos})
        Me.PbMenuImpressos.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuImpressos.MenuSidebar = True
        Me.PbMenuImpressos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuImpressos.MouseInGradient = True
        Me.PbMenuImpressos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuImpressos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuImpressos.Name = "PbMenuImpressos"
        Me.PbMenuImpressos.ShowDefaultBorder = False
        Me.PbMenuImpressos.Size = New System.Drawing.Size(96, 32)
        Me.PbMenuImpressos.TabIndex = 440
        Me.PbMenuImpressos.TabStop = False
        Me.PbMenuImpressos.Text = "&Imprimir"
        Me.PbMenuImpressos.TextMargins = "16;0;0;0"
        Me.PbMenuImpressos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuImprimeProdutos
        '
        Me.PbMenuImprimeProdutos.Index = 0
        Me.PbMenuImprimeProdutos.Text = "Imprime Produtos"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuExportar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PbMenuExportar.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DisabledGradient = True
        Me.PbMenuExportar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuExportar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DownGradient = True
        Me.PbMenuExportar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuExportar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuExportar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PbMenuExportar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PbMenuExportar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PbMenuExportar.ImageMargins = "5;6;5;5"
        Me.PbMenuExportar.Location = New System.Drawing.Point(320, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asNormal
        Me.PbMenuExportar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuExportar.MenuSidebar = True
        Me.PbMenuExportar.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuExportar.MouseInGradient = True
        Me.PbMenuExportar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuExportar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuExportar.Name = "PbMenuExportar"
        Me.PbMenuExportar.ShowDefaultBorder = False
        Me.PbMenuExportar.Size = New System.Drawing.Size(96, 32)
        Me.PbMenuExportar.TabIndex = 444
        Me.PbMenuExportar.TabStop = False
        Me.PbMenuExportar.Text = "&Exportar"
        Me.PbMenuExportar.TextMargins = "16;0;0;0"
        Me.PbMenuExportar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.Text = "&Html"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.Text = "Texto"
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PbMenuOperacoes.ImageMargins = "5;4;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asNormal
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesGravar, Me.PbMenuSelecionaProdutos, Me.PbMenuOperacoesCancelamento})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 32)
        Me.PbMenuOperacoes.TabIndex = 447
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuOperacoesGravar
        '
        Me.PbMenuOperacoesGravar.Index = 0
        Me.PbMenuOperacoesGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuOperacoesGravar.Text = "Gravar"
        '
        'PbMenuSelecionaProdutos
        '
        Me.PbMenuSelecionaProdutos.Index = 1
        Me.PbMenuSelecionaProdutos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesSelecionarProduto, Me.PbMenuOperacoesSelecionarGrupos, Me.PbMenuOperacoesSelecionarSubgrupos, Me.PbMenuOperacoesSelecionarFornecedores})
        Me.PbMenuSelecionaProdutos.Text = "Selecionar Produtos"
        Me.PbMenuSelecionaProdutos.Visible = False
        '
        'PbMenuOperacoesSelecionarProduto
        '
        Me.PbMenuOperacoesSelecionarProduto.Index = 0
        Me.PbMenuOperacoesSelecionarProduto.Text = "por Nome e Código"
        '
        'PbMenuOperacoesSelecionarGrupos
        '
        Me.PbMenuOperacoesSelecionarGrupos.Index = 1
        Me.PbMenuOperacoesSelecionarGrupos.Text = "por Grupo"
        '
        'PbMenuOperacoesSelecionarSubgrupos
        '
        Me.PbMenuOperacoesSelecionarSubgrupos.Index = 2
        Me.PbMenuOperacoesSelecionarSubgrupos.Text = "por Subgrupo"
        '
        'PbMenuOperacoesSelecionarFornecedores
        '
        Me.PbMenuOperacoesSelecionarFornecedores.Index = 3
        Me.PbMenuOperacoesSelecionarFornecedores.Text = "por Fornecedor"
        '
        'PbMenuOperacoesCancelamento
        '
        Me.PbMenuOperacoesCancelamento.Index = 2
        Me.PbMenuOperacoesCancelamento.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesCancelamentoLinha, Me.PbMenuOperacoesCancelamentoTotal})
        Me.PbMenuOperacoesCancelamento.Text = "Cancelar"
        '
        'PbMenuOperacoesCancelamentoLinha
        '
        Me.PbMenuOperacoesCancelamentoLinha.Index = 0
        Me.PbMenuOperacoesCancelamentoLinha.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuOperacoesCancelamentoLinha.Text = "Produto, Grupo ou Subgrupo Selecionado"
        '
        'PbMenuOperacoesCancelamentoTotal
        '
        Me.PbMenuOperacoesCancelamentoTotal.Index = 1
        Me.PbMenuOperacoesCancelamentoTotal.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuOperacoesCancelamentoTotal.Text = "Saída de Almoxarifado Atual"
        '
        'chkEncerrada
        '
        Me.chkEncerrada.Location = New System.Drawing.Point(56, 40)
        Me.chkEncerrada.Name = "chkEncerrada"
        Me.chkEncerrada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkEncerrada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEncerrada.Properties.Appearance.Options.UseFont = True
        Me.chkEncerrada.Properties.Appearance.Options.UseForeColor = True
        Me.chkEncerrada.Properties.Caption = ""
        Me.chkEncerrada.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkEncerrada.Size = New System.Drawing.Size(24, 22)
        Me.chkEncerrada.TabIndex = 15
        Me.chkEncerrada.Visible = False
        '
        'txtResponsavel
        '
        Me.txtResponsavel.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtResponsavel.BackColor = System.Drawing.Color.White
        Me.txtResponsavel.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtResponsavel.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavel.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtResponsavel.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavel.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtResponsavel.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtResponsavel.Location = New System.Drawing.Point(104, 40)
        Me.txtResponsavel.MaxLength = 10
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.ReadOnly = True
        Me.txtResponsavel.Size = New System.Drawing.Size(136, 20)
        Me.txtResponsavel.TabIndex = 1
        Me.txtResponsavel.TabStop = False
        Me.txtResponsavel.Text = "FULANO DE TAL"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(104, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 454
        Me.Label7.Text = "Responsável"
        '
        'txtDataTransferencia
        '
        Me.txtDataTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataTransferencia.BackColor = System.Drawing.Color.White
        Me.txtDataTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtDataTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtDataTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDataTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtDataTransferencia.MaxLength = 10
        Me.txtDataTransferencia.Name = "txtDataTransferencia"
        Me.txtDataTransferencia.ReadOnly = True
        Me.txtDataTransferencia.Size = New System.Drawing.Size(72, 20)
        Me.txtDataTransferencia.TabIndex = 0
        Me.txtDataTransferencia.TabStop = False
        Me.txtDataTransferencia.Text = "12/12/2005"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 452
        Me.Label6.Text = "Data"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGrupo.Enabled = False
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGrupo.Location = New System.Drawing.Point(16, 88)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtGrupo.TabIndex = 5
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = ""
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSubgrupo.Enabled = False
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtSubgrupo.Location = New System.Drawing.Point(168, 88)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.Size = New System.Drawing.Size(136, 20)
        Me.txtSubgrupo.TabIndex = 6
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = ""
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 12)
        Me.lblCodigoProduto.TabIndex = 189
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoProduto.MaxLength = 13
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "1564"
        '
        'txtCodigoTransferencia
        '
        Me.txtCodigoTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoTransferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.SimplesPreco
        Me.txtCodigoTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoTransferencia.Location = New System.Drawing.Point(16, 40)
        Me.txtCodigoTransferencia.MaxLength = 10
        Me.txtCodigoTransferencia.Name = "txtCodigoTransferencia"
        Me.txtCodigoTransferencia.ReadOnly = True
        Me.txtCodigoTransferencia.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoTransferencia.TabIndex = 14
        Me.txtCodigoTransferencia.TabStop = False
        Me.txtCodigoTransferencia.Text = "Nº Transf"
        Me.txtCodigoTransferencia.Visible = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "X"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 52
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox2)
        Me.PanelControl2.Controls.Add(Me.chkDataOntem)
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(10, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(999, 642)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(977, 160)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSubgrupo)
        Me.GroupBox4.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox4.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox4.Controls.Add(Me.txtQtdeOrigem)
        Me.GroupBox4.Controls.Add(Me.txtPrecoCompra)
        Me.GroupBox4.Controls.Add(Me.txtUnidadeVenda)
        Me.GroupBox4.Controls.Add(Me.txtFator)
        Me.GroupBox4.Controls.Add(Me.txtUnidadeCompra)
        Me.GroupBox4.Controls.Add(Me.txtQtdeTransferencia)
        Me.GroupBox4.Controls.Add(Me.btAdicionar)
        Me.GroupBox4.Controls.Add(Me.txtGrupo)
        Me.GroupBox4.Location = New System.Drawing.Point(288, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(672, 131)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Produto"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(584, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 12)
        Me.Label15.TabIndex = 482
        Me.Label15.Text = "Un. Compra"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(504, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 12)
        Me.Label14.TabIndex = 481
        Me.Label14.Text = "Fator"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(416, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 12)
        Me.Label13.TabIndex = 480
        Me.Label13.Text = "Un. Venda"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(320, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 12)
        Me.Label12.TabIndex = 479
        Me.Label12.Text = "Custo Un."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(176, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 12)
        Me.Label3.TabIndex = 478
        Me.Label3.Text = "Subgrupo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 12)
        Me.Label2.TabIndex = 477
        Me.Label2.Text = "Grupo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(504, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 12)
        Me.Label11.TabIndex = 476
        Me.Label11.Text = "Qtde Saída"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(416, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 12)
        Me.Label10.TabIndex = 475
        Me.Label10.Text = "Qtde  Estoque"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(112, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 474
        Me.Label9.Text = "Nome Produto"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeProduto.Enabled = False
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNomeProduto.Location = New System.Drawing.Point(112, 40)
        Me.txtNomeProduto.MaxLength = 50
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(288, 20)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.Text = "PRODUTO TESTE DALLERO INFORMÁTICA"
        '
        'txtQtdeOrigem
        '
        Me.txtQtdeOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeOrigem.BackColor = System.Drawing.Color.White
        Me.txtQtdeOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtdeOrigem.Enabled = False
        Me.txtQtdeOrigem.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtdeOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQtdeOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtQtdeOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtQtdeOrigem.Location = New System.Drawing.Point(416, 40)
        Me.txtQtdeOrigem.MaxLength = 13
        Me.txtQtdeOrigem.Name = "txtQtdeOrigem"
        Me.txtQtdeOrigem.Size = New System.Drawing.Size(72, 20)
        Me.txtQtdeOrigem.TabIndex = 2
        Me.txtQtdeOrigem.Text = "1564"
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrecoCompra.Enabled = False
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtPrecoCompra.Location = New System.Drawing.Point(320, 88)
        Me.txtPrecoCompra.MaxLength = 10
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoCompra.TabIndex = 469
        Me.txtPrecoCompra.TabStop = False
        Me.txtPrecoCompra.Tag = "OBRIGATORIO"
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeVenda.Enabled = False
        Me.txtUnidadeVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidadeVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtUnidadeVenda.Location = New System.Drawing.Point(416, 88)
        Me.txtUnidadeVenda.MaxLength = 4
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeVenda.TabIndex = 470
        Me.txtUnidadeVenda.TabStop = False
        Me.txtUnidadeVenda.Tag = "OBRIGATORIO"
        Me.txtUnidadeVenda.Text = "UN"
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFator.Enabled = False
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtFator.Location = New System.Drawing.Point(504, 88)
        Me.txtFator.MaxLength = 8
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(64, 20)
        Me.txtFator.TabIndex = 471
        Me.txtFator.TabStop = False
        Me.txtFator.Tag = "OBRIGATORIO"
        Me.txtFator.Text = "12"
        '
        'txtUnidadeCompra
        '
        Me.txtUnidadeCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnidadeCompra.Enabled = False
        Me.txtUnidadeCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnidadeCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtUnidadeCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnidadeCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtUnidadeCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtUnidadeCompra.Location = New System.Drawing.Point(584, 88)
        Me.txtUnidadeCompra.MaxLength = 8
        Me.txtUnidadeCompra.Name = "txtUnidadeCompra"
        Me.txtUnidadeCompra.Size = New System.Drawing.Size(72, 20)
        Me.txtUnidadeCompra.TabIndex = 472
        Me.txtUnidadeCompra.TabStop = False
        Me.txtUnidadeCompra.Tag = "OBRIGATORIO"
        Me.txtUnidadeCompra.Text = "CX"
        '
        'txtQtdeTransferencia
        '
        Me.txtQtdeTransferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdeTransferencia.BackColor = System.Drawing.Color.White
        Me.txtQtdeTransferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtdeTransferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtdeTransferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtQtdeTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdeTransferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdeTransferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.SimplesPreco
        Me.txtQtdeTransferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtQtdeTransferencia.Location = New System.Drawing.Point(504, 40)
        Me.txtQtdeTransferencia.MaxLength = 10
        Me.txtQtdeTransferencia.Name = "txtQtdeTransferencia"
        Me.txtQtdeTransferencia.Size = New System.Drawing.Size(64, 20)
        Me.txtQtdeTransferencia.TabIndex = 473
        Me.txtQtdeTransferencia.Text = "1564"
        '
        'btAdicionar
        '
        Me.btAdicionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(584, 38)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(72, 23)
        Me.btAdicionar.TabIndex = 5
        Me.btAdicionar.TabStop = False
        Me.btAdicionar.Text = "Adicionar"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CbMotivo)
        Me.GroupBox3.Controls.Add(Me.txtDataTransferencia)
        Me.GroupBox3.Controls.Add(Me.txtCodigoTransferencia)
        Me.GroupBox3.Controls.Add(Me.txtResponsavel)
        Me.GroupBox3.Controls.Add(Me.chkEncerrada)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 131)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Data"
        '
        'CbMotivo
        '
        Me.CbMotivo.BackColor = System.Drawing.Color.White
        Me.CbMotivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbMotivo.ForeColor = System.Drawing.Color.Navy
        Me.CbMotivo.Location = New System.Drawing.Point(16, 88)
        Me.CbMotivo.Name = "CbMotivo"
        Me.CbMotivo.Size = New System.Drawing.Size(224, 21)
        Me.CbMotivo.TabIndex = 457
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 456
        Me.Label5.Text = "Motivo"
        '
        'chkDataOntem
        '
        Me.chkDataOntem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkDataOntem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkDataOntem.ForeColor = System.Drawing.Color.Navy
        Me.chkDataOntem.Location = New System.Drawing.Point(12, 648)
        Me.chkDataOntem.Name = "chkDataOntem"
        Me.chkDataOntem.Size = New System.Drawing.Size(364, 20)
        Me.chkDataOntem.TabIndex = 468
        Me.chkDataOntem.Text = "Lançar Saída com dia anterior a hoje (Saída de ontem)"
        '
        'cbEstoqueDestino
        '
        Me.cbEstoqueDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstoqueDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstoqueDestino.ForeColor = System.Drawing.Color.Navy
        Me.cbEstoqueDestino.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbEstoqueDestino.Location = New System.Drawing.Point(856, 6)
        Me.cbEstoqueDestino.Name = "cbEstoqueDestino"
        Me.cbEstoqueDestino.Size = New System.Drawing.Size(88, 20)
        Me.cbEstoqueDestino.TabIndex = 1
        Me.cbEstoqueDestino.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(768, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 12)
        Me.Label8.TabIndex = 467
        Me.Label8.Text = "Estoque Destino"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'cbEstoque
        '
        Me.cbEstoque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstoque.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstoque.ForeColor = System.Drawing.Color.Navy
        Me.cbEstoque.Items.AddRange(New Object() {"Acerto de Estoque Entrada", "Acerto de Estoque Saida", "Bonificacao", "Brindes do Distribuidor", "Compra", "Devolucao de Compra", "Devolucao de Venda", "Entrada de Estoque Inicial", "Inventario Entrada", "Inventario Saida", "Inventario Fixo Saida", "Inventario Fixo Entrada", "Sinistro ou Perda"})
        Me.cbEstoque.Location = New System.Drawing.Point(664, 6)
        Me.cbEstoque.Name = "cbEstoque"
        Me.cbEstoque.Size = New System.Drawing.Size(88, 20)
        Me.cbEstoque.TabIndex = 0
        Me.cbEstoque.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(576, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 12)
        Me.Label4.TabIndex = 465
        Me.Label4.Text = "Estoque Origem"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asMDI
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNormal
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asBigSpot
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asNormal
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asNone
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asBright
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.Location = New System.Drawing.Point(208, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asNormal
        Me.PwBtCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroLojas, Me.PbMenuCadastroEstoque, Me.PbMenuCadastroProdutos, Me.PbMenuCadastroComposicoes, Me.PbMenuCadastroGrupoSubgrupo})
        Me.PwBtCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtCadastros.MenuSidebar = True
        Me.PwBtCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtCadastros.MouseInGradient = True
        Me.PwBtCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtCadastros.Name = "PwBtCadastros"
        Me.PwBtCadastros.ShowDefaultBorder = False
        Me.PwBtCadastros.Size = New System.Drawing.Size(112, 32)
        Me.PwBtCadastros.TabIndex = 448
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PbMenuCadastroLojas
        '
        Me.PbMenuCadastroLojas.Index = 0
        Me.PbMenuCadastroLojas.Text = "Lojas"
        '
        'PbMenuCadastroEstoque
        '
        Me.PbMenuCadastroEstoque.Index = 1
        Me.PbMenuCadastroEstoque.Text = "Estoque Auxiliar"
        '
        'PbMenuCadastroProdutos
        '
        Me.PbMenuCadastroProdutos.Index = 2
        Me.PbMenuCadastroProdutos.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuCadastroProdutos.Text = "Produtos"
        '
        'PbMenuCadastroComposicoes
        '
        Me.PbMenuCadastroComposicoes.Index = 3
        Me.PbMenuCadastroComposicoes.Text = "Composições de Produtos"
        '
        'PbMenuCadastroGrupoSubgrupo
        '
        Me.PbMenuCadastroGrupoSubgrupo.Index = 4
        Me.PbMenuCadastroGrupoSubgrupo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.PbMenuCadastroGrupoSubgrupo.Text = "Grupos e Subgrupos"
        '
        'FRM_Saida_Almoxarifado
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuExportar)
        Me.Controls.Add(Me.PbMenuImpressos)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbEstoque)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbEstoqueDestino)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Saida_Almoxarifado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saída de Almoxarifado"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEncerrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
