Partial Class FRM_Relatorio_Folha_de_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Folha_de_Inventario))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupoGrid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupoGrid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataInicial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstoqueInicial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSaidaEstoque = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCompras = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAlmoxarifado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDespedicio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSaidaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEntradaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDesvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColConsumo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstoqueFinal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorConsumo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorDesvio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataFim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton()
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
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
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPrecoMedio = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrecoUltimo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Detalhe_Data = New DevExpress.XtraEditors.CheckEdit()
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
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrecoMedio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrecoUltimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Detalhe_Data.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupoGrid, Me.ColSubgrupoGrid, Me.ColProduto, Me.ColUnidade, Me.ColDataInicial, Me.ColEstoqueInicial, Me.ColSaidaEstoque, Me.ColCompras, Me.ColAlmoxarifado, Me.ColDespedicio, Me.ColSaidaLoja, Me.ColEntradaLoja, Me.ColDesvio, Me.ColConsumo, Me.ColEstoqueFinal, Me.ColValorConsumo, Me.ColValorDesvio, Me.ColDataFim})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Column = Me.ColProduto
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = ""
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 3
        Me.GridView2.GroupPanelText = "Arraste as Colunas para Agrupar."
        Me.GridView2.GroupRowHeight = 0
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupoGrid, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupoGrid, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.ColSubgrupoGrid.FieldName = "Subgrupo"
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
        Me.ColUnidade.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Unidade", "{0}")})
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
        Me.ColDataInicial.FieldName = "data"
        Me.ColDataInicial.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date
        Me.ColDataInicial.Name = "ColDataInicial"
        Me.ColDataInicial.OptionsColumn.AllowEdit = False
        Me.ColDataInicial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataInicial.OptionsColumn.ReadOnly = True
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
        Me.ColEstoqueInicial.FieldName = "saldo_inicial"
        Me.ColEstoqueInicial.Name = "ColEstoqueInicial"
        Me.ColEstoqueInicial.OptionsColumn.AllowEdit = False
        Me.ColEstoqueInicial.OptionsColumn.AllowFocus = False
        Me.ColEstoqueInicial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEstoqueInicial.OptionsColumn.ReadOnly = True
        Me.ColEstoqueInicial.OptionsFilter.AllowFilter = False
        Me.ColEstoqueInicial.Visible = True
        Me.ColEstoqueInicial.VisibleIndex = 2
        Me.ColEstoqueInicial.Width = 78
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
        Me.ColSaidaEstoque.Caption = "Vendas"
        Me.ColSaidaEstoque.DisplayFormat.FormatString = "{0:n3}"
        Me.ColSaidaEstoque.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSaidaEstoque.FieldName = "venda"
        Me.ColSaidaEstoque.Name = "ColSaidaEstoque"
        Me.ColSaidaEstoque.OptionsColumn.AllowEdit = False
        Me.ColSaidaEstoque.OptionsColumn.AllowFocus = False
        Me.ColSaidaEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaEstoque.OptionsColumn.ReadOnly = True
        Me.ColSaidaEstoque.OptionsFilter.AllowFilter = False
        Me.ColSaidaEstoque.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "venda", "{0:n3}")})
        Me.ColSaidaEstoque.ToolTip = "Qtde saida atraves de transferencia para um outro estoque."
        Me.ColSaidaEstoque.Visible = True
        Me.ColSaidaEstoque.VisibleIndex = 3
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
        Me.ColCompras.FieldName = "entrada"
        Me.ColCompras.Name = "ColCompras"
        Me.ColCompras.OptionsColumn.AllowEdit = False
        Me.ColCompras.OptionsColumn.AllowFocus = False
        Me.ColCompras.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCompras.OptionsColumn.ReadOnly = True
        Me.ColCompras.OptionsFilter.AllowFilter = False
        Me.ColCompras.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "entrada", "{0:n3}")})
        Me.ColCompras.ToolTip = "Qtde comprada do produto."
        Me.ColCompras.Visible = True
        Me.ColCompras.VisibleIndex = 4
        Me.ColCompras.Width = 74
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
        Me.ColAlmoxarifado.DisplayFormat.FormatString = "{0:n3}"
        Me.ColAlmoxarifado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColAlmoxarifado.FieldName = "saida_almoxarifado"
        Me.ColAlmoxarifado.Name = "ColAlmoxarifado"
        Me.ColAlmoxarifado.OptionsColumn.AllowEdit = False
        Me.ColAlmoxarifado.OptionsColumn.AllowFocus = False
        Me.ColAlmoxarifado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAlmoxarifado.OptionsColumn.ReadOnly = True
        Me.ColAlmoxarifado.OptionsFilter.AllowFilter = False
        Me.ColAlmoxarifado.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "saida_almoxarifado", "{0:n3}")})
        Me.ColAlmoxarifado.ToolTip = "Qtde saida atraves de almoxarifado."
        Me.ColAlmoxarifado.Visible = True
        Me.ColAlmoxarifado.VisibleIndex = 5
        Me.ColAlmoxarifado.Width = 84
        '
        'ColDespedicio
        '
        Me.ColDespedicio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDespedicio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDespedicio.AppearanceCell.Options.UseFont = True
        Me.ColDespedicio.AppearanceCell.Options.UseForeColor = True
        Me.ColDespedicio.AppearanceCell.Options.UseTextOptions = True
        Me.ColDespedicio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDespedicio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDespedicio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDespedicio.AppearanceHeader.Options.UseFont = True
        Me.ColDespedicio.AppearanceHeader.Options.UseForeColor = True
        Me.ColDespedicio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDespedicio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDespedicio.Caption = "Desperdício"
        Me.ColDespedicio.DisplayFormat.FormatString = "{0:n3}"
        Me.ColDespedicio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDespedicio.FieldName = "desperdicio"
        Me.ColDespedicio.Name = "ColDespedicio"
        Me.ColDespedicio.OptionsColumn.AllowEdit = False
        Me.ColDespedicio.OptionsColumn.AllowFocus = False
        Me.ColDespedicio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDespedicio.OptionsColumn.ReadOnly = True
        Me.ColDespedicio.OptionsFilter.AllowFilter = False
        Me.ColDespedicio.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "desperdicio", "{0:n3}")})
        Me.ColDespedicio.ToolTip = "Qtde recebida atraves de transferencia de outro estoque."
        Me.ColDespedicio.Width = 107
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
        Me.ColSaidaLoja.DisplayFormat.FormatString = "{0:n3}"
        Me.ColSaidaLoja.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSaidaLoja.FieldName = "saida_transferencia_loja"
        Me.ColSaidaLoja.Name = "ColSaidaLoja"
        Me.ColSaidaLoja.OptionsColumn.AllowEdit = False
        Me.ColSaidaLoja.OptionsColumn.AllowFocus = False
        Me.ColSaidaLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaidaLoja.OptionsColumn.ReadOnly = True
        Me.ColSaidaLoja.OptionsFilter.AllowFilter = False
        Me.ColSaidaLoja.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "saida_transferencia_loja", "{0:n3}")})
        Me.ColSaidaLoja.ToolTip = "Qtde saida atraves de transferencia para uma outra loja."
        Me.ColSaidaLoja.Visible = True
        Me.ColSaidaLoja.VisibleIndex = 7
        Me.ColSaidaLoja.Width = 69
        '
        'ColEntradaLoja
        '
        Me.ColEntradaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEntradaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEntradaLoja.AppearanceCell.Options.UseFont = True
        Me.ColEntradaLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColEntradaLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColEntradaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
