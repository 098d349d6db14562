Partial Class FRM_RelatorioDebitoAutomatico
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_RelatorioDebitoAutomatico))
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.btMarcarTodasLoja = New Stimulsoft.Controls.StiButton()
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl()
        Me.gvLojas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookPanel1 = New Stimulsoft.Controls.StiOutlookPanel()
        Me.btnMarcarTodasContas = New Stimulsoft.Controls.StiButton()
        Me.GridControlContas = New DevExpress.XtraGrid.GridControl()
        Me.gvContas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNomeConta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAgencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCorrente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkAgrupamentoNSARetorno = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgrupamentoNSARemessa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgrupamentoLoja = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoConciliado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConciliado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDataVencimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDataRemessa = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridDados = New DevExpress.XtraGrid.GridControl()
        Me.gvDados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColConta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDocumento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataRemessa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataVencimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataConciliacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNSARemessa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNSARetorno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPeriodo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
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
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookPanel1.SuspendLayout()
        CType(Me.GridControlContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkAgrupamentoNSARetorno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgrupamentoNSARemessa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgrupamentoLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoConciliado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConciliado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDataVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDataRemessa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPanel1)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(664, 43)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(352, 685)
        Me.StiOutlookBarInfosProdutos.TabIndex = 449
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodasLoja)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 433)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(335, 300)
        Me.OutlookPanelLojas.TabIndex = 4
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'btMarcarTodasLoja
        '
        Me.btMarcarTodasLoja.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodasLoja.Image = Nothing
        Me.btMarcarTodasLoja.Location = New System.Drawing.Point(218, 31)
        Me.btMarcarTodasLoja.Name = "btMarcarTodasLoja"
        Me.btMarcarTodasLoja.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodasLoja.TabIndex = 0
        Me.btMarcarTodasLoja.Text = "Marcar Todas"
        Me.btMarcarTodasLoja.UseVisualStyleBackColor = False
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.Location = New System.Drawing.Point(11, 59)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.gvLojas
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControlLojas.Size = New System.Drawing.Size(319, 236)
        Me.GridControlLojas.TabIndex = 2
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLojas, Me.GridView5})
        '
        'gvLojas
        '
        Me.gvLojas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvLojas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvLojas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.Empty.Options.UseBackColor = True
        Me.gvLojas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.EvenRow.Options.UseFont = True
        Me.gvLojas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvLojas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvLojas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvLojas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvLojas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvLojas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvLojas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvLojas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvLojas.Appearance.GroupRow.Options.UseFont = True
        Me.gvLojas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvLojas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvLojas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvLojas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvLojas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvLojas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvLojas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvLojas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvLojas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvLojas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.OddRow.Options.UseFont = True
        Me.gvLojas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvLojas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvLojas.Appearance.Preview.Options.UseBackColor = True
        Me.gvLojas.Appearance.Preview.Options.UseForeColor = True
        Me.gvLojas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvLojas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvLojas.Appearance.Row.Options.UseBackColor = True
        Me.gvLojas.Appearance.Row.Options.UseFont = True
        Me.gvLojas.Appearance.Row.Options.UseForeColor = True
        Me.gvLojas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvLojas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvLojas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvLojas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvLojas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvLojas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvLojas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvLojas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gvLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.gvLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvLojas.GridControl = Me.GridControlLojas
        Me.gvLojas.GroupCount = 2
        Me.gvLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvLojas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvLojas.GroupRowHeight = 0
        Me.gvLojas.Name = "gvLojas"
        Me.gvLojas.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvLojas.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvLojas.OptionsNavigation.UseTabKey = False
        Me.gvLojas.OptionsPrint.PrintDetails = True
        Me.gvLojas.OptionsPrint.PrintFilterInfo = True
        Me.gvLojas.OptionsPrint.PrintPreview = True
        Me.gvLojas.OptionsView.EnableAppearanceEvenRow = True
        Me.gvLojas.OptionsView.EnableAppearanceOddRow = True
        Me.gvLojas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvLojas.OptionsView.ShowIndicator = False
        Me.gvLojas.PaintStyleName = "Style3D"
        Me.gvLojas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "X"
        Me.GridColumn7.FieldName = "Marcar"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 105
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn8.Caption = "Cód."
        Me.GridColumn8.FieldName = "Código Loja"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 225
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Loja"
        Me.GridColumn9.FieldName = "Nome Loja"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn9.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 513
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Cidade"
        Me.GridColumn10.FieldName = "Cidade"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 55
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "UF"
        Me.GridColumn11.FieldName = "Estado"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 24
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.Name = "GridView5"
        '
        'StiOutlookPanel1
        '
        Me.StiOutlookPanel1.Collapsed = True
        Me.StiOutlookPanel1.Controls.Add(Me.btnMarcarTodasContas)
        Me.StiOutlookPanel1.Controls.Add(Me.GridControlContas)
        Me.StiOutlookPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookPanel1.Location = New System.Drawing.Point(0, 181)
        Me.StiOutlookPanel1.Name = "StiOutlookPanel1"
        Me.StiOutlookPanel1.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.StiOutlookPanel1.Size = New System.Drawing.Size(335, 252)
        Me.StiOutlookPanel1.TabIndex = 3
        Me.StiOutlookPanel1.Text = "Contas"
        '
        'btnMarcarTodasContas
        '
        Me.btnMarcarTodasContas.BackColor = System.Drawing.Color.Transparent
        Me.btnMarcarTodasContas.Image = Nothing
        Me.btnMarcarTodasContas.Location = New System.Drawing.Point(220, 25)
        Me.btnMarcarTodasContas.Name = "btnMarcarTodasContas"
        Me.btnMarcarTodasContas.Size = New System.Drawing.Size(112, 22)
        Me.btnMarcarTodasContas.TabIndex = 10
        Me.btnMarcarTodasContas.Text = "Marcar Todas"
        Me.btnMarcarTodasContas.UseVisualStyleBackColor = False
        '
        'GridControlContas
        '
        Me.GridControlContas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlContas.Location = New System.Drawing.Point(11, 53)
        Me.GridControlContas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlContas.MainView = Me.gvContas
        Me.GridControlContas.Name = "GridControlContas"
        Me.GridControlContas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlContas.Size = New System.Drawing.Size(319, 193)
        Me.GridControlContas.TabIndex = 9
        Me.GridControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvContas, Me.GridView1})
        '
        'gvContas
        '
        Me.gvContas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvContas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvContas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvContas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvContas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvContas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvContas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvContas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvContas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvContas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvContas.Appearance.Empty.Options.UseBackColor = True
        Me.gvContas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvContas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvContas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvContas.Appearance.EvenRow.Options.UseFont = True
        Me.gvContas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvContas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvContas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvContas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvContas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvContas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvContas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvContas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvContas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvContas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvContas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvContas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvContas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvContas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvContas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvContas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvContas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvContas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvContas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvContas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvContas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvContas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvContas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvContas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvContas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvContas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvContas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvContas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvContas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvContas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvContas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvContas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvContas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvContas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvContas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvContas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvContas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvContas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvContas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvContas.Appearance.GroupRow.Options.UseFont = True
        Me.gvContas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvContas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvContas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvContas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvContas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvContas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvContas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvContas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvContas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvContas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvContas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvContas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvContas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvContas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvContas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvContas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvContas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvContas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvContas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvContas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvContas.Appearance.OddRow.Options.UseFont = True
        Me.gvContas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvContas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvContas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvContas.Appearance.Preview.Options.UseBackColor = True
        Me.gvContas.Appearance.Preview.Options.UseForeColor = True
        Me.gvContas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvContas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvContas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvContas.Appearance.Row.Options.UseBackColor = True
        Me.gvContas.Appearance.Row.Options.UseFont = True
        Me.gvContas.Appearance.Row.Options.UseForeColor = True
        Me.gvContas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvContas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvContas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvContas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvContas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvContas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvContas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvContas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvContas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gvContas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColCodigo, Me.ColNomeConta, Me.ColAgencia, Me.ColCorrente})
        Me.gvContas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvContas.GridControl = Me.GridControlContas
        Me.gvContas.GroupCount = 1
        Me.gvContas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvContas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvContas.GroupRowHeight = 0
        Me.gvContas.Name = "gvContas"
        Me.gvContas.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvContas.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvContas.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvContas.OptionsNavigation.UseTabKey = False
        Me.gvContas.OptionsPrint.PrintDetails = True
        Me.gvContas.OptionsPrint.PrintFilterInfo = True
        Me.gvContas.OptionsPrint.PrintPreview = True
        Me.gvContas.OptionsView.EnableAppearanceEvenRow = True
        Me.gvContas.OptionsView.EnableAppearanceOddRow = True
        Me.gvContas.OptionsView.ShowGroupPanel = False
        Me.gvContas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvContas.OptionsView.ShowIndicator = False
        Me.gvContas.PaintStyleName = "Style3D"
        Me.gvContas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColAgencia, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.Caption = "X"
        Me.ColMarcar.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColMarcar.OptionsColumn.AllowMove = False
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 0
        Me.ColMarcar.Width = 61
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Cód."
        Me.ColCodigo.FieldName = "Código"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowMove = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Width = 114
        '
        'ColNomeConta
        '
        Me.ColNomeConta.Caption = "Conta"
        Me.ColNomeConta.FieldName = "Conta"
        Me.ColNomeConta.Name = "ColNomeConta"
        Me.ColNomeConta.OptionsColumn.AllowEdit = False
        Me.ColNomeConta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColNomeConta.OptionsColumn.AllowMove = False
        Me.ColNomeConta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNomeConta.OptionsColumn.ReadOnly = True
        Me.ColNomeConta.Visible = True
        Me.ColNomeConta.VisibleIndex = 1
        Me.ColNomeConta.Width = 114
        '
        'ColAgencia
        '
        Me.ColAgencia.Caption = "Ag."
        Me.ColAgencia.FieldName = "Agencia"
        Me.ColAgencia.Name = "ColAgencia"
        Me.ColAgencia.OptionsColumn.AllowEdit = False
        Me.ColAgencia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAgencia.OptionsColumn.AllowMove = False
        Me.ColAgencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColAgencia.OptionsColumn.ReadOnly = True
        Me.ColAgencia.Width = 57
        '
        'ColCorrente
        '
        Me.ColCorrente.Caption = "Conta Corrente"
        Me.ColCorrente.FieldName = "Conta Corrente"
        Me.ColCorrente.Name = "ColCorrente"
        Me.ColCorrente.OptionsColumn.AllowEdit = False
        Me.ColCorrente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCorrente.OptionsColumn.AllowMove = False
        Me.ColCorrente.OptionsColumn.ReadOnly = True
        Me.ColCorrente.Visible = True
        Me.ColCorrente.VisibleIndex = 2
        Me.ColCorrente.Width = 159
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControlContas
        Me.GridView1.Name = "GridView1"
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Controls.Add(Me.chkNaoConciliado)
        Me.OutlookPanelPeriodo.Controls.Add(Me.chkConciliado)
        Me.OutlookPanelPeriodo.Controls.Add(Me.chkDataVencimento)
        Me.OutlookPanelPeriodo.Controls.Add(Me.chkDataRemessa)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(335, 181)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAgrupamentoNSARetorno)
        Me.GroupBox1.Controls.Add(Me.chkAgrupamentoNSARemessa)
        Me.GroupBox1.Controls.Add(Me.chkAgrupamentoLoja)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(325, 50)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Agrupamento"
        '
        'chkAgrupamentoNSARetorno
        '
        Me.chkAgrupamentoNSARetorno.Location = New System.Drawing.Point(174, 20)
        Me.chkAgrupamentoNSARetorno.Name = "chkAgrupamentoNSARetorno"
        Me.chkAgrupamentoNSARetorno.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupamentoNSARetorno.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAgrupamentoNSARetorno.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupamentoNSARetorno.Properties.Appearance.Options.UseForeColor = True
        Me.chkAgrupamentoNSARetorno.Properties.Caption = "NSA Retorno"
        Me.chkAgrupamentoNSARetorno.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAgrupamentoNSARetorno.Size = New System.Drawing.Size(103, 22)
        Me.chkAgrupamentoNSARetorno.TabIndex = 14
        '
        'chkAgrupamentoNSARemessa
        '
        Me.chkAgrupamentoNSARemessa.Location = New System.Drawing.Point(68, 20)
        Me.chkAgrupamentoNSARemessa.Name = "chkAgrupamentoNSARemessa"
        Me.chkAgrupamentoNSARemessa.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupamentoNSARemessa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAgrupamentoNSARemessa.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupamentoNSARemessa.Properties.Appearance.Options.UseForeColor = True
        Me.chkAgrupamentoNSARemessa.Properties.Caption = "NSA Remessa"
        Me.chkAgrupamentoNSARemessa.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAgrupamentoNSARemessa.Size = New System.Drawing.Size(100, 22)
        Me.chkAgrupamentoNSARemessa.TabIndex = 13
        '
        'chkAgrupamentoLoja
        '
        Me.chkAgrupamentoLoja.Location = New System.Drawing.Point(6, 20)
        Me.chkAgrupamentoLoja.Name = "chkAgrupamentoLoja"
        Me.chkAgrupamentoLoja.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupamentoLoja.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAgrupamentoLoja.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupamentoLoja.Properties.Appearance.Options.UseForeColor = True
        Me.chkAgrupamentoLoja.Properties.Caption = "Loja"
        Me.chkAgrupamentoLoja.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAgrupamentoLoja.Size = New System.Drawing.Size(56, 22)
        Me.chkAgrupamentoLoja.TabIndex = 12
        '
        'chkNaoConciliado
        '
        Me.chkNaoConciliado.EditValue = True
        Me.chkNaoConciliado.Location = New System.Drawing.Point(118, 97)
        Me.chkNaoConciliado.Name = "chkNaoConciliado"
        Me.chkNaoConciliado.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoConciliado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoConciliado.Properties.Appearance.Options.UseFont = True
        Me.chkNaoConciliado.Properties.Appearance.Options.UseForeColor = True
        Me.chkNaoConciliado.Properties.Caption = "Não Conciliado"
        Me.chkNaoConciliado.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkNaoConciliado.Size = New System.Drawing.Size(103, 22)
        Me.chkNaoConciliado.TabIndex = 11
        '
        'chkConciliado
        '
        Me.chkConciliado.EditValue = True
        Me.chkConciliado.Location = New System.Drawing.Point(9, 97)
        Me.chkConciliado.Name = "chkConciliado"
        Me.chkConciliado.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConciliado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConciliado.Properties.Appearance.Options.UseFont = True
        Me.chkConciliado.Properties.Appearance.Options.UseForeColor = True
        Me.chkConciliado.Properties.Caption = "Conciliado"
        Me.chkConciliado.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkConciliado.Size = New System.Drawing.Size(103, 22)
        Me.chkConciliado.TabIndex = 10
        '
        'chkDataVencimento
        '
        Me.chkDataVencimento.Location = New System.Drawing.Point(118, 69)
        Me.chkDataVencimento.Name = "chkDataVencimento"
        Me.chkDataVencimento.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataVencimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkDataVencimento.Properties.Appearance.Options.UseFont = True
        Me.chkDataVencimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkDataVencimento.Properties.Caption = "Data Vencimento"
        Me.chkDataVencimento.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkDataVencimento.Size = New System.Drawing.Size(112, 22)
        Me.chkDataVencimento.TabIndex = 9
        '
        'chkDataRemessa
        '
        Me.chkDataRemessa.EditValue = True
        Me.chkDataRemessa.Location = New System.Drawing.Point(9, 69)
        Me.chkDataRemessa.Name = "chkDataRemessa"
        Me.chkDataRemessa.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataRemessa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkDataRemessa.Properties.Appearance.Options.UseFont = True
        Me.chkDataRemessa.Properties.Appearance.Options.UseForeColor = True
        Me.chkDataRemessa.Properties.Caption = "Data Remessa"
        Me.chkDataRemessa.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkDataRemessa.Size = New System.Drawing.Size(103, 22)
        Me.chkDataRemessa.TabIndex = 8
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(114, 43)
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
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(8, 43)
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(113, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(216, 40)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Início"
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
        Me.PanelControl1.Controls.Add(Me.GridDados)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(658, 685)
        Me.PanelControl1.TabIndex = 448
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(217, 238)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridDados
        '
        Me.GridDados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridDados.Location = New System.Drawing.Point(5, 3)
        Me.GridDados.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridDados.MainView = Me.gvDados
        Me.GridDados.Name = "GridDados"
        Me.GridDados.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GridDados.Size = New System.Drawing.Size(648, 679)
        Me.GridDados.TabIndex = 447
        Me.GridDados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDados, Me.GridView3})
        '
        'gvDados
        '
        Me.gvDados.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvDados.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvDados.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvDados.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvDados.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvDados.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvDados.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvDados.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvDados.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvDados.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvDados.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvDados.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvDados.Appearance.Empty.Options.UseBackColor = True
        Me.gvDados.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvDados.Appearance.EvenRow.Options.UseFont = True
        Me.gvDados.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvDados.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvDados.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvDados.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvDados.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvDados.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvDados.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvDados.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvDados.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvDados.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvDados.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvDados.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvDados.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvDados.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvDados.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.gvDados.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvDados.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvDados.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvDados.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvDados.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvDados.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvDados.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvDados.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gvDados.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvDados.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvDados.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvDados.Appearance.FooterPanel.Options.UseFont = True
        Me.gvDados.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvDados.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvDados.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvDados.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvDados.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvDados.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.gvDados.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvDados.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvDados.Appearance.GroupFooter.Options.UseFont = True
        Me.gvDados.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvDados.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvDados.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.gvDados.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvDados.Appearance.GroupPanel.Options.UseFont = True
        Me.gvDados.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvDados.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvDados.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvDados.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvDados.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvDados.Appearance.GroupRow.Options.UseFont = True
        Me.gvDados.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvDados.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvDados.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvDados.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gvDados.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvDados.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvDados.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvDados.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvDados.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvDados.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvDados.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvDados.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvDados.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvDados.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvDados.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvDados.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.OddRow.Options.UseBackColor = True
        Me.gvDados.Appearance.OddRow.Options.UseFont = True
        Me.gvDados.Appearance.OddRow.Options.UseForeColor = True
        Me.gvDados.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvDados.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvDados.Appearance.Preview.Options.UseBackColor = True
        Me.gvDados.Appearance.Preview.Options.UseForeColor = True
        Me.gvDados.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvDados.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvDados.Appearance.Row.Options.UseBackColor = True
        Me.gvDados.Appearance.Row.Options.UseFont = True
        Me.gvDados.Appearance.Row.Options.UseForeColor = True
        Me.gvDados.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvDados.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvDados.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvDados.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvDados.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvDados.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvDados.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvDados.Appearance.VertLine.Options.UseBackColor = True
        Me.gvDados.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.gvDados.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvDados.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gvDados.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gvDados.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gvDados.AppearancePrint.FilterPanel.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gvDados.AppearancePrint.FooterPanel.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gvDados.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gvDados.AppearancePrint.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gvDados.AppearancePrint.GroupRow.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gvDados.AppearancePrint.HeaderPanel.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.Lines.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.Lines.Options.UseFont = True
        Me.gvDados.AppearancePrint.Lines.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Gainsboro
        Me.gvDados.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvDados.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gvDados.AppearancePrint.OddRow.Options.UseFont = True
        Me.gvDados.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvDados.AppearancePrint.Preview.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.Preview.Options.UseFont = True
        Me.gvDados.AppearancePrint.Preview.Options.UseForeColor = True
        Me.gvDados.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gvDados.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.gvDados.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.gvDados.AppearancePrint.Row.Options.UseBackColor = True
        Me.gvDados.AppearancePrint.Row.Options.UseFont = True
        Me.gvDados.AppearancePrint.Row.Options.UseForeColor = True
        Me.gvDados.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gvDados.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColUF, Me.ColCidade, Me.ColLoja, Me.ColConta, Me.ColDocumento, Me.ColDataRemessa, Me.ColDataVencimento, Me.ColDataConciliacao, Me.ColNSARemessa, Me.ColNSARetorno, Me.ColTipo, Me.ColValor, Me.ColPeriodo})
        Me.gvDados.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition3.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition3.Appearance.Options.UseBorderColor = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition3.Value1 = ""
        Me.gvDados.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.gvDados.GridControl = Me.GridDados
        Me.gvDados.GroupCount = 2
        Me.gvDados.GroupPanelText = "Arraste a coluna para agrupar."
        Me.gvDados.GroupRowHeight = 0
        Me.gvDados.Name = "gvDados"
        Me.gvDados.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvDados.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvDados.OptionsBehavior.Editable = False
        Me.gvDados.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvDados.OptionsNavigation.UseTabKey = False
        Me.gvDados.OptionsPrint.EnableAppearanceEvenRow = True
        Me.gvDados.OptionsPrint.EnableAppearanceOddRow = True
        Me.gvDados.OptionsPrint.PrintDetails = True
        Me.gvDados.OptionsPrint.PrintFilterInfo = True
        Me.gvDados.OptionsPrint.PrintPreview = True
        Me.gvDados.OptionsView.EnableAppearanceEvenRow = True
        Me.gvDados.OptionsView.EnableAppearanceOddRow = True
        Me.gvDados.OptionsView.ShowFooter = True
        Me.gvDados.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvDados.OptionsView.ShowIndicator = False
        Me.gvDados.PaintStyleName = "Style3D"
        Me.gvDados.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColUF, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCidade, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColUF
        '
        Me.ColUF.Caption = "UF"
        Me.ColUF.FieldName = "UF"
        Me.ColUF.Name = "ColUF"
        Me.ColUF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColUF.Visible = True
        Me.ColUF.VisibleIndex = 0
        '
        'ColCidade
        '
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.Visible = True
        Me.ColCidade.VisibleIndex = 0
        '
        'ColLoja
        '
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 0
        Me.ColLoja.Width = 164
        '
        'ColConta
        '
        Me.ColConta.Caption = "Nome Conta"
        Me.ColConta.FieldName = "NomeConta"
        Me.ColConta.Name = "ColConta"
        Me.ColConta.Visible = True
        Me.ColConta.VisibleIndex = 2
        Me.ColConta.Width = 44
        '
        'ColDocumento
        '
        Me.ColDocumento.Caption = "Documento"
        Me.ColDocumento.FieldName = "Documento"
        Me.ColDocumento.Name = "ColDocumento"
        Me.ColDocumento.Visible = True
        Me.ColDocumento.VisibleIndex = 1
        Me.ColDocumento.Width = 44
        '
        'ColDataRemessa
        '
        Me.ColDataRemessa.Caption = "Data Remessa"
        Me.ColDataRemessa.FieldName = "DataRemessa"
        Me.ColDataRemessa.Name = "ColDataRemessa"
        Me.ColDataRemessa.Visible = True
        Me.ColDataRemessa.VisibleIndex = 3
        Me.ColDataRemessa.Width = 44
        '
        'ColDataVencimento
        '
        Me.ColDataVencimento.Caption = "Data Vencimento"
        Me.ColDataVencimento.FieldName = "DataVencimento"
        Me.ColDataVencimento.Name = "ColDataVencimento"
        Me.ColDataVencimento.Visible = True
        Me.ColDataVencimento.VisibleIndex = 4
        Me.ColDataVencimento.Width = 44
        '
        'ColDataConciliacao
        '
        Me.ColDataConciliacao.Caption = "Data Conciliação"
        Me.ColDataConciliacao.FieldName = "DataConciliacao"
        Me.ColDataConciliacao.Name = "ColDataConciliacao"
        Me.ColDataConciliacao.Visible = True
        Me.ColDataConciliacao.VisibleIndex = 5
        Me.ColDataConciliacao.Width = 44
        '
        'ColNSARemessa
        '
        Me.ColNSARemessa.Caption = "NSA Remessa"
        Me.ColNSARemessa.FieldName = "NSARemessa"
        Me.ColNSARemessa.Name = "ColNSARemessa"
        Me.ColNSARemessa.Visible = True
        Me.ColNSARemessa.VisibleIndex = 6
        Me.ColNSARemessa.Width = 44
        '
        'ColNSARetorno
        '
        Me.ColNSARetorno.Caption = "NSA Retorno"
        Me.ColNSARetorno.FieldName = "NSARetorno"
        Me.ColNSARetorno.Name = "ColNSARetorno"
        Me.ColNSARetorno.Visible = True
        Me.ColNSARetorno.VisibleIndex = 7
        Me.ColNSARetorno.Width = 44
        '
        'ColTipo
        '
        Me.ColTipo.Caption = "Tipo"
        Me.ColTipo.FieldName = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.Visible = True
        Me.ColTipo.VisibleIndex = 8
        Me.ColTipo.Width = 50
        '
        'ColValor
        '
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 9
        Me.ColValor.Width = 51
        '
        'ColPeriodo
        '
        Me.ColPeriodo.Caption = "Período"
        Me.ColPeriodo.FieldName = "Periodo"
        Me.ColPeriodo.Name = "ColPeriodo"
        Me.ColPeriodo.Visible = True
        Me.ColPeriodo.VisibleIndex = 10
        Me.ColPeriodo.Width = 73
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridDados
        Me.GridView3.Name = "GridView3"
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
        Me.lblAguarde.Location = New System.Drawing.Point(317, 349)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 494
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
        Me.lblRodape.Location = New System.Drawing.Point(0, 731)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 495
        Me.lblRodape.Text = "F2 Imprime"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'Bar1
        '
        Me.Bar1.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar1.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Bar1.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar1.BarItemHorzIndent = 8
        Me.Bar1.BarItemVertIndent = 1
        Me.Bar1.BarName = "Tools"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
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
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.BarSubItem1, Me.BarSubItem2, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt, Me.btnMenuImprime})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 71
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar2.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Bar2.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar2.BarItemHorzIndent = 8
        Me.Bar2.BarItemVertIndent = 1
        Me.Bar2.BarName = "Tools"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Tools"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "&Operações"
        Me.BarSubItem1.Id = 32
        Me.BarSubItem1.ImageIndex = 1
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprime"
        Me.btnMenuImprime.Id = 70
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "Exportar"
        Me.btnMenuExportar.Id = 41
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        '
        'btnMenuExportaExcel
        '
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 67
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        '
        'btnMenuExportaHtml
        '
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 68
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        '
        'btnMenuExportaTxt
        '
        Me.btnMenuExportaTxt.Caption = "Texto"
        Me.btnMenuExportaTxt.Id = 69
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 748)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 711)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 711)
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Exportar"
        Me.BarSubItem2.Id = 40
        Me.BarSubItem2.Name = "BarSubItem2"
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
        'FRM_RelatorioDebitoAutomatico
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 748)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_RelatorioDebitoAutomatico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório Débito Automático"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookPanel1.ResumeLayout(False)
        CType(Me.GridControlContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkAgrupamentoNSARetorno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgrupamentoNSARemessa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgrupamentoLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoConciliado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConciliado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDataVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDataRemessa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
