Partial Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Produto_Por_Hora))
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPeriodo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col00 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col01 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col02 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col03 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col04 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col05 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col06 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col07 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col08 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col09 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTotalDia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelSubgrupos = New Stimulsoft.Controls.StiOutlookPanel()
        Me.StiButton1 = New Stimulsoft.Controls.StiButton()
        Me.GridControlSubgrupos = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSubgrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkGeral = New System.Windows.Forms.RadioButton()
        Me.chkLoja = New System.Windows.Forms.RadioButton()
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLojas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkPorQuantidade = New System.Windows.Forms.RadioButton()
        Me.chkPorValor = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkInibirHoras = New Stimulsoft.Controls.StiCheckBox()
        Me.chkTotalizadorParcial = New Stimulsoft.Controls.StiCheckBox()
        Me.chkEsconderColunasZeradas = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPorDataCaixa = New Stimulsoft.Controls.StiCheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkProduto = New Stimulsoft.Controls.StiCheckBox()
        Me.chkGrupo = New Stimulsoft.Controls.StiCheckBox()
        Me.chkFornecedor = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPeriodo = New Stimulsoft.Controls.StiCheckBox()
        Me.chkCaixa = New Stimulsoft.Controls.StiCheckBox()
        Me.chkData = New Stimulsoft.Controls.StiCheckBox()
        Me.chkSubgrupo = New Stimulsoft.Controls.StiCheckBox()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFiltrar = New Stimulsoft.Controls.StiButton()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExportaTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelSubgrupos.SuspendLayout()
        CType(Me.GridControlSubgrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSubgrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelLojas.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 594)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(64, 208)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GridLevelNode2.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.GridControl1.Location = New System.Drawing.Point(9, 10)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(702, 574)
        Me.GridControl1.TabIndex = 50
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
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
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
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
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColLoja, Me.ColData, Me.ColCaixa, Me.ColPeriodo, Me.ColFornecedor, Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.Col00, Me.Col01, Me.Col02, Me.Col03, Me.Col04, Me.Col05, Me.Col06, Me.Col07, Me.Col08, Me.Col09, Me.Col10, Me.Col11, Me.Col12, Me.Col13, Me.Col14, Me.Col15, Me.Col16, Me.Col17, Me.Col18, Me.Col19, Me.Col20, Me.Col21, Me.Col22, Me.Col23, Me.ColTotalDia})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 7
        Me.GridView2.GroupPanelText = "Arraste a Coluna aqui para Agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.PrintVertLines = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColLoja, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColData, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCaixa, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPeriodo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFornecedor, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCodigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        '
        'ColData
        '
        Me.ColData.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColData.AppearanceCell.Options.UseForeColor = True
        Me.ColData.AppearanceCell.Options.UseTextOptions = True
        Me.ColData.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColData.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColData.AppearanceHeader.Options.UseForeColor = True
        Me.ColData.AppearanceHeader.Options.UseTextOptions = True
        Me.ColData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColData.Caption = "Data"
        Me.ColData.FieldName = "Data Venda"
        Me.ColData.Name = "ColData"
        Me.ColData.OptionsColumn.AllowEdit = False
        Me.ColData.OptionsColumn.AllowFocus = False
        Me.ColData.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColData.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColData.OptionsColumn.ReadOnly = True
        Me.ColData.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColData.Width = 103
        '
        'ColCaixa
        '
        Me.ColCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCaixa.AppearanceHeader.Options.UseForeColor = True
        Me.ColCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCaixa.Caption = "Caixa"
        Me.ColCaixa.FieldName = "Nº Caixa"
        Me.ColCaixa.Name = "ColCaixa"
        Me.ColCaixa.OptionsColumn.AllowEdit = False
        Me.ColCaixa.OptionsColumn.AllowFocus = False
        Me.ColCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCaixa.OptionsColumn.ReadOnly = True
        Me.ColCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCaixa.Width = 111
        '
        'ColPeriodo
        '
        Me.ColPeriodo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodo.AppearanceCell.Options.UseForeColor = True
        Me.ColPeriodo.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodo.AppearanceHeader.Options.UseForeColor = True
        Me.ColPeriodo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPeriodo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodo.Caption = "Periodo"
        Me.ColPeriodo.FieldName = "Período"
        Me.ColPeriodo.Name = "ColPeriodo"
        Me.ColPeriodo.OptionsColumn.AllowEdit = False
        Me.ColPeriodo.OptionsColumn.AllowFocus = False
        Me.ColPeriodo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPeriodo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPeriodo.OptionsColumn.ReadOnly = True
        Me.ColPeriodo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColPeriodo.Width = 147
        '
        'ColFornecedor
        '
        Me.ColFornecedor.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColFornecedor.Width = 96
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColGrupo.Visible = True
        Me.ColGrupo.VisibleIndex = 0
        Me.ColGrupo.Width = 134
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSubgrupo.Width = 115
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 153
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 265
        '
        'Col00
        '
        Me.Col00.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col00.AppearanceCell.Options.UseForeColor = True
        Me.Col00.AppearanceCell.Options.UseTextOptions = True
        Me.Col00.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col00.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col00.AppearanceHeader.Options.UseForeColor = True
        Me.Col00.AppearanceHeader.Options.UseTextOptions = True
        Me.Col00.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col00.Caption = "00"
        Me.Col00.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col00.FieldName = "00"
        Me.Col00.Name = "Col00"
        Me.Col00.OptionsColumn.AllowEdit = False
        Me.Col00.OptionsColumn.AllowFocus = False
        Me.Col00.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col00.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col00.OptionsColumn.ReadOnly = True
        Me.Col00.OptionsFilter.AllowAutoFilter = False
        Me.Col00.OptionsFilter.AllowFilter = False
        Me.Col00.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col00.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col00.Visible = True
        Me.Col00.VisibleIndex = 2
        Me.Col00.Width = 102
        '
        'Col01
        '
        Me.Col01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col01.AppearanceCell.Options.UseForeColor = True
        Me.Col01.AppearanceCell.Options.UseTextOptions = True
        Me.Col01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col01.AppearanceHeader.Options.UseForeColor = True
        Me.Col01.AppearanceHeader.Options.UseTextOptions = True
        Me.Col01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col01.Caption = "01"
        Me.Col01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col01.FieldName = "01"
        Me.Col01.Name = "Col01"
        Me.Col01.OptionsColumn.AllowEdit = False
        Me.Col01.OptionsColumn.AllowFocus = False
        Me.Col01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col01.OptionsColumn.ReadOnly = True
        Me.Col01.OptionsFilter.AllowAutoFilter = False
        Me.Col01.OptionsFilter.AllowFilter = False
        Me.Col01.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col01.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col01.Visible = True
        Me.Col01.VisibleIndex = 3
        Me.Col01.Width = 102
        '
        'Col02
        '
        Me.Col02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col02.AppearanceCell.Options.UseForeColor = True
        Me.Col02.AppearanceCell.Options.UseTextOptions = True
        Me.Col02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col02.AppearanceHeader.Options.UseForeColor = True
        Me.Col02.AppearanceHeader.Options.UseTextOptions = True
        Me.Col02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col02.Caption = "02"
        Me.Col02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col02.FieldName = "02"
        Me.Col02.Name = "Col02"
        Me.Col02.OptionsColumn.AllowEdit = False
        Me.Col02.OptionsColumn.AllowFocus = False
        Me.Col02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col02.OptionsColumn.ReadOnly = True
        Me.Col02.OptionsFilter.AllowAutoFilter = False
        Me.Col02.OptionsFilter.AllowFilter = False
        Me.Col02.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col02.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col02.Visible = True
        Me.Col02.VisibleIndex = 4
        Me.Col02.Width = 102
        '
        'Col03
        '
        Me.Col03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col03.AppearanceCell.Options.UseForeColor = True
        Me.Col03.AppearanceCell.Options.UseTextOptions = True
        Me.Col03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col03.AppearanceHeader.Options.UseForeColor = True
        Me.Col03.AppearanceHeader.Options.UseTextOptions = True
        Me.Col03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col03.Caption = "03"
        Me.Col03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col03.FieldName = "03"
        Me.Col03.Name = "Col03"
        Me.Col03.OptionsColumn.AllowEdit = False
        Me.Col03.OptionsColumn.AllowFocus = False
        Me.Col03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col03.OptionsColumn.ReadOnly = True
        Me.Col03.OptionsFilter.AllowAutoFilter = False
        Me.Col03.OptionsFilter.AllowFilter = False
        Me.Col03.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col03.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col03.Visible = True
        Me.Col03.VisibleIndex = 5
        Me.Col03.Width = 102
        '
        'Col04
        '
        Me.Col04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col04.AppearanceCell.Options.UseForeColor = True
        Me.Col04.AppearanceCell.Options.UseTextOptions = True
        Me.Col04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col04.AppearanceHeader.Options.UseForeColor = True
        Me.Col04.AppearanceHeader.Options.UseTextOptions = True
        Me.Col04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col04.Caption = "04"
        Me.Col04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col04.FieldName = "04"
        Me.Col04.Name = "Col04"
        Me.Col04.OptionsColumn.AllowEdit = False
        Me.Col04.OptionsColumn.AllowFocus = False
        Me.Col04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col04.OptionsColumn.ReadOnly = True
        Me.Col04.OptionsFilter.AllowAutoFilter = False
        Me.Col04.OptionsFilter.AllowFilter = False
        Me.Col04.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col04.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col04.Visible = True
        Me.Col04.VisibleIndex = 6
        Me.Col04.Width = 102
        '
        'Col05
        '
        Me.Col05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col05.AppearanceCell.Options.UseForeColor = True
        Me.Col05.AppearanceCell.Options.UseTextOptions = True
        Me.Col05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col05.AppearanceHeader.Options.UseForeColor = True
        Me.Col05.AppearanceHeader.Options.UseTextOptions = True
        Me.Col05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col05.Caption = "05"
        Me.Col05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col05.FieldName = "05"
        Me.Col05.Name = "Col05"
        Me.Col05.OptionsColumn.AllowEdit = False
        Me.Col05.OptionsColumn.AllowFocus = False
        Me.Col05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col05.OptionsColumn.ReadOnly = True
        Me.Col05.OptionsFilter.AllowAutoFilter = False
        Me.Col05.OptionsFilter.AllowFilter = False
        Me.Col05.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col05.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col05.Visible = True
        Me.Col05.VisibleIndex = 7
        Me.Col05.Width = 102
        '
        'Col06
        '
        Me.Col06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col06.AppearanceCell.Options.UseForeColor = True
        Me.Col06.AppearanceCell.Options.UseTextOptions = True
        Me.Col06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col06.AppearanceHeader.Options.UseForeColor = True
        Me.Col06.AppearanceHeader.Options.UseTextOptions = True
        Me.Col06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col06.Caption = "06"
        Me.Col06.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col06.FieldName = "06"
        Me.Col06.Name = "Col06"
        Me.Col06.OptionsColumn.AllowEdit = False
        Me.Col06.OptionsColumn.AllowFocus = False
        Me.Col06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col06.OptionsColumn.ReadOnly = True
        Me.Col06.OptionsFilter.AllowAutoFilter = False
        Me.Col06.OptionsFilter.AllowFilter = False
        Me.Col06.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col06.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col06.Visible = True
        Me.Col06.VisibleIndex = 8
        Me.Col06.Width = 102
        '
        'Col07
        '
        Me.Col07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col07.AppearanceCell.Options.UseForeColor = True
        Me.Col07.AppearanceCell.Options.UseTextOptions = True
        Me.Col07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col07.AppearanceHeader.Options.UseForeColor = True
        Me.Col07.AppearanceHeader.Options.UseTextOptions = True
        Me.Col07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col07.Caption = "07"
        Me.Col07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col07.FieldName = "07"
        Me.Col07.Name = "Col07"
        Me.Col07.OptionsColumn.AllowEdit = False
        Me.Col07.OptionsColumn.AllowFocus = False
        Me.Col07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col07.OptionsColumn.ReadOnly = True
        Me.Col07.OptionsFilter.AllowAutoFilter = False
        Me.Col07.OptionsFilter.AllowFilter = False
        Me.Col07.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col07.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col07.Visible = True
        Me.Col07.VisibleIndex = 9
        Me.Col07.Width = 102
        '
        'Col08
        '
        Me.Col08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col08.AppearanceCell.Options.UseForeColor = True
        Me.Col08.AppearanceCell.Options.UseTextOptions = True
        Me.Col08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col08.AppearanceHeader.Options.UseForeColor = True
        Me.Col08.AppearanceHeader.Options.UseTextOptions = True
        Me.Col08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col08.Caption = "08"
        Me.Col08.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col08.FieldName = "08"
        Me.Col08.Name = "Col08"
        Me.Col08.OptionsColumn.AllowEdit = False
        Me.Col08.OptionsColumn.AllowFocus = False
        Me.Col08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col08.OptionsColumn.ReadOnly = True
        Me.Col08.OptionsFilter.AllowAutoFilter = False
        Me.Col08.OptionsFilter.AllowFilter = False
        Me.Col08.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col08.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col08.Visible = True
        Me.Col08.VisibleIndex = 10
        Me.Col08.Width = 102
        '
        'Col09
        '
        Me.Col09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col09.AppearanceCell.Options.UseForeColor = True
        Me.Col09.AppearanceCell.Options.UseTextOptions = True
        Me.Col09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col09.AppearanceHeader.Options.UseForeColor = True
        Me.Col09.AppearanceHeader.Options.UseTextOptions = True
        Me.Col09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col09.Caption = "09"
        Me.Col09.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col09.FieldName = "09"
        Me.Col09.Name = "Col09"
        Me.Col09.OptionsColumn.AllowEdit = False
        Me.Col09.OptionsColumn.AllowFocus = False
        Me.Col09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col09.OptionsColumn.ReadOnly = True
        Me.Col09.OptionsFilter.AllowAutoFilter = False
        Me.Col09.OptionsFilter.AllowFilter = False
        Me.Col09.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col09.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col09.Visible = True
        Me.Col09.VisibleIndex = 11
        Me.Col09.Width = 102
        '
        'Col10
        '
        Me.Col10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col10.AppearanceCell.Options.UseForeColor = True
        Me.Col10.AppearanceCell.Options.UseTextOptions = True
        Me.Col10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col10.AppearanceHeader.Options.UseForeColor = True
        Me.Col10.AppearanceHeader.Options.UseTextOptions = True
        Me.Col10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col10.Caption = "10"
        Me.Col10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col10.FieldName = "10"
        Me.Col10.Name = "Col10"
        Me.Col10.OptionsColumn.AllowEdit = False
        Me.Col10.OptionsColumn.AllowFocus = False
        Me.Col10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col10.OptionsColumn.ReadOnly = True
        Me.Col10.OptionsFilter.AllowAutoFilter = False
        Me.Col10.OptionsFilter.AllowFilter = False
        Me.Col10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col10.Visible = True
        Me.Col10.VisibleIndex = 12
        Me.Col10.Width = 102
        '
        'Col11
        '
        Me.Col11.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col11.AppearanceCell.Options.UseForeColor = True
        Me.Col11.AppearanceCell.Options.UseTextOptions = True
        Me.Col11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col11.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col11.AppearanceHeader.Options.UseForeColor = True
        Me.Col11.AppearanceHeader.Options.UseTextOptions = True
        Me.Col11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col11.Caption = "11"
        Me.Col11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col11.FieldName = "11"
        Me.Col11.Name = "Col11"
        Me.Col11.OptionsColumn.AllowEdit = False
        Me.Col11.OptionsColumn.AllowFocus = False
        Me.Col11.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col11.OptionsColumn.ReadOnly = True
        Me.Col11.OptionsFilter.AllowAutoFilter = False
        Me.Col11.OptionsFilter.AllowFilter = False
        Me.Col11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col11.Visible = True
        Me.Col11.VisibleIndex = 13
        Me.Col11.Width = 102
        '
        'Col12
        '
        Me.Col12.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col12.AppearanceCell.Options.UseForeColor = True
        Me.Col12.AppearanceCell.Options.UseTextOptions = True
        Me.Col12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col12.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col12.AppearanceHeader.Options.UseForeColor = True
        Me.Col12.AppearanceHeader.Options.UseTextOptions = True
        Me.Col12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col12.Caption = "12"
        Me.Col12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col12.FieldName = "12"
        Me.Col12.Name = "Col12"
        Me.Col12.OptionsColumn.AllowEdit = False
        Me.Col12.OptionsColumn.AllowFocus = False
        Me.Col12.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col12.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col12.OptionsColumn.ReadOnly = True
        Me.Col12.OptionsFilter.AllowAutoFilter = False
        Me.Col12.OptionsFilter.AllowFilter = False
        Me.Col12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col12.Visible = True
        Me.Col12.VisibleIndex = 14
        Me.Col12.Width = 102
        '
        'Col13
        '
        Me.Col13.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col13.AppearanceCell.Options.UseForeColor = True
        Me.Col13.AppearanceCell.Options.UseTextOptions = True
        Me.Col13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col13.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col13.AppearanceHeader.Options.UseForeColor = True
        Me.Col13.AppearanceHeader.Options.UseTextOptions = True
        Me.Col13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col13.Caption = "13"
        Me.Col13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col13.FieldName = "13"
        Me.Col13.Name = "Col13"
        Me.Col13.OptionsColumn.AllowEdit = False
        Me.Col13.OptionsColumn.AllowFocus = False
        Me.Col13.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col13.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col13.OptionsColumn.ReadOnly = True
        Me.Col13.OptionsFilter.AllowAutoFilter = False
        Me.Col13.OptionsFilter.AllowFilter = False
        Me.Col13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col13.Visible = True
        Me.Col13.VisibleIndex = 15
        Me.Col13.Width = 102
        '
        'Col14
        '
        Me.Col14.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col14.AppearanceCell.Options.UseForeColor = True
        Me.Col14.AppearanceCell.Options.UseTextOptions = True
        Me.Col14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col14.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col14.AppearanceHeader.Options.UseForeColor = True
        Me.Col14.AppearanceHeader.Options.UseTextOptions = True
        Me.Col14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col14.Caption = "14"
        Me.Col14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col14.FieldName = "14"
        Me.Col14.Name = "Col14"
        Me.Col14.OptionsColumn.AllowEdit = False
        Me.Col14.OptionsColumn.AllowFocus = False
        Me.Col14.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col14.OptionsColumn.ReadOnly = True
        Me.Col14.OptionsFilter.AllowAutoFilter = False
        Me.Col14.OptionsFilter.AllowFilter = False
        Me.Col14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col14.Visible = True
        Me.Col14.VisibleIndex = 16
        Me.Col14.Width = 102
        '
        'Col15
        '
        Me.Col15.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col15.AppearanceCell.Options.UseForeColor = True
        Me.Col15.AppearanceCell.Options.UseTextOptions = True
        Me.Col15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col15.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col15.AppearanceHeader.Options.UseForeColor = True
        Me.Col15.AppearanceHeader.Options.UseTextOptions = True
        Me.Col15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col15.Caption = "15"
        Me.Col15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col15.FieldName = "15"
        Me.Col15.Name = "Col15"
        Me.Col15.OptionsColumn.AllowEdit = False
        Me.Col15.OptionsColumn.AllowFocus = False
        Me.Col15.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col15.OptionsColumn.ReadOnly = True
        Me.Col15.OptionsFilter.AllowAutoFilter = False
        Me.Col15.OptionsFilter.AllowFilter = False
        Me.Col15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col15.Visible = True
        Me.Col15.VisibleIndex = 17
        Me.Col15.Width = 102
        '
        'Col16
        '
        Me.Col16.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col16.AppearanceCell.Options.UseForeColor = True
        Me.Col16.AppearanceCell.Options.UseTextOptions = True
        Me.Col16.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col16.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col16.AppearanceHeader.Options.UseForeColor = True
        Me.Col16.AppearanceHeader.Options.UseTextOptions = True
        Me.Col16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col16.Caption = "16"
        Me.Col16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col16.FieldName = "16"
        Me.Col16.Name = "Col16"
        Me.Col16.OptionsColumn.AllowEdit = False
        Me.Col16.OptionsColumn.AllowFocus = False
        Me.Col16.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col16.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col16.OptionsColumn.ReadOnly = True
        Me.Col16.OptionsFilter.AllowAutoFilter = False
        Me.Col16.OptionsFilter.AllowFilter = False
        Me.Col16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col16.Visible = True
        Me.Col16.VisibleIndex = 18
        Me.Col16.Width = 102
        '
        'Col17
        '
        Me.Col17.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col17.AppearanceCell.Options.UseForeColor = True
        Me.Col17.AppearanceCell.Options.UseTextOptions = True
        Me.Col17.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col17.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col17.AppearanceHeader.Options.UseForeColor = True
        Me.Col17.AppearanceHeader.Options.UseTextOptions = True
        Me.Col17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col17.Caption = "17"
        Me.Col17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col17.FieldName = "17"
        Me.Col17.Name = "Col17"
        Me.Col17.OptionsColumn.AllowEdit = False
        Me.Col17.OptionsColumn.AllowFocus = False
        Me.Col17.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col17.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col17.OptionsColumn.ReadOnly = True
        Me.Col17.OptionsFilter.AllowAutoFilter = False
        Me.Col17.OptionsFilter.AllowFilter = False
        Me.Col17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col17.Visible = True
        Me.Col17.VisibleIndex = 19
        Me.Col17.Width = 102
        '
        'Col18
        '
        Me.Col18.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col18.AppearanceCell.Options.UseForeColor = True
        Me.Col18.AppearanceCell.Options.UseTextOptions = True
        Me.Col18.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col18.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col18.AppearanceHeader.Options.UseForeColor = True
        Me.Col18.AppearanceHeader.Options.UseTextOptions = True
        Me.Col18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col18.Caption = "18"
        Me.Col18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col18.FieldName = "18"
        Me.Col18.Name = "Col18"
        Me.Col18.OptionsColumn.AllowEdit = False
        Me.Col18.OptionsColumn.AllowFocus = False
        Me.Col18.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col18.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col18.OptionsColumn.ReadOnly = True
        Me.Col18.OptionsFilter.AllowAutoFilter = False
        Me.Col18.OptionsFilter.AllowFilter = False
        Me.Col18.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col18.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col18.Visible = True
        Me.Col18.VisibleIndex = 20
        Me.Col18.Width = 102
        '
        'Col19
        '
        Me.Col19.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col19.AppearanceCell.Options.UseForeColor = True
        Me.Col19.AppearanceCell.Options.UseTextOptions = True
        Me.Col19.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col19.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col19.AppearanceHeader.Options.UseForeColor = True
        Me.Col19.AppearanceHeader.Options.UseTextOptions = True
        Me.Col19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col19.Caption = "19"
        Me.Col19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col19.FieldName = "19"
        Me.Col19.Name = "Col19"
        Me.Col19.OptionsColumn.AllowEdit = False
        Me.Col19.OptionsColumn.AllowFocus = False
        Me.Col19.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col19.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col19.OptionsColumn.ReadOnly = True
        Me.Col19.OptionsFilter.AllowAutoFilter = False
        Me.Col19.OptionsFilter.AllowFilter = False
        Me.Col19.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col19.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col19.Visible = True
        Me.Col19.VisibleIndex = 21
        Me.Col19.Width = 102
        '
        'Col20
        '
        Me.Col20.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col20.AppearanceCell.Options.UseForeColor = True
        Me.Col20.AppearanceCell.Options.UseTextOptions = True
        Me.Col20.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col20.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col20.AppearanceHeader.Options.UseForeColor = True
        Me.Col20.AppearanceHeader.Options.UseTextOptions = True
        Me.Col20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col20.Caption = "20"
        Me.Col20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col20.FieldName = "20"
        Me.Col20.Name = "Col20"
        Me.Col20.OptionsColumn.AllowEdit = False
        Me.Col20.OptionsColumn.AllowFocus = False
        Me.Col20.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col20.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col20.OptionsColumn.ReadOnly = True
        Me.Col20.OptionsFilter.AllowAutoFilter = False
        Me.Col20.OptionsFilter.AllowFilter = False
        Me.Col20.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col20.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col20.Visible = True
        Me.Col20.VisibleIndex = 22
        Me.Col20.Width = 102
        '
        'Col21
        '
        Me.Col21.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col21.AppearanceCell.Options.UseForeColor = True
        Me.Col21.AppearanceCell.Options.UseTextOptions = True
        Me.Col21.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col21.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col21.AppearanceHeader.Options.UseForeColor = True
        Me.Col21.AppearanceHeader.Options.UseTextOptions = True
        Me.Col21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col21.Caption = "21"
        Me.Col21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col21.FieldName = "21"
        Me.Col21.Name = "Col21"
        Me.Col21.OptionsColumn.AllowEdit = False
        Me.Col21.OptionsColumn.AllowFocus = False
        Me.Col21.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col21.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col21.OptionsColumn.ReadOnly = True
        Me.Col21.OptionsFilter.AllowAutoFilter = False
        Me.Col21.OptionsFilter.AllowFilter = False
        Me.Col21.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col21.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col21.Visible = True
        Me.Col21.VisibleIndex = 23
        Me.Col21.Width = 102
        '
        'Col22
        '
        Me.Col22.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col22.AppearanceCell.Options.UseForeColor = True
        Me.Col22.AppearanceCell.Options.UseTextOptions = True
        Me.Col22.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col22.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col22.AppearanceHeader.Options.UseForeColor = True
        Me.Col22.AppearanceHeader.Options.UseTextOptions = True
        Me.Col22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col22.Caption = "22"
        Me.Col22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col22.FieldName = "22"
        Me.Col22.Name = "Col22"
        Me.Col22.OptionsColumn.AllowEdit = False
        Me.Col22.OptionsColumn.AllowFocus = False
        Me.Col22.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col22.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col22.OptionsColumn.ReadOnly = True
        Me.Col22.OptionsFilter.AllowAutoFilter = False
        Me.Col22.OptionsFilter.AllowFilter = False
        Me.Col22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col22.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col22.Visible = True
        Me.Col22.VisibleIndex = 24
        Me.Col22.Width = 102
        '
        'Col23
        '
        Me.Col23.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col23.AppearanceCell.Options.UseForeColor = True
        Me.Col23.AppearanceCell.Options.UseTextOptions = True
        Me.Col23.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col23.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col23.AppearanceHeader.Options.UseForeColor = True
        Me.Col23.AppearanceHeader.Options.UseTextOptions = True
        Me.Col23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col23.Caption = "23"
        Me.Col23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col23.FieldName = "23"
        Me.Col23.Name = "Col23"
        Me.Col23.OptionsColumn.AllowEdit = False
        Me.Col23.OptionsColumn.AllowFocus = False
        Me.Col23.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col23.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col23.OptionsColumn.ReadOnly = True
        Me.Col23.OptionsFilter.AllowAutoFilter = False
        Me.Col23.OptionsFilter.AllowFilter = False
        Me.Col23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col23.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Col23.Visible = True
        Me.Col23.VisibleIndex = 25
        Me.Col23.Width = 102
        '
        'ColTotalDia
        '
        Me.ColTotalDia.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTotalDia.AppearanceCell.Options.UseForeColor = True
        Me.ColTotalDia.AppearanceCell.Options.UseTextOptions = True
        Me.ColTotalDia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColTotalDia.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTotalDia.AppearanceHeader.Options.UseForeColor = True
        Me.ColTotalDia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTotalDia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTotalDia.Caption = "Total"
        Me.ColTotalDia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColTotalDia.FieldName = "Total"
        Me.ColTotalDia.Name = "ColTotalDia"
        Me.ColTotalDia.OptionsColumn.AllowEdit = False
        Me.ColTotalDia.OptionsColumn.AllowFocus = False
        Me.ColTotalDia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTotalDia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTotalDia.OptionsColumn.ReadOnly = True
        Me.ColTotalDia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColTotalDia.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.ColTotalDia.Visible = True
        Me.ColTotalDia.VisibleIndex = 26
        Me.ColTotalDia.Width = 102
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelSubgrupos)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 594)
        Me.StiOutlookBarInfosProdutos.TabIndex = 441
        '
        'OutlookPanelSubgrupos
        '
        Me.OutlookPanelSubgrupos.Collapsed = False
        Me.OutlookPanelSubgrupos.Controls.Add(Me.StiButton1)
        Me.OutlookPanelSubgrupos.Controls.Add(Me.GridControlSubgrupos)
        Me.OutlookPanelSubgrupos.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSubgrupos.Location = New System.Drawing.Point(0, 700)
        Me.OutlookPanelSubgrupos.Name = "OutlookPanelSubgrupos"
        Me.OutlookPanelSubgrupos.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelSubgrupos.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelSubgrupos.TabIndex = 4
        Me.OutlookPanelSubgrupos.Text = "Subgrupos"
        '
        'StiButton1
        '
        Me.StiButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.Image = Nothing
        Me.StiButton1.Location = New System.Drawing.Point(133, 32)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.Size = New System.Drawing.Size(112, 22)
        Me.StiButton1.TabIndex = 30
        Me.StiButton1.Text = "[x] Marcar"
        Me.StiButton1.UseVisualStyleBackColor = False
        '
        'GridControlSubgrupos
        '
        Me.GridControlSubgrupos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlSubgrupos.Location = New System.Drawing.Point(7, 56)
        Me.GridControlSubgrupos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlSubgrupos.MainView = Me.GridViewSubgrupos
        Me.GridControlSubgrupos.Name = "GridControlSubgrupos"
        Me.GridControlSubgrupos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit1})
        Me.GridControlSubgrupos.Size = New System.Drawing.Size(237, 272)
        Me.GridControlSubgrupos.TabIndex = 29
        Me.GridControlSubgrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSubgrupos, Me.GridView4})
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
        Me.GridViewSubgrupos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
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
        Me.GridViewSubgrupos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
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
        Me.GridViewSubgrupos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.GridViewSubgrupos.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.GridViewSubgrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewSubgrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCheck, Me.GridColumn8})
        Me.GridViewSubgrupos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewSubgrupos.GridControl = Me.GridControlSubgrupos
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
        Me.GridViewSubgrupos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewSubgrupos.OptionsView.ShowIndicator = False
        Me.GridViewSubgrupos.PaintStyleName = "Style3D"
        '
        'colCheck
        '
        Me.colCheck.AppearanceCell.Options.UseTextOptions = True
        Me.colCheck.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCheck.AppearanceHeader.Options.UseTextOptions = True
        Me.colCheck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCheck.Caption = "[x]"
        Me.colCheck.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colCheck.FieldName = "colCheck"
        Me.colCheck.Name = "colCheck"
        Me.colCheck.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCheck.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCheck.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colCheck.Visible = True
        Me.colCheck.VisibleIndex = 0
        Me.colCheck.Width = 105
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueGrayed = CType(False, Object)
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Subgrupo"
        Me.GridColumn8.FieldName = "Subgrupo"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 513
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControlSubgrupos
        Me.GridView4.Name = "GridView4"
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
        Me.OutlookPanelLojas.Controls.Add(Me.GroupBox3)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 362)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(253, 338)
        Me.OutlookPanelLojas.TabIndex = 3
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'btMarcarTodos
        '
        Me.btMarcarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Image = Nothing
        Me.btMarcarTodos.Location = New System.Drawing.Point(135, 80)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodos.TabIndex = 28
        Me.btMarcarTodos.Text = "[x] Marcar"
        Me.btMarcarTodos.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkGeral)
        Me.GroupBox3.Controls.Add(Me.chkLoja)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 48)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Visualização"
        '
        'chkGeral
        '
        Me.chkGeral.Checked = True
        Me.chkGeral.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeral.ForeColor = System.Drawing.Color.Navy
        Me.chkGeral.Location = New System.Drawing.Point(88, 16)
        Me.chkGeral.Name = "chkGeral"
        Me.chkGeral.Size = New System.Drawing.Size(104, 24)
        Me.chkGeral.TabIndex = 1
        Me.chkGeral.TabStop = True
        Me.chkGeral.Text = "Geral"
        '
        'chkLoja
        '
        Me.chkLoja.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkLoja.ForeColor = System.Drawing.Color.Navy
        Me.chkLoja.Location = New System.Drawing.Point(16, 16)
        Me.chkLoja.Name = "chkLoja"
        Me.chkLoja.Size = New System.Drawing.Size(72, 24)
        Me.chkLoja.TabIndex = 0
        Me.chkLoja.Text = "por Loja"
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.Location = New System.Drawing.Point(9, 104)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridViewLojas
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(237, 224)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLojas, Me.GridView6})
        '
        'GridViewLojas
        '
        Me.GridViewLojas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewLojas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewLojas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLojas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewLojas.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewLojas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewLojas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewLojas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewLojas.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewLojas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewLojas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewLojas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewLojas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewLojas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridViewLojas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLojas.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewLojas.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewLojas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewLojas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewLojas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLojas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewLojas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewLojas.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewLojas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewLojas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewLojas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewLojas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewLojas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLojas.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.OddRow.Options.UseFont = True
        Me.GridViewLojas.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewLojas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewLojas.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridViewLojas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewLojas.Appearance.Row.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.Row.Options.UseFont = True
        Me.GridViewLojas.Appearance.Row.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewLojas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewLojas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewLojas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewLojas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewLojas.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewLojas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridViewLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewLojas.GridControl = Me.GridControlLojas
        Me.GridViewLojas.GroupCount = 2
        Me.GridViewLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewLojas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewLojas.GroupRowHeight = 0
        Me.GridViewLojas.Name = "GridViewLojas"
        Me.GridViewLojas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewLojas.OptionsNavigation.UseTabKey = False
        Me.GridViewLojas.OptionsPrint.PrintDetails = True
        Me.GridViewLojas.OptionsPrint.PrintFilterInfo = True
        Me.GridViewLojas.OptionsPrint.PrintPreview = True
        Me.GridViewLojas.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewLojas.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewLojas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewLojas.OptionsView.ShowIndicator = False
        Me.GridViewLojas.PaintStyleName = "Style3D"
        Me.GridViewLojas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "[x]"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 105
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GridColumn3.Caption = "Código"
        Me.GridColumn3.FieldName = "Código Loja"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 225
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Loja"
        Me.GridColumn4.FieldName = "Nome Loja"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 513
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Cidade"
        Me.GridColumn5.FieldName = "Cidade"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Width = 55
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "UF"
        Me.GridColumn6.FieldName = "Estado"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Width = 24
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
        Me.GridView6.GridControl = Me.GridControlLojas
        Me.GridView6.Name = "GridView6"
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox4)
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label1)
        Me.OutlookPanelPeriodo.Controls.Add(Me.btnFiltrar)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(253, 362)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Filtros"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPorQuantidade)
        Me.GroupBox2.Controls.Add(Me.chkPorValor)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 48)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Tipo Consulta"
        '
        'chkPorQuantidade
        '
        Me.chkPorQuantidade.Checked = True
        Me.chkPorQuantidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorQuantidade.ForeColor = System.Drawing.Color.Navy
        Me.chkPorQuantidade.Location = New System.Drawing.Point(104, 16)
        Me.chkPorQuantidade.Name = "chkPorQuantidade"
        Me.chkPorQuantidade.Size = New System.Drawing.Size(104, 24)
        Me.chkPorQuantidade.TabIndex = 1
        Me.chkPorQuantidade.TabStop = True
        Me.chkPorQuantidade.Text = " por Quantidade"
        '
        'chkPorValor
        '
        Me.chkPorValor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorValor.ForeColor = System.Drawing.Color.Navy
        Me.chkPorValor.Location = New System.Drawing.Point(16, 16)
        Me.chkPorValor.Name = "chkPorValor"
        Me.chkPorValor.Size = New System.Drawing.Size(72, 24)
        Me.chkPorValor.TabIndex = 0
        Me.chkPorValor.Text = " por Valor"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkInibirHoras)
        Me.GroupBox4.Controls.Add(Me.chkTotalizadorParcial)
        Me.GroupBox4.Controls.Add(Me.chkEsconderColunasZeradas)
        Me.GroupBox4.Controls.Add(Me.chkPorDataCaixa)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 240)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 112)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Visualização"
        '
        'chkInibirHoras
        '
        Me.chkInibirHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInibirHoras.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkInibirHoras.ForeColor = System.Drawing.Color.Navy
        Me.chkInibirHoras.Image = Nothing
        Me.chkInibirHoras.Location = New System.Drawing.Point(16, 88)
        Me.chkInibirHoras.Name = "chkInibirHoras"
        Me.chkInibirHoras.Size = New System.Drawing.Size(176, 16)
        Me.chkInibirHoras.TabIndex = 31
        Me.chkInibirHoras.Text = " Inibir horas (apenas totalizar)"
        '
        'chkTotalizadorParcial
        '
        Me.chkTotalizadorParcial.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkTotalizadorParcial.ForeColor = System.Drawing.Color.Navy
        Me.chkTotalizadorParcial.Image = Nothing
        Me.chkTotalizadorParcial.Location = New System.Drawing.Point(16, 40)
        Me.chkTotalizadorParcial.Name = "chkTotalizadorParcial"
        Me.chkTotalizadorParcial.Size = New System.Drawing.Size(120, 16)
        Me.chkTotalizadorParcial.TabIndex = 25
        Me.chkTotalizadorParcial.Text = " Totalizador Parcial"
        '
        'chkEsconderColunasZeradas
        '
        Me.chkEsconderColunasZeradas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEsconderColunasZeradas.Checked = True
        Me.chkEsconderColunasZeradas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEsconderColunasZeradas.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkEsconderColunasZeradas.ForeColor = System.Drawing.Color.Navy
        Me.chkEsconderColunasZeradas.Image = Nothing
        Me.chkEsconderColunasZeradas.Location = New System.Drawing.Point(16, 64)
        Me.chkEsconderColunasZeradas.Name = "chkEsconderColunasZeradas"
        Me.chkEsconderColunasZeradas.Size = New System.Drawing.Size(152, 16)
        Me.chkEsconderColunasZeradas.TabIndex = 30
        Me.chkEsconderColunasZeradas.Text = " Esconder Colunas (0,00)"
        '
        'chkPorDataCaixa
        '
        Me.chkPorDataCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPorDataCaixa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorDataCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkPorDataCaixa.Image = Nothing
        Me.chkPorDataCaixa.Location = New System.Drawing.Point(16, 16)
        Me.chkPorDataCaixa.Name = "chkPorDataCaixa"
        Me.chkPorDataCaixa.Size = New System.Drawing.Size(128, 16)
        Me.chkPorDataCaixa.TabIndex = 29
        Me.chkPorDataCaixa.Text = " Por Data Caixa"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkProduto)
        Me.GroupBox1.Controls.Add(Me.chkGrupo)
        Me.GroupBox1.Controls.Add(Me.chkFornecedor)
        Me.GroupBox1.Controls.Add(Me.chkPeriodo)
        Me.GroupBox1.Controls.Add(Me.chkCaixa)
        Me.GroupBox1.Controls.Add(Me.chkData)
        Me.GroupBox1.Controls.Add(Me.chkSubgrupo)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(239, 112)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Colunas/Agrupamentos "
        '
        'chkProduto
        '
        Me.chkProduto.Checked = True
        Me.chkProduto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkProduto.ForeColor = System.Drawing.Color.Navy
        Me.chkProduto.Image = Nothing
        Me.chkProduto.Location = New System.Drawing.Point(16, 16)
        Me.chkProduto.Name = "chkProduto"
        Me.chkProduto.Size = New System.Drawing.Size(72, 16)
        Me.chkProduto.TabIndex = 23
        Me.chkProduto.Text = " Produto"
        '
        'chkGrupo
        '
        Me.chkGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkGrupo.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupo.Image = Nothing
        Me.chkGrupo.Location = New System.Drawing.Point(16, 40)
        Me.chkGrupo.Name = "chkGrupo"
        Me.chkGrupo.Size = New System.Drawing.Size(64, 16)
        Me.chkGrupo.TabIndex = 21
        Me.chkGrupo.Text = " Grupo"
        '
        'chkFornecedor
        '
        Me.chkFornecedor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor.Image = Nothing
        Me.chkFornecedor.Location = New System.Drawing.Point(104, 16)
        Me.chkFornecedor.Name = "chkFornecedor"
        Me.chkFornecedor.Size = New System.Drawing.Size(112, 16)
        Me.chkFornecedor.TabIndex = 20
        Me.chkFornecedor.Text = " Fornecedor"
        '
        'chkPeriodo
        '
        Me.chkPeriodo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.chkPeriodo.Image = Nothing
        Me.chkPeriodo.Location = New System.Drawing.Point(16, 88)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Size = New System.Drawing.Size(88, 16)
        Me.chkPeriodo.TabIndex = 19
        Me.chkPeriodo.Text = " Periodo"
        '
        'chkCaixa
        '
        Me.chkCaixa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkCaixa.Image = Nothing
        Me.chkCaixa.Location = New System.Drawing.Point(104, 40)
        Me.chkCaixa.Name = "chkCaixa"
        Me.chkCaixa.Size = New System.Drawing.Size(56, 16)
        Me.chkCaixa.TabIndex = 18
        Me.chkCaixa.Text = " Caixa"
        '
        'chkData
        '
        Me.chkData.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkData.ForeColor = System.Drawing.Color.Navy
        Me.chkData.Image = Nothing
        Me.chkData.Location = New System.Drawing.Point(104, 64)
        Me.chkData.Name = "chkData"
        Me.chkData.Size = New System.Drawing.Size(112, 16)
        Me.chkData.TabIndex = 17
        Me.chkData.Text = " Data"
        '
        'chkSubgrupo
        '
        Me.chkSubgrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupo.Image = Nothing
        Me.chkSubgrupo.Location = New System.Drawing.Point(16, 64)
        Me.chkSubgrupo.Name = "chkSubgrupo"
        Me.chkSubgrupo.Size = New System.Drawing.Size(72, 16)
        Me.chkSubgrupo.TabIndex = 22
        Me.chkSubgrupo.Text = " Subgrupo"
        '
        'txtDataFim
        '
        Me.txtDataFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(100, 48)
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
        Me.txtDataFim.Size = New System.Drawing.Size(84, 20)
        Me.txtDataFim.TabIndex = 1
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 48)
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
        Me.txtDataInicio.Size = New System.Drawing.Size(84, 20)
        Me.txtDataInicio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(98, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Inicio"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btnFiltrar.Image = Nothing
        Me.btnFiltrar.Location = New System.Drawing.Point(188, 46)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(59, 22)
        Me.btnFiltrar.TabIndex = 26
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.UseVisualStyleBackColor = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuImprime, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTXT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 50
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
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprimir"
        Me.btnMenuImprime.Id = 33
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 41
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 42
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHtml
        '
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 43
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        '
        'btnMenuExportaTXT
        '
        Me.btnMenuExportaTXT.Caption = "Txt"
        Me.btnMenuExportaTXT.Id = 44
        Me.btnMenuExportaTXT.Name = "btnMenuExportaTXT"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 658)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 621)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 621)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(325, 312)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 510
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
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 641)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 511
        Me.lblRodape.Text = "F2 - Imprime"
        '
        'FRM_Relatorio_Produto_Por_Hora
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 658)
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
        Me.Name = "FRM_Relatorio_Produto_Por_Hora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Vendas por Data/Hora"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelSubgrupos.ResumeLayout(False)
        CType(Me.GridControlSubgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSubgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelLojas.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
