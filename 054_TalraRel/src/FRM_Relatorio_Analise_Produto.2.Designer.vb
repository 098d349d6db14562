Partial Class FRM_Relatorio_Analise_Produto
	Inherits DevExpress.XtraEditors.XtraForm

	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Analise_Produto))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupoGrid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupoGrid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFornecedorGrid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataInicial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstoqueInicial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCompras = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEntradaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEntradaEstoque = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSaidaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSaidaEstoque = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAlmoxarifado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstoqueFinal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColConsumo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorConsumo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColConsumoSistema = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDesvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorDesvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelFro = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkFornecedorSelect = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFornecedorTodo = New DevExpress.XtraEditors.CheckEdit()
        Me.GrdCtrlFornecedor = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFornecedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColFornecedoresMarcados = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFornecedorNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelSubgrupo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkSubgrupoSelect = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubgrupoTodo = New DevExpress.XtraEditors.CheckEdit()
        Me.GrdCtrlSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSubgrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColSubgruposMarcados = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupoNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelGrupo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkGrupoTodo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGrupoSelect = New DevExpress.XtraEditors.CheckEdit()
        Me.GrdCtrlGrupo = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupoMarcado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelProdutos = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gbxProdutos = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblCodigoFim = New System.Windows.Forms.Label()
        Me.txtCodigoFim = New Controles.TextoNumerico()
        Me.lblCodigoinicio = New System.Windows.Forms.Label()
        Me.txtCodigoInicio = New Controles.TextoNumerico()
        Me.chkIntervaloCodigos = New DevExpress.XtraEditors.CheckEdit()
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkTotalizadorParcial = New System.Windows.Forms.GroupBox()
        Me.chkTotalizadoParcial = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSaidaDetalhada = New DevExpress.XtraEditors.CheckEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkEntradaDetalhada = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPeriodo = New DevExpress.XtraEditors.CheckEdit()
        Me.ColFornecedorMarcado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupoMarcado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaTxt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelFro.SuspendLayout()
        CType(Me.chkFornecedorSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFornecedorTodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelSubgrupo.SuspendLayout()
        CType(Me.chkSubgrupoSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubgrupoTodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlSubgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSubgrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelGrupo.SuspendLayout()
        CType(Me.chkGrupoTodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrupoSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelProdutos.SuspendLayout()
        Me.gbxProdutos.SuspendLayout()
        CType(Me.chkIntervaloCodigos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.chkTotalizadorParcial.SuspendLayout()
        CType(Me.chkTotalizadoParcial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaidaDetalhada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntradaDetalhada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceHeader.Options.UseFont = True
        Me.ColProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.FixedWidth = True
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.Width = 146
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 643)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(88, 128)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 10)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(702, 623)
        Me.GridControl2.TabIndex = 446
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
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
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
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
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupoGrid, Me.ColSubgrupoGrid, Me.ColFornecedorGrid, Me.ColProduto, Me.ColUnidade, Me.ColDataInicial, Me.ColEstoqueInicial, Me.ColCompras, Me.ColEntradaLoja, Me.ColEntradaEstoque, Me.ColSaidaLoja, Me.ColSaidaEstoque, Me.ColAlmoxarifado, Me.ColEstoqueFinal, Me.ColConsumo, Me.ColValorConsumo, Me.ColConsumoSistema, Me.ColDesvio, Me.ColValorDesvio, Me.ColDataFim})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Column = Me.ColProduto
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = ""
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 4
        Me.GridView2.GroupPanelText = "Arraste as Colunas para Agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Compras", Me.ColCompras, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Consumo", Me.ColConsumo, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Valor Consumo", Me.ColValorConsumo, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Consumo Sistema", Me.ColConsumoSistema, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Desvio", Me.ColDesvio, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Valor Desvio", Me.ColValorDesvio, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Entrada Loja", Me.ColEntradaLoja, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Saida Loja", Me.ColSaidaLoja, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Saida Estoque", Me.ColSaidaEstoque, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Almoxarifado", Me.ColAlmoxarifado, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "Entrada Estoque", Me.ColEntradaEstoque, "{0:n3}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "Style3D"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupoGrid, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupoGrid, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFornecedorGrid, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColProduto, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDataInicial, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupoGrid
        '
        Me.ColGrupoGrid.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupoGrid.AppearanceCell.Options.UseFont = True
        Me.ColGrupoGrid.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupoGrid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupoGrid.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupoGrid.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupoGrid.AppearanceHeader.Options.UseFont = True
        Me.ColGrupoGrid.AppearanceHeader.Options.UseForeColor = True
        Me.ColGrupoGrid.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupoGrid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupoGrid.Caption = "Grupo"
        Me.ColGrupoGrid.FieldName = "Grupo"
        Me.ColGrupoGrid.Name = "ColGrupoGrid"
        Me.ColGrupoGrid.OptionsColumn.AllowEdit = False
        Me.ColGrupoGrid.OptionsColumn.AllowFocus = False
        Me.ColGrupoGrid.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupoGrid.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupoGrid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupoGrid.OptionsColumn.FixedWidth = True
        Me.ColGrupoGrid.OptionsColumn.ReadOnly = True
        Me.ColGrupoGrid.Width = 172
        '
        'ColSubgrupoGrid
        '
        Me.ColSubgrupoGrid.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupoGrid.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupoGrid.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupoGrid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupoGrid.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupoGrid.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupoGrid.AppearanceHeader.Options.UseFont = True
        Me.ColSubgrupoGrid.AppearanceHeader.Options.UseForeColor = True
        Me.ColSubgrupoGrid.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupoGrid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupoGrid.Caption = "Subgrupo"
        Me.ColSubgrupoGrid.FieldName = "SubGrupo"
        Me.ColSubgrupoGrid.Name = "ColSubgrupoGrid"
        Me.ColSubgrupoGrid.OptionsColumn.AllowEdit = False
        Me.ColSubgrupoGrid.OptionsColumn.AllowFocus = False
        Me.ColSubgrupoGrid.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoGrid.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoGrid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoGrid.OptionsColumn.FixedWidth = True
        Me.ColSubgrupoGrid.OptionsColumn.ReadOnly = True
        Me.ColSubgrupoGrid.Width = 172
        '
        'ColFornecedorGrid
        '
        Me.ColFornecedorGrid.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedorGrid.AppearanceCell.Options.UseFont = True
        Me.ColFornecedorGrid.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedorGrid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedorGrid.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedorGrid.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFornecedorGrid.AppearanceHeader.Options.UseFont = True
        Me.ColFornecedorGrid.AppearanceHeader.Options.UseForeColor = True
        Me.ColFornecedorGrid.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedorGrid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedorGrid.Caption = "Fornecedor"
        Me.ColFornecedorGrid.FieldName = "Fornecedor"
        Me.ColFornecedorGrid.Name = "ColFornecedorGrid"
        Me.ColFornecedorGrid.OptionsColumn.AllowEdit = False
        Me.ColFornecedorGrid.OptionsColumn.AllowFocus = False
        Me.ColFornecedorGrid.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorGrid.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorGrid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorGrid.OptionsColumn.FixedWidth = True
        Me.ColFornecedorGrid.OptionsColumn.ReadOnly = True
        Me.ColFornecedorGrid.Width = 172
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceCell.Options.UseForeColor = True
        Me.ColUnidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColUnidade.AppearanceHeader.Options.UseFont = True
        Me.ColUnidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColUnidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.OptionsFilter.AllowFilter = False
        Me.ColUnidade.ToolTip = "Unidade de venda do produto."
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 0
        Me.ColUnidade.Width = 96
        '
        'ColDataInicial
        '
        Me.ColDataInicial.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataInicial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataInicial.AppearanceCell.Options.UseFont = True
        Me.ColDataInicial.AppearanceCell.Options.UseForeColor = True
        Me.ColDataInicial.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataInicial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataInicial.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataInicial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataInicial.AppearanceHeader.Options.UseFont = True
        Me.ColDataInicial.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataInicial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataInicial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDataInicial.Caption = "Data Inicial"
        Me.ColDataInicial.DisplayFormat.FormatString = "d"
        Me.ColDataInicial.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataInicial.FieldName = "Data Inicial"
        Me.ColDataInicial.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date
        Me.ColDataInicial.Name = "ColDataInicial"
        Me.ColDataInicial.OptionsColumn.AllowEdit = False
        Me.ColDataInicial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataInicial.OptionsColumn.ReadOnly = True
        Me.ColDataInicial.OptionsFilter.AllowFilter = False
        Me.ColDataInicial.ToolTip = "Data em que foi realizado o inventario."
        Me.ColDataInicial.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.ColDataInicial.Visible = True
        Me.ColDataInicial.VisibleIndex = 1
        Me.ColDataInicial.Width = 71
        '
        'ColEstoqueInicial
        '
        Me.ColEstoqueInicial.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueInicial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueInicial.AppearanceCell.Options.UseFont = True
        Me.ColEstoqueInicial.AppearanceCell.Options.UseForeColor = True
        Me.ColEstoqueInicial.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstoqueInicial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEstoqueInicial.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueInicial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueInicial.AppearanceHeader.Options.UseFont = True
        Me.ColEstoqueInicial.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstoqueInicial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstoqueInicial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstoqueInicial.Caption = "Estoque Inicial"
        Me.ColEstoqueInicial.DisplayFormat.FormatString = "{0:n3}"
        Me.ColEstoqueInicial.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColEstoqueInicial.FieldName = "Estoque Inicial"
        Me.ColEstoqueInicial.Name = "ColEstoqueInicial"
        Me.ColEstoqueInicial.OptionsColumn.AllowEdit = False
        Me.ColEstoqueInicial.OptionsColumn.AllowFocus = False
        Me.ColEstoqueInicial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstoqueInicial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstoqueInicial.OptionsColumn.ReadOnly = True
        Me.ColEstoqueInicial.OptionsFilter.AllowFilter = False
        Me.ColEstoqueInicial.Visible = True
        Me.ColEstoqueInicial.VisibleIndex = 2
        Me.ColEstoqueInicial.Width = 88
        '
        'ColCompras
        '
        Me.ColCompras.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCompras.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCompras.AppearanceCell.Options.UseFont = True
        Me.ColCompras.AppearanceCell.Options.UseForeColor = True
        Me.ColCompras.AppearanceCell.Options.UseTextOptions = True
        Me.ColCompras.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCompras.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCompras.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCompras.AppearanceHeader.Options.UseFont = True
        Me.ColCompras.AppearanceHeader.Options.UseForeColor = True
        Me.ColCompras.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCompras.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCompras.Caption = "Compras"
        Me.ColCompras.DisplayFormat.FormatString = "{0:n3}"
        Me.ColCompras.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColCompras.FieldName = "Compras"
        Me.ColCompras.Name = "ColCompras"
        Me.ColCompras.OptionsColumn.AllowEdit = False
        Me.ColCompras.OptionsColumn.AllowFocus = False
        Me.ColCompras.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCompras.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCompras.OptionsColumn.ReadOnly = True
        Me.ColCompras.OptionsFilter.AllowFilter = False
        Me.ColCompras.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Compras", "{0:n3}")})
        Me.ColCompras.ToolTip = "Qtde comprada do produto."
        Me.ColCompras.Visible = True
        Me.ColCompras.VisibleIndex = 3
        Me.ColCompras.Width = 63
        '
        'ColEntradaLoja
        '
        Me.ColEntradaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEntradaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEntradaLoja.AppearanceCell.Options.UseFont = True
        Me.ColEntradaLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColEntradaLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColEntradaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEntradaLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEntradaLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEntradaLoja.AppearanceHeader.Options.UseFont = True
        Me.ColEntradaLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColEntradaLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEntradaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEntradaLoja.Caption = "Entrada Loja"
        Me.ColEntradaLoja.FieldName = "Entrada Loja"
        Me.ColEntradaLoja.Name = "ColEntradaLoja"
        Me.ColEntradaLoja.OptionsColumn.AllowEdit = False
        Me.ColEntradaLoja.OptionsColumn.AllowFocus = False
        Me.ColEntradaLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEntradaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEntradaLoja.OptionsColumn.ReadOnly = True
        Me.ColEntradaLoja.OptionsFilter.AllowFilter = False
        Me.ColEntradaLoja.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Entrada Loja", "{0:n3}")})
        Me.ColEntradaLoja.ToolTip = "Qtde recebida atraves de transferencia de outra loja."
        Me.ColEntradaLoja.Visible = True
        Me.ColEntradaLoja.VisibleIndex = 4
        Me.ColEntradaLoja.Width = 87
        '
        'ColEntradaEstoque
        '
        Me.ColEntradaEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEntradaEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEntradaEstoque.AppearanceCell.Options.UseFont = True
        Me.ColEntradaEstoque.AppearanceCell.Options.UseForeColor = True
        Me.ColEntradaEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColEntradaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEntradaEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEntradaEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEntradaEstoque.AppearanceHeader.Options.UseFont = True
        Me.ColEntradaEstoque.AppearanceHeader.Options.UseForeColor = True
        Me.ColEntradaEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEntradaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEntradaEstoque.Caption = "Entrada Estoque"
        Me.ColEntradaEstoque.FieldName = "Entrada Estoque"
        Me.ColEntradaEstoque.Name = "ColEntradaEstoque"
        Me.ColEntradaEstoque.OptionsColumn.AllowEdit = False
        Me.ColEntradaEstoque.OptionsColumn.AllowFocus = False
        Me.ColEntradaEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEntradaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEntradaEstoque.OptionsColumn.ReadOnly = True
        Me.ColEntradaEstoque.OptionsFilter.AllowFilter = False
        Me.ColEntradaEstoque.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Entrada Estoque", "{0:n3}")})
        Me.ColEntradaEstoque.ToolTip = "Qtde recebida atraves de transferencia de outro estoque."
        Me.ColEntradaEstoque.Visible = True
        Me.ColEntradaEstoque.VisibleIndex = 5
        Me.ColEntradaEstoque.Width = 107
        '
        'ColSaidaLoja
        '
        Me.ColSaidaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSaidaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSaidaLoja.AppearanceCell.Options.UseFont = True
        Me.ColSaidaLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColSaidaLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColSaidaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColSaidaLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSaidaLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSaidaLoja.AppearanceHeader.Options.UseFont = True
        Me.ColSaidaLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColSaidaLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSaidaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSaidaLoja.Caption = "Saida Loja"
        Me.ColSaidaLoja.FieldName = "Saida Loja"
        Me.ColSaidaLoja.Name = "ColSaidaLoja"
        Me.ColSaidaLoja.OptionsColumn.AllowEdit = False
        Me.ColSaidaLoja.OptionsColumn.AllowFocus = False
        Me.ColSaidaLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaLoja.OptionsColumn.ReadOnly = True
        Me.ColSaidaLoja.OptionsFilter.AllowFilter = False
        Me.ColSaidaLoja.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Saida Loja", "{0:n3}")})
        Me.ColSaidaLoja.ToolTip = "Qtde saida atraves de transferencia para uma outra loja."
        Me.ColSaidaLoja.Visible = True
        Me.ColSaidaLoja.VisibleIndex = 6
        Me.ColSaidaLoja.Width = 69
        '
        'ColSaidaEstoque
        '
        Me.ColSaidaEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSaidaEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSaidaEstoque.AppearanceCell.Options.UseFont = True
        Me.ColSaidaEstoque.AppearanceCell.Options.UseForeColor = True
        Me.ColSaidaEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColSaidaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColSaidaEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSaidaEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSaidaEstoque.AppearanceHeader.Options.UseFont = True
        Me.ColSaidaEstoque.AppearanceHeader.Options.UseForeColor = True
        Me.ColSaidaEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSaidaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSaidaEstoque.Caption = "Saida Estoque"
        Me.ColSaidaEstoque.FieldName = "Saida Estoque"
        Me.ColSaidaEstoque.Name = "ColSaidaEstoque"
        Me.ColSaidaEstoque.OptionsColumn.AllowEdit = False
        Me.ColSaidaEstoque.OptionsColumn.AllowFocus = False
        Me.ColSaidaEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaEstoque.OptionsColumn.ReadOnly = True
        Me.ColSaidaEstoque.OptionsFilter.AllowFilter = False
        Me.ColSaidaEstoque.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Saida Estoque", "{0:n3}")})
        Me.ColSaidaEstoque.ToolTip = "Qtde saida atraves de transferencia para um outro estoque."
        Me.ColSaidaEstoque.Visible = True
        Me.ColSaidaEstoque.VisibleIndex = 7
        Me.ColSaidaEstoque.Width = 89
        '
        'ColAlmoxarifado
        '
        Me.ColAlmoxarifado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAlmoxarifado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAlmoxarifado.AppearanceCell.Options.UseFont = True
        Me.ColAlmoxarifado.AppearanceCell.Options.UseForeColor = True
        Me.ColAlmoxarifado.AppearanceCell.Options.UseTextOptions = True
        Me.ColAlmoxarifado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColAlmoxarifado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAlmoxarifado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAlmoxarifado.AppearanceHeader.Options.UseFont = True
        Me.ColAlmoxarifado.AppearanceHeader.Options.UseForeColor = True
        Me.ColAlmoxarifado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAlmoxarifado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColAlmoxarifado.Caption = "Almoxarifado"
        Me.ColAlmoxarifado.FieldName = "Almoxarifado"
        Me.ColAlmoxarifado.Name = "ColAlmoxarifado"
        Me.ColAlmoxarifado.OptionsColumn.AllowEdit = False
        Me.ColAlmoxarifado.OptionsColumn.AllowFocus = False
        Me.ColAlmoxarifado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAlmoxarifado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAlmoxarifado.OptionsColumn.ReadOnly = True
        Me.ColAlmoxarifado.OptionsFilter.AllowFilter = False
        Me.ColAlmoxarifado.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Almoxarifado", "{0:n3}")})
        Me.ColAlmoxarifado.ToolTip = "Qtde saida atraves de almoxarifado."
        Me.ColAlmoxarifado.Visible = True
        Me.ColAlmoxarifado.VisibleIndex = 8
        Me.ColAlmoxarifado.Width = 84
        '
        'ColEstoqueFinal
        '
        Me.ColEstoqueFinal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueFinal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueFinal.AppearanceCell.Options.UseFont = True
        Me.ColEstoqueFinal.AppearanceCell.Options.UseForeColor = True
        Me.ColEstoqueFinal.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstoqueFinal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEstoqueFinal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueFinal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueFinal.AppearanceHeader.Options.UseFont = True
        Me.ColEstoqueFinal.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstoqueFinal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstoqueFinal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEstoqueFinal.Caption = "Contagem Manual"
        Me.ColEstoqueFinal.DisplayFormat.FormatString = "{0:n3}"
        Me.ColEstoqueFinal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColEstoqueFinal.FieldName = "Estoque Final"
        Me.ColEstoqueFinal.Name = "ColEstoqueFinal"
        Me.ColEstoqueFinal.OptionsColumn.AllowEdit = False
        Me.ColEstoqueFinal.OptionsColumn.AllowFocus = False
        Me.ColEstoqueFinal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstoqueFinal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstoqueFinal.OptionsColumn.ReadOnly = True
        Me.ColEstoqueFinal.OptionsFilter.AllowFilter = False
        Me.ColEstoqueFinal.Visible = True
        Me.ColEstoqueFinal.VisibleIndex = 9
        Me.ColEstoqueFinal.Width = 105
        '
        'ColConsumo
        '
        Me.ColConsumo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColConsumo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColConsumo.AppearanceCell.Options.UseFont = True
        Me.ColConsumo.AppearanceCell.Options.UseForeColor = True
        Me.ColConsumo.AppearanceCell.Options.UseTextOptions = True
        Me.ColConsumo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColConsumo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColConsumo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColConsumo.AppearanceHeader.Options.UseFont = True
        Me.ColConsumo.AppearanceHeader.Options.UseForeColor = True
        Me.ColConsumo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColConsumo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColConsumo.Caption = "Consumo Real"
        Me.ColConsumo.DisplayFormat.FormatString = "{0:n3}"
        Me.ColConsumo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColConsumo.FieldName = "Consumo"
        Me.ColConsumo.Name = "ColConsumo"
        Me.ColConsumo.OptionsColumn.AllowEdit = False
        Me.ColConsumo.OptionsColumn.AllowFocus = False
        Me.ColConsumo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColConsumo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColConsumo.OptionsColumn.ReadOnly = True
        Me.ColConsumo.OptionsFilter.AllowFilter = False
        Me.ColConsumo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Consumo", "{0:n3}")})
        Me.ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entrada Loja + Entrada Estoque " & _
            "- Saida Loja - Saida Estoque - Almoxarifado - Contagem Manual)."
        Me.ColConsumo.Visible = True
        Me.ColConsumo.VisibleIndex = 10
        Me.ColConsumo.Width = 89
        '
        'ColValorConsumo
        '
        Me.ColValorConsumo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorConsumo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValorConsumo.AppearanceCell.Options.UseFont = True
        Me.ColValorConsumo.AppearanceCell.Options.UseForeColor = True
        Me.ColValorConsumo.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorConsumo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorConsumo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorConsumo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValorConsumo.AppearanceHeader.Options.UseFont = True
        Me.ColValorConsumo.AppearanceHeader.Options.UseForeColor = True
        Me.ColValorConsumo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorConsumo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValorConsumo.Caption = "R$ Consumo"
        Me.ColValorConsumo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValorConsumo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorConsumo.FieldName = "Valor Consumo"
        Me.ColValorConsumo.Name = "ColValorConsumo"
        Me.ColValorConsumo.OptionsColumn.AllowEdit = False
        Me.ColValorConsumo.OptionsColumn.AllowFocus = False
        Me.ColValorConsumo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorConsumo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorConsumo.OptionsColumn.ReadOnly = True
        Me.ColValorConsumo.OptionsFilter.AllowFilter = False
        Me.ColValorConsumo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Consumo", "{0:n2}")})
        Me.ColValorConsumo.ToolTip = "Consumo Real x Custo da Mercadoria"
        Me.ColValorConsumo.Visible = True
        Me.ColValorConsumo.VisibleIndex = 11
        Me.ColValorConsumo.Width = 81
        '
        'ColConsumoSistema
        '
        Me.ColConsumoSistema.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColConsumoSistema.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColConsumoSistema.AppearanceCell.Options.UseFont = True
        Me.ColConsumoSistema.AppearanceCell.Options.UseForeColor = True
        Me.ColConsumoSistema.AppearanceCell.Options.UseTextOptions = True
        Me.ColConsumoSistema.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColConsumoSistema.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColConsumoSistema.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColConsumoSistema.AppearanceHeader.Options.UseFont = True
        Me.ColConsumoSistema.AppearanceHeader.Options.UseForeColor = True
        Me.ColConsumoSistema.AppearanceHeader.Options.UseTextOptions = True
        Me.ColConsumoSistema.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColConsumoSistema.Caption = "Consumo Teorico"
        Me.ColConsumoSistema.DisplayFormat.FormatString = "{0:n3}"
        Me.ColConsumoSistema.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColConsumoSistema.FieldName = "Consumo Sistema"
        Me.ColConsumoSistema.Name = "ColConsumoSistema"
        Me.ColConsumoSistema.OptionsColumn.AllowEdit = False
        Me.ColConsumoSistema.OptionsColumn.AllowFocus = False
        Me.ColConsumoSistema.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColConsumoSistema.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColConsumoSistema.OptionsColumn.ReadOnly = True
        Me.ColConsumoSistema.OptionsFilter.AllowFilter = False
        Me.ColConsumoSistema.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Consumo Sistema", "{0:n3}")})
        Me.ColConsumoSistema.ToolTip = "Consumo teorico acusado pelo sistema (Qtde Vendida)."
        Me.ColConsumoSistema.Visible = True
        Me.ColConsumoSistema.VisibleIndex = 12
        Me.ColConsumoSistema.Width = 104
        '
        'ColDesvio
        '
        Me.ColDesvio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDesvio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDesvio.AppearanceCell.Options.UseFont = True
        Me.ColDesvio.AppearanceCell.Options.UseForeColor = True
        Me.ColDesvio.AppearanceCell.Options.UseTextOptions = True
        Me.ColDesvio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDesvio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDesvio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDesvio.AppearanceHeader.Options.UseFont = True
        Me.ColDesvio.AppearanceHeader.Options.UseForeColor = True
        Me.ColDesvio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDesvio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDesvio.Caption = "Qt. Desvio"
        Me.ColDesvio.DisplayFormat.FormatString = "{0:n3}"
        Me.ColDesvio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDesvio.FieldName = "Desvio"
        Me.ColDesvio.Name = "ColDesvio"
        Me.ColDesvio.OptionsColumn.AllowEdit = False
        Me.ColDesvio.OptionsColumn.AllowFocus = False
        Me.ColDesvio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDesvio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDesvio.OptionsColumn.ReadOnly = True
        Me.ColDesvio.OptionsFilter.AllowFilter = False
        Me.ColDesvio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Desvio", "{0:n3}")})
        Me.ColDesvio.ToolTip = "Desvio (Consumo Real - Consumo Teorico)"
        Me.ColDesvio.Visible = True
        Me.ColDesvio.VisibleIndex = 13
        Me.ColDesvio.Width = 70
        '
        'ColValorDesvio
        '
        Me.ColValorDesvio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorDesvio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValorDesvio.AppearanceCell.Options.UseFont = True
        Me.ColValorDesvio.AppearanceCell.Options.UseForeColor = True
        Me.ColValorDesvio.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorDesvio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorDesvio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorDesvio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValorDesvio.AppearanceHeader.Options.UseFont = True
        Me.ColValorDesvio.AppearanceHeader.Options.UseForeColor = True
        Me.ColValorDesvio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorDesvio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValorDesvio.Caption = "R$ Desvio"
        Me.ColValorDesvio.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValorDesvio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorDesvio.FieldName = "Valor Desvio"
        Me.ColValorDesvio.Name = "ColValorDesvio"
        Me.ColValorDesvio.OptionsColumn.AllowEdit = False
        Me.ColValorDesvio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorDesvio.OptionsColumn.ReadOnly = True
        Me.ColValorDesvio.OptionsFilter.AllowFilter = False
        Me.ColValorDesvio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor Desvio", "{0:n2}")})
        Me.ColValorDesvio.ToolTip = "Desvio x Custo da Mercadoria"
        Me.ColValorDesvio.Visible = True
        Me.ColValorDesvio.VisibleIndex = 14
        Me.ColValorDesvio.Width = 69
        '
        'ColDataFim
        '
        Me.ColDataFim.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataFim.AppearanceCell.Options.UseForeColor = True
        Me.ColDataFim.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataFim.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataFim.Caption = "Data Fim"
        Me.ColDataFim.DisplayFormat.FormatString = "d"
        Me.ColDataFim.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataFim.FieldName = "Data Final"
        Me.ColDataFim.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date
        Me.ColDataFim.Name = "ColDataFim"
        Me.ColDataFim.OptionsColumn.AllowEdit = False
        Me.ColDataFim.OptionsColumn.AllowFocus = False
        Me.ColDataFim.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataFim.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColDataFim.ToolTip = "Data em que foi realizado o inventario."
        Me.ColDataFim.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.ColDataFim.Visible = True
        Me.ColDataFim.VisibleIndex = 15
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFro)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelSubgrupo)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelGrupo)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelProdutos)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(738, 40)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 1
        '
        'OutlookPanelFro
        '
        Me.OutlookPanelFro.Collapsed = False
        Me.OutlookPanelFro.Controls.Add(Me.chkFornecedorSelect)
        Me.OutlookPanelFro.Controls.Add(Me.chkFornecedorTodo)
        Me.OutlookPanelFro.Controls.Add(Me.GrdCtrlFornecedor)
        Me.OutlookPanelFro.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFro.Location = New System.Drawing.Point(0, 338)
        Me.OutlookPanelFro.Name = "OutlookPanelFro"
        Me.OutlookPanelFro.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelFro.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelFro.TabIndex = 5
        Me.OutlookPanelFro.Text = "Fornecedor"
        '
        'chkFornecedorSelect
        '
        Me.chkFornecedorSelect.Location = New System.Drawing.Point(64, 26)
        Me.chkFornecedorSelect.Name = "chkFornecedorSelect"
        Me.chkFornecedorSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFornecedorSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedorSelect.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedorSelect.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedorSelect.Properties.Caption = "por Fornecedor"
        Me.chkFornecedorSelect.Size = New System.Drawing.Size(104, 19)
        Me.chkFornecedorSelect.TabIndex = 275
        '
        'chkFornecedorTodo
        '
        Me.chkFornecedorTodo.Location = New System.Drawing.Point(6, 26)
        Me.chkFornecedorTodo.Name = "chkFornecedorTodo"
        Me.chkFornecedorTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFornecedorTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedorTodo.Properties.Appearance.Options.UseFont = True
        Me.chkFornecedorTodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkFornecedorTodo.Properties.Caption = "[x]"
        Me.chkFornecedorTodo.Properties.ReadOnly = True
        Me.chkFornecedorTodo.Size = New System.Drawing.Size(48, 19)
        Me.chkFornecedorTodo.TabIndex = 276
        '
        'GrdCtrlFornecedor
        '
        Me.GrdCtrlFornecedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlFornecedor.Location = New System.Drawing.Point(8, 48)
        Me.GrdCtrlFornecedor.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GrdCtrlFornecedor.MainView = Me.GridViewFornecedor
        Me.GrdCtrlFornecedor.Name = "GrdCtrlFornecedor"
        Me.GrdCtrlFornecedor.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox4})
        Me.GrdCtrlFornecedor.Size = New System.Drawing.Size(254, 256)
        Me.GrdCtrlFornecedor.TabIndex = 269
        Me.GrdCtrlFornecedor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFornecedor, Me.GridView7})
        '
        'GridViewFornecedor
        '
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewFornecedor.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewFornecedor.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewFornecedor.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.Row.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.Row.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.Row.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewFornecedor.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewFornecedor.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewFornecedor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewFornecedor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColFornecedoresMarcados, Me.ColFornecedorNome})
        Me.GridViewFornecedor.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewFornecedor.GridControl = Me.GrdCtrlFornecedor
        Me.GridViewFornecedor.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewFornecedor.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewFornecedor.GroupRowHeight = 0
        Me.GridViewFornecedor.Name = "GridViewFornecedor"
        Me.GridViewFornecedor.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewFornecedor.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewFornecedor.OptionsNavigation.UseTabKey = False
        Me.GridViewFornecedor.OptionsPrint.PrintDetails = True
        Me.GridViewFornecedor.OptionsPrint.PrintFilterInfo = True
        Me.GridViewFornecedor.OptionsPrint.PrintPreview = True
        Me.GridViewFornecedor.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewFornecedor.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewFornecedor.OptionsView.ShowAutoFilterRow = True
        Me.GridViewFornecedor.OptionsView.ShowFooter = True
        Me.GridViewFornecedor.OptionsView.ShowGroupPanel = False
        Me.GridViewFornecedor.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewFornecedor.OptionsView.ShowIndicator = False
        Me.GridViewFornecedor.PaintStyleName = "Style3D"
        Me.GridViewFornecedor.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFornecedorNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColFornecedoresMarcados
        '
        Me.ColFornecedoresMarcados.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedoresMarcados.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColFornecedoresMarcados.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedoresMarcados.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColFornecedoresMarcados.Caption = "[x]"
        Me.ColFornecedoresMarcados.FieldName = "Marcado"
        Me.ColFornecedoresMarcados.Name = "ColFornecedoresMarcados"
        Me.ColFornecedoresMarcados.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedoresMarcados.OptionsColumn.AllowMove = False
        Me.ColFornecedoresMarcados.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedoresMarcados.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColFornecedoresMarcados.Visible = True
        Me.ColFornecedoresMarcados.VisibleIndex = 0
        Me.ColFornecedoresMarcados.Width = 60
        '
        'ColFornecedorNome
        '
        Me.ColFornecedorNome.Caption = "Fornecedor"
        Me.ColFornecedorNome.FieldName = "Fornecedor"
        Me.ColFornecedorNome.Name = "ColFornecedorNome"
        Me.ColFornecedorNome.OptionsColumn.AllowEdit = False
        Me.ColFornecedorNome.OptionsColumn.AllowFocus = False
        Me.ColFornecedorNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedorNome.OptionsColumn.AllowMove = False
        Me.ColFornecedorNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorNome.OptionsColumn.ReadOnly = True
        Me.ColFornecedorNome.OptionsFilter.AllowFilter = False
        Me.ColFornecedorNome.Visible = True
        Me.ColFornecedorNome.VisibleIndex = 1
        Me.ColFornecedorNome.Width = 192
        '
        'RepositoryItemImageComboBox4
        '
        Me.RepositoryItemImageComboBox4.AutoHeight = False
        Me.RepositoryItemImageComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox4.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox4.Name = "RepositoryItemImageComboBox4"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.GrdCtrlFornecedor
        Me.GridView7.Name = "GridView7"
        '
        'OutlookPanelSubgrupo
        '
        Me.OutlookPanelSubgrupo.Collapsed = False
        Me.OutlookPanelSubgrupo.Controls.Add(Me.chkSubgrupoSelect)
        Me.OutlookPanelSubgrupo.Controls.Add(Me.chkSubgrupoTodo)
        Me.OutlookPanelSubgrupo.Controls.Add(Me.GrdCtrlSubgrupo)
        Me.OutlookPanelSubgrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSubgrupo.Location = New System.Drawing.Point(0, 316)
        Me.OutlookPanelSubgrupo.Name = "OutlookPanelSubgrupo"
        Me.OutlookPanelSubgrupo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelSubgrupo.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelSubgrupo.TabIndex = 4
        Me.OutlookPanelSubgrupo.Text = "Subgrupo"
        '
        'chkSubgrupoSelect
        '
        Me.chkSubgrupoSelect.Location = New System.Drawing.Point(64, 25)
        Me.chkSubgrupoSelect.Name = "chkSubgrupoSelect"
        Me.chkSubgrupoSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubgrupoSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupoSelect.Properties.Appearance.Options.UseFont = True
        Me.chkSubgrupoSelect.Properties.Appearance.Options.UseForeColor = True
        Me.chkSubgrupoSelect.Properties.Caption = "por Subgrupo"
        Me.chkSubgrupoSelect.Size = New System.Drawing.Size(96, 19)
        Me.chkSubgrupoSelect.TabIndex = 272
        '
        'chkSubgrupoTodo
        '
        Me.chkSubgrupoTodo.Location = New System.Drawing.Point(5, 25)
        Me.chkSubgrupoTodo.Name = "chkSubgrupoTodo"
        Me.chkSubgrupoTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubgrupoTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupoTodo.Properties.Appearance.Options.UseFont = True
        Me.chkSubgrupoTodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkSubgrupoTodo.Properties.Caption = "[x]"
        Me.chkSubgrupoTodo.Properties.ReadOnly = True
        Me.chkSubgrupoTodo.Size = New System.Drawing.Size(51, 19)
        Me.chkSubgrupoTodo.TabIndex = 273
        '
        'GrdCtrlSubgrupo
        '
        Me.GrdCtrlSubgrupo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlSubgrupo.Location = New System.Drawing.Point(8, 48)
        Me.GrdCtrlSubgrupo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GrdCtrlSubgrupo.MainView = Me.GridViewSubgrupos
        Me.GrdCtrlSubgrupo.Name = "GrdCtrlSubgrupo"
        Me.GrdCtrlSubgrupo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GrdCtrlSubgrupo.Size = New System.Drawing.Size(254, 256)
        Me.GrdCtrlSubgrupo.TabIndex = 268
        Me.GrdCtrlSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSubgrupos, Me.GridView5})
        '
        'GridViewSubgrupos
        '
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewSubgrupos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.Row.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.Row.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.Row.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewSubgrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColSubgruposMarcados, Me.ColSubgrupoNome})
        Me.GridViewSubgrupos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewSubgrupos.GridControl = Me.GrdCtrlSubgrupo
        Me.GridViewSubgrupos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewSubgrupos.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewSubgrupos.GroupRowHeight = 0
        Me.GridViewSubgrupos.Name = "GridViewSubgrupos"
        Me.GridViewSubgrupos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewSubgrupos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewSubgrupos.OptionsNavigation.UseTabKey = False
        Me.GridViewSubgrupos.OptionsPrint.PrintDetails = True
        Me.GridViewSubgrupos.OptionsPrint.PrintFilterInfo = True
        Me.GridViewSubgrupos.OptionsPrint.PrintPreview = True
        Me.GridViewSubgrupos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSubgrupos.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSubgrupos.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSubgrupos.OptionsView.ShowFooter = True
        Me.GridViewSubgrupos.OptionsView.ShowGroupPanel = False
        Me.GridViewSubgrupos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewSubgrupos.OptionsView.ShowIndicator = False
        Me.GridViewSubgrupos.PaintStyleName = "Style3D"
        Me.GridViewSubgrupos.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupoNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColSubgruposMarcados
        '
        Me.ColSubgruposMarcados.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgruposMarcados.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColSubgruposMarcados.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgruposMarcados.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColSubgruposMarcados.Caption = "[x]"
        Me.ColSubgruposMarcados.FieldName = "Marcado"
        Me.ColSubgruposMarcados.Name = "ColSubgruposMarcados"
        Me.ColSubgruposMarcados.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgruposMarcados.OptionsColumn.AllowMove = False
        Me.ColSubgruposMarcados.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgruposMarcados.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSubgruposMarcados.Visible = True
        Me.ColSubgruposMarcados.VisibleIndex = 0
        Me.ColSubgruposMarcados.Width = 60
        '
        'ColSubgrupoNome
        '
        Me.ColSubgrupoNome.Caption = "Subgrupo"
        Me.ColSubgrupoNome.FieldName = "Subgrupo"
        Me.ColSubgrupoNome.Name = "ColSubgrupoNome"
        Me.ColSubgrupoNome.OptionsColumn.AllowEdit = False
        Me.ColSubgrupoNome.OptionsColumn.AllowFocus = False
        Me.ColSubgrupoNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupoNome.OptionsColumn.AllowMove = False
        Me.ColSubgrupoNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoNome.OptionsColumn.ReadOnly = True
        Me.ColSubgrupoNome.OptionsFilter.AllowFilter = False
        Me.ColSubgrupoNome.Visible = True
        Me.ColSubgrupoNome.VisibleIndex = 1
        Me.ColSubgrupoNome.Width = 192
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.GrdCtrlSubgrupo
        Me.GridView5.Name = "GridView5"
        '
        'OutlookPanelGrupo
        '
        Me.OutlookPanelGrupo.Collapsed = False
        Me.OutlookPanelGrupo.Controls.Add(Me.chkGrupoTodo)
        Me.OutlookPanelGrupo.Controls.Add(Me.chkGrupoSelect)
        Me.OutlookPanelGrupo.Controls.Add(Me.GrdCtrlGrupo)
        Me.OutlookPanelGrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelGrupo.Location = New System.Drawing.Point(0, 294)
        Me.OutlookPanelGrupo.Name = "OutlookPanelGrupo"
        Me.OutlookPanelGrupo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelGrupo.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelGrupo.TabIndex = 3
        Me.OutlookPanelGrupo.Text = "Grupo"
        '
        'chkGrupoTodo
        '
        Me.chkGrupoTodo.Location = New System.Drawing.Point(5, 25)
        Me.chkGrupoTodo.Name = "chkGrupoTodo"
        Me.chkGrupoTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrupoTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupoTodo.Properties.Appearance.Options.UseFont = True
        Me.chkGrupoTodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkGrupoTodo.Properties.Caption = "[x]"
        Me.chkGrupoTodo.Properties.ReadOnly = True
        Me.chkGrupoTodo.Size = New System.Drawing.Size(48, 19)
        Me.chkGrupoTodo.TabIndex = 272
        '
        'chkGrupoSelect
        '
        Me.chkGrupoSelect.Location = New System.Drawing.Point(64, 25)
        Me.chkGrupoSelect.Name = "chkGrupoSelect"
        Me.chkGrupoSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrupoSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupoSelect.Properties.Appearance.Options.UseFont = True
        Me.chkGrupoSelect.Properties.Appearance.Options.UseForeColor = True
        Me.chkGrupoSelect.Properties.Caption = "por Grupo"
        Me.chkGrupoSelect.Size = New System.Drawing.Size(83, 19)
        Me.chkGrupoSelect.TabIndex = 270
        '
        'GrdCtrlGrupo
        '
        Me.GrdCtrlGrupo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlGrupo.Location = New System.Drawing.Point(8, 48)
        Me.GrdCtrlGrupo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GrdCtrlGrupo.MainView = Me.GridViewGrupos
        Me.GrdCtrlGrupo.Name = "GrdCtrlGrupo"
        Me.GrdCtrlGrupo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GrdCtrlGrupo.Size = New System.Drawing.Size(254, 256)
        Me.GrdCtrlGrupo.TabIndex = 2
        Me.GrdCtrlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGrupos, Me.GridView6})
        '
        'GridViewGrupos
        '
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewGrupos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewGrupos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewGrupos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewGrupos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewGrupos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.OddRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.Row.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.Row.Options.UseFont = True
        Me.GridViewGrupos.Appearance.Row.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewGrupos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewGrupos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewGrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupoMarcado, Me.ColGrupo})
        Me.GridViewGrupos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewGrupos.GridControl = Me.GrdCtrlGrupo
        Me.GridViewGrupos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewGrupos.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewGrupos.GroupRowHeight = 0
        Me.GridViewGrupos.Name = "GridViewGrupos"
        Me.GridViewGrupos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewGrupos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewGrupos.OptionsNavigation.UseTabKey = False
        Me.GridViewGrupos.OptionsPrint.PrintDetails = True
        Me.GridViewGrupos.OptionsPrint.PrintFilterInfo = True
        Me.GridViewGrupos.OptionsPrint.PrintPreview = True
        Me.GridViewGrupos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewGrupos.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewGrupos.OptionsView.ShowAutoFilterRow = True
        Me.GridViewGrupos.OptionsView.ShowFooter = True
        Me.GridViewGrupos.OptionsView.ShowGroupPanel = False
        Me.GridViewGrupos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewGrupos.OptionsView.ShowIndicator = False
        Me.GridViewGrupos.PaintStyleName = "Style3D"
        Me.GridViewGrupos.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupoMarcado
        '
        Me.ColGrupoMarcado.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupoMarcado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColGrupoMarcado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupoMarcado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColGrupoMarcado.Caption = "[x]"
        Me.ColGrupoMarcado.FieldName = "Marcado"
        Me.ColGrupoMarcado.Name = "ColGrupoMarcado"
        Me.ColGrupoMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGrupoMarcado.OptionsColumn.AllowMove = False
        Me.ColGrupoMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupoMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColGrupoMarcado.Visible = True
        Me.ColGrupoMarcado.VisibleIndex = 0
        Me.ColGrupoMarcado.Width = 60
        '
        'ColGrupo
        '
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGrupo.OptionsColumn.AllowMove = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColGrupo.Visible = True
        Me.ColGrupo.VisibleIndex = 1
        Me.ColGrupo.Width = 192
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GrdCtrlGrupo
        Me.GridView6.Name = "GridView6"
        '
        'OutlookPanelProdutos
        '
        Me.OutlookPanelProdutos.Collapsed = True
        Me.OutlookPanelProdutos.Controls.Add(Me.gbxProdutos)
        Me.OutlookPanelProdutos.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelProdutos.Location = New System.Drawing.Point(0, 180)
        Me.OutlookPanelProdutos.Name = "OutlookPanelProdutos"
        Me.OutlookPanelProdutos.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelProdutos.Size = New System.Drawing.Size(270, 114)
        Me.OutlookPanelProdutos.TabIndex = 2
        Me.OutlookPanelProdutos.Tag = ""
        Me.OutlookPanelProdutos.Text = "Produtos"
        '
        'gbxProdutos
        '
        Me.gbxProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxProdutos.Controls.Add(Me.Label6)
        Me.gbxProdutos.Controls.Add(Me.lblCodigoFim)
        Me.gbxProdutos.Controls.Add(Me.txtCodigoFim)
        Me.gbxProdutos.Controls.Add(Me.lblCodigoinicio)
        Me.gbxProdutos.Controls.Add(Me.txtCodigoInicio)
        Me.gbxProdutos.Controls.Add(Me.chkIntervaloCodigos)
        Me.gbxProdutos.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbxProdutos.Location = New System.Drawing.Point(8, 32)
        Me.gbxProdutos.Name = "gbxProdutos"
        Me.gbxProdutos.Size = New System.Drawing.Size(256, 72)
        Me.gbxProdutos.TabIndex = 266
        Me.gbxProdutos.TabStop = False
        Me.gbxProdutos.Text = " por Código"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(128, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 271
        Me.Label6.Text = "a"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCodigoFim
        '
        Me.lblCodigoFim.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoFim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoFim.Location = New System.Drawing.Point(152, 24)
        Me.lblCodigoFim.Name = "lblCodigoFim"
        Me.lblCodigoFim.Size = New System.Drawing.Size(48, 16)
        Me.lblCodigoFim.TabIndex = 270
        Me.lblCodigoFim.Text = "Fim"
        '
        'txtCodigoFim
        '
        Me.txtCodigoFim.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFim.BackColor = System.Drawing.Color.White
        Me.txtCodigoFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.White
        Me.txtCodigoFim.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoFim.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtCodigoFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFim.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum_
        Me.txtCodigoFim.Location = New System.Drawing.Point(152, 40)
        Me.txtCodigoFim.MaxLength = 100
        Me.txtCodigoFim.MostrarMensagem = True
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoFim.TabIndex = 269
        Me.txtCodigoFim.Tag = "OBRIGATORIO"
        Me.txtCodigoFim.Text = "1"
        '
        'lblCodigoinicio
        '
        Me.lblCodigoinicio.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoinicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoinicio.Location = New System.Drawing.Point(40, 24)
        Me.lblCodigoinicio.Name = "lblCodigoinicio"
        Me.lblCodigoinicio.Size = New System.Drawing.Size(48, 16)
        Me.lblCodigoinicio.TabIndex = 268
        Me.lblCodigoinicio.Text = "Início"
        '
        'txtCodigoInicio
        '
        Me.txtCodigoInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoInicio.BackColor = System.Drawing.Color.White
        Me.txtCodigoInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.White
        Me.txtCodigoInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtCodigoInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum_
        Me.txtCodigoInicio.Location = New System.Drawing.Point(40, 40)
        Me.txtCodigoInicio.MaxLength = 100
        Me.txtCodigoInicio.MostrarMensagem = True
        Me.txtCodigoInicio.Name = "txtCodigoInicio"
        Me.txtCodigoInicio.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoInicio.TabIndex = 268
        Me.txtCodigoInicio.Tag = "OBRIGATORIO"
        Me.txtCodigoInicio.Text = "1"
        '
        'chkIntervaloCodigos
        '
        Me.chkIntervaloCodigos.EditValue = True
        Me.chkIntervaloCodigos.Location = New System.Drawing.Point(8, 40)
        Me.chkIntervaloCodigos.Name = "chkIntervaloCodigos"
        Me.chkIntervaloCodigos.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntervaloCodigos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkIntervaloCodigos.Properties.Appearance.Options.UseFont = True
        Me.chkIntervaloCodigos.Properties.Appearance.Options.UseForeColor = True
        Me.chkIntervaloCodigos.Properties.Caption = ""
        Me.chkIntervaloCodigos.Size = New System.Drawing.Size(16, 19)
        Me.chkIntervaloCodigos.TabIndex = 267
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.chkTotalizadorParcial)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 180)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'chkTotalizadorParcial
        '
        Me.chkTotalizadorParcial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTotalizadorParcial.Controls.Add(Me.chkTotalizadoParcial)
        Me.chkTotalizadorParcial.Controls.Add(Me.chkSaidaDetalhada)
        Me.chkTotalizadorParcial.Controls.Add(Me.Label1)
        Me.chkTotalizadorParcial.Controls.Add(Me.txtDataInicio)
        Me.chkTotalizadorParcial.Controls.Add(Me.Label3)
        Me.chkTotalizadorParcial.Controls.Add(Me.btFiltrar)
        Me.chkTotalizadorParcial.Controls.Add(Me.txtDataFim)
        Me.chkTotalizadorParcial.Controls.Add(Me.Label2)
        Me.chkTotalizadorParcial.Controls.Add(Me.chkEntradaDetalhada)
        Me.chkTotalizadorParcial.Controls.Add(Me.chkPeriodo)
        Me.chkTotalizadorParcial.Location = New System.Drawing.Point(8, 24)
        Me.chkTotalizadorParcial.Name = "chkTotalizadorParcial"
        Me.chkTotalizadorParcial.Size = New System.Drawing.Size(256, 146)
        Me.chkTotalizadorParcial.TabIndex = 0
        Me.chkTotalizadorParcial.TabStop = False
        '
        'chkTotalizadoParcial
        '
        Me.chkTotalizadoParcial.EditValue = True
        Me.chkTotalizadoParcial.Location = New System.Drawing.Point(16, 120)
        Me.chkTotalizadoParcial.Name = "chkTotalizadoParcial"
        Me.chkTotalizadoParcial.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalizadoParcial.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTotalizadoParcial.Properties.Appearance.Options.UseFont = True
        Me.chkTotalizadoParcial.Properties.Appearance.Options.UseForeColor = True
        Me.chkTotalizadoParcial.Properties.Caption = "Totalizador Parcial"
        Me.chkTotalizadoParcial.Size = New System.Drawing.Size(128, 19)
        Me.chkTotalizadoParcial.TabIndex = 5
        '
        'chkSaidaDetalhada
        '
        Me.chkSaidaDetalhada.EditValue = True
        Me.chkSaidaDetalhada.Location = New System.Drawing.Point(16, 96)
        Me.chkSaidaDetalhada.Name = "chkSaidaDetalhada"
        Me.chkSaidaDetalhada.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaidaDetalhada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSaidaDetalhada.Properties.Appearance.Options.UseFont = True
        Me.chkSaidaDetalhada.Properties.Appearance.Options.UseForeColor = True
        Me.chkSaidaDetalhada.Properties.Caption = "Saídas Detalhadas"
        Me.chkSaidaDetalhada.Size = New System.Drawing.Size(128, 19)
        Me.chkSaidaDetalhada.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(107, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(16, 32)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 20)
        Me.txtDataInicio.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Início"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(184, 64)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(144, 32)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataFim.Size = New System.Drawing.Size(88, 20)
        Me.txtDataFim.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(144, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Fim"
        '
        'chkEntradaDetalhada
        '
        Me.chkEntradaDetalhada.EditValue = True
        Me.chkEntradaDetalhada.Location = New System.Drawing.Point(16, 72)
        Me.chkEntradaDetalhada.Name = "chkEntradaDetalhada"
        Me.chkEntradaDetalhada.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntradaDetalhada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntradaDetalhada.Properties.Appearance.Options.UseFont = True
        Me.chkEntradaDetalhada.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntradaDetalhada.Properties.Caption = "Entradas Detalhadas"
        Me.chkEntradaDetalhada.Size = New System.Drawing.Size(128, 19)
        Me.chkEntradaDetalhada.TabIndex = 3
        '
        'chkPeriodo
        '
        Me.chkPeriodo.EditValue = True
        Me.chkPeriodo.Location = New System.Drawing.Point(144, 120)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPeriodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPeriodo.Properties.Appearance.Options.UseFont = True
        Me.chkPeriodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkPeriodo.Properties.Caption = "Período"
        Me.chkPeriodo.Size = New System.Drawing.Size(80, 19)
        Me.chkPeriodo.TabIndex = 6
        Me.chkPeriodo.Visible = False
        '
        'ColFornecedorMarcado
        '
        Me.ColFornecedorMarcado.Caption = "[x]"
        Me.ColFornecedorMarcado.FieldName = "Marcado"
        Me.ColFornecedorMarcado.Name = "ColFornecedorMarcado"
        Me.ColFornecedorMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedorMarcado.OptionsColumn.AllowMove = False
        Me.ColFornecedorMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColFornecedorMarcado.Visible = True
        Me.ColFornecedorMarcado.VisibleIndex = 0
        Me.ColFornecedorMarcado.Width = 58
        '
        'ColFornecedor
        '
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedor.OptionsColumn.AllowMove = False
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AllowFilter = False
        Me.ColFornecedor.Visible = True
        Me.ColFornecedor.VisibleIndex = 1
        Me.ColFornecedor.Width = 172
        '
        'ColSubgrupoMarcado
        '
        Me.ColSubgrupoMarcado.Caption = "[x]"
        Me.ColSubgrupoMarcado.FieldName = "Marcado"
        Me.ColSubgrupoMarcado.Name = "ColSubgrupoMarcado"
        Me.ColSubgrupoMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupoMarcado.OptionsColumn.AllowMove = False
        Me.ColSubgrupoMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSubgrupoMarcado.Visible = True
        Me.ColSubgrupoMarcado.VisibleIndex = 0
        Me.ColSubgrupoMarcado.Width = 58
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupo.OptionsColumn.AllowMove = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColSubgrupo.Visible = True
        Me.ColSubgrupo.VisibleIndex = 1
        Me.ColSubgrupo.Width = 172
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAguarde.Location = New System.Drawing.Point(317, 328)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 516
        Me.lblAguarde.Text = "Aguarde, consultando servidor"
        Me.lblAguarde.Visible = False
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 690)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 521
        Me.lblRodape.Text = "F2 - Imprime  | F7 - Pesquisa Código"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnOk, Me.btnMenuOperacoes, Me.btnMenuImprime, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 44
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 38
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprime"
        Me.btnMenuImprime.Id = 39
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exporta"
        Me.btnMenuExportar.Id = 40
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 41
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHtml
        '
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 42
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        '
        'btnMenuExportaTxt
        '
        Me.btnMenuExportaTxt.Caption = "Texto"
        Me.btnMenuExportaTxt.Id = 43
        Me.btnMenuExportaTxt.Name = "btnMenuExportaTxt"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 707)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 670)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 670)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'btnOk
        '
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 24
        Me.btnOk.Name = "btnOk"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'FRM_Relatorio_Analise_Produto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Analise_Produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Análise de CMV Realizado"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelFro.ResumeLayout(False)
        CType(Me.chkFornecedorSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedorTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelSubgrupo.ResumeLayout(False)
        CType(Me.chkSubgrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubgrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSubgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelGrupo.ResumeLayout(False)
        CType(Me.chkGrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelProdutos.ResumeLayout(False)
        Me.gbxProdutos.ResumeLayout(False)
        Me.gbxProdutos.PerformLayout()
        CType(Me.chkIntervaloCodigos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.chkTotalizadorParcial.ResumeLayout(False)
        CType(Me.chkTotalizadoParcial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaidaDetalhada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntradaDetalhada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
