Partial Class FRM_RelatorioComprasFornecedoresMensal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_RelatorioComprasFornecedoresMensal))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.ColunaFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaJan = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaFev = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAbr = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMai = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaJun = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaJul = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAgo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSet = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaOut = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNov = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDez = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtDataInicio = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkNaoBonificados = New DevExpress.XtraEditors.CheckEdit
        Me.ChkBonificados = New DevExpress.XtraEditors.CheckEdit
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprimeCompras = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportarExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportarTXT = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprime = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprimeComissao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimeProduto = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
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
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        CType(Me.txtDataInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ChkNaoBonificados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBonificados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColunaFornecedor
        '
        Me.ColunaFornecedor.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaFornecedor.AppearanceCell.Options.UseFont = True
        Me.ColunaFornecedor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaFornecedor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFornecedor.AppearanceHeader.Options.UseFont = True
        Me.ColunaFornecedor.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaFornecedor.Caption = "Fornecedor"
        Me.ColunaFornecedor.FieldName = "Fornecedor"
        Me.ColunaFornecedor.Name = "ColunaFornecedor"
        Me.ColunaFornecedor.OptionsColumn.AllowEdit = False
        Me.ColunaFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaFornecedor.OptionsColumn.FixedWidth = True
        Me.ColunaFornecedor.OptionsColumn.ReadOnly = True
        Me.ColunaFornecedor.Visible = True
        Me.ColunaFornecedor.VisibleIndex = 0
        Me.ColunaFornecedor.Width = 103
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
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 60)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(506, 484)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(190, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(8, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(488, 472)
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 7.0!)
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
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Lines.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Preview.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Options.UseForeColor = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseForeColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaFornecedor, Me.ColunaJan, Me.ColunaFev, Me.ColunaMar, Me.ColunaAbr, Me.ColunaMai, Me.ColunaJun, Me.ColunaJul, Me.ColunaAgo, Me.ColunaSet, Me.ColunaOut, Me.ColunaNov, Me.ColunaDez, Me.ColunaTotal})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Column = Me.ColunaFornecedor
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = ""
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupPanelText = "Arraste colunas para agrupar"
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jan", Me.ColunaJan, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fev", Me.ColunaFev, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mar", Me.ColunaMar, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abr", Me.ColunaAbr, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mai", Me.ColunaMai, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jun", Me.ColunaJun, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jul", Me.ColunaJul, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Ago", Me.ColunaAgo, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Set", Me.ColunaSet, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Out", Me.ColunaOut, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Nov", Me.ColunaNov, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Dez", Me.ColunaDez, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaTotal, "{0:n2}")})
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
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "Style3D"
        '
        'ColunaJan
        '
        Me.ColunaJan.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJan.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJan.AppearanceCell.Options.UseFont = True
        Me.ColunaJan.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJan.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJan.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJan.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJan.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJan.AppearanceHeader.Options.UseFont = True
        Me.ColunaJan.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJan.Caption = "Jan"
        Me.ColunaJan.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJan.FieldName = "Jan"
        Me.ColunaJan.Name = "ColunaJan"
        Me.ColunaJan.OptionsColumn.AllowEdit = False
        Me.ColunaJan.OptionsColumn.ReadOnly = True
        Me.ColunaJan.OptionsFilter.AllowFilter = False
        Me.ColunaJan.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jan", "{0:n2}")})
        Me.ColunaJan.Visible = True
        Me.ColunaJan.VisibleIndex = 1
        Me.ColunaJan.Width = 60
        '
        'ColunaFev
        '
        Me.ColunaFev.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaFev.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFev.AppearanceCell.Options.UseFont = True
        Me.ColunaFev.AppearanceCell.Options.UseForeColor = True
        Me.ColunaFev.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaFev.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFev.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaFev.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFev.AppearanceHeader.Options.UseFont = True
        Me.ColunaFev.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaFev.Caption = "Fev"
        Me.ColunaFev.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaFev.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaFev.FieldName = "Fev"
        Me.ColunaFev.Name = "ColunaFev"
        Me.ColunaFev.OptionsColumn.AllowEdit = False
        Me.ColunaFev.OptionsColumn.ReadOnly = True
        Me.ColunaFev.OptionsFilter.AllowFilter = False
        Me.ColunaFev.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fev", "{0:n2}")})
        Me.ColunaFev.Visible = True
        Me.ColunaFev.VisibleIndex = 2
        Me.ColunaFev.Width = 60
        '
        'ColunaMar
        '
        Me.ColunaMar.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaMar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMar.AppearanceCell.Options.UseFont = True
        Me.ColunaMar.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMar.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMar.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaMar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMar.AppearanceHeader.Options.UseFont = True
        Me.ColunaMar.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMar.Caption = "Mar"
        Me.ColunaMar.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMar.FieldName = "Mar"
        Me.ColunaMar.Name = "ColunaMar"
        Me.ColunaMar.OptionsColumn.AllowEdit = False
        Me.ColunaMar.OptionsColumn.ReadOnly = True
        Me.ColunaMar.OptionsFilter.AllowFilter = False
        Me.ColunaMar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mar", "{0:n2}")})
        Me.ColunaMar.Visible = True
        Me.ColunaMar.VisibleIndex = 3
        Me.ColunaMar.Width = 60
        '
        'ColunaAbr
        '
        Me.ColunaAbr.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaAbr.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbr.AppearanceCell.Options.UseFont = True
        Me.ColunaAbr.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAbr.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAbr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAbr.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaAbr.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbr.AppearanceHeader.Options.UseFont = True
        Me.ColunaAbr.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAbr.Caption = "Abr"
        Me.ColunaAbr.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAbr.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAbr.FieldName = "Abr"
        Me.ColunaAbr.Name = "ColunaAbr"
        Me.ColunaAbr.OptionsColumn.AllowEdit = False
        Me.ColunaAbr.OptionsColumn.ReadOnly = True
        Me.ColunaAbr.OptionsFilter.AllowFilter = False
        Me.ColunaAbr.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abr", "{0:n2}")})
        Me.ColunaAbr.Visible = True
        Me.ColunaAbr.VisibleIndex = 4
        Me.ColunaAbr.Width = 60
        '
        'ColunaMai
        '
        Me.ColunaMai.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaMai.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMai.AppearanceCell.Options.UseFont = True
        Me.ColunaMai.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMai.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMai.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMai.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaMai.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMai.AppearanceHeader.Options.UseFont = True
        Me.ColunaMai.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMai.Caption = "Mai"
        Me.ColunaMai.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMai.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMai.FieldName = "Mai"
        Me.ColunaMai.Name = "ColunaMai"
        Me.ColunaMai.OptionsColumn.AllowEdit = False
        Me.ColunaMai.OptionsColumn.ReadOnly = True
        Me.ColunaMai.OptionsFilter.AllowFilter = False
        Me.ColunaMai.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mai", "{0:n2}")})
        Me.ColunaMai.Visible = True
        Me.ColunaMai.VisibleIndex = 5
        Me.ColunaMai.Width = 60
        '
        'ColunaJun
        '
        Me.ColunaJun.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJun.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJun.AppearanceCell.Options.UseFont = True
        Me.ColunaJun.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJun.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJun.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJun.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJun.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJun.AppearanceHeader.Options.UseFont = True
        Me.ColunaJun.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJun.Caption = "Jun"
        Me.ColunaJun.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJun.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJun.FieldName = "Jun"
        Me.ColunaJun.Name = "ColunaJun"
        Me.ColunaJun.OptionsColumn.AllowEdit = False
        Me.ColunaJun.OptionsColumn.ReadOnly = True
        Me.ColunaJun.OptionsFilter.AllowFilter = False
        Me.ColunaJun.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jun", "{0:n2}")})
        Me.ColunaJun.Visible = True
        Me.ColunaJun.VisibleIndex = 6
        Me.ColunaJun.Width = 60
        '
        'ColunaJul
        '
        Me.ColunaJul.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJul.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJul.AppearanceCell.Options.UseFont = True
        Me.ColunaJul.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJul.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJul.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJul.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaJul.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJul.AppearanceHeader.Options.UseFont = True
        Me.ColunaJul.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJul.Caption = "Jul"
        Me.ColunaJul.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJul.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJul.FieldName = "Jul"
        Me.ColunaJul.Name = "ColunaJul"
        Me.ColunaJul.OptionsColumn.AllowEdit = False
        Me.ColunaJul.OptionsColumn.ReadOnly = True
        Me.ColunaJul.OptionsFilter.AllowFilter = False
        Me.ColunaJul.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jul", "{0:n2}")})
        Me.ColunaJul.Visible = True
        Me.ColunaJul.VisibleIndex = 7
        Me.ColunaJul.Width = 60
        '
        'ColunaAgo
        '
        Me.ColunaAgo.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaAgo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgo.AppearanceCell.Options.UseFont = True
        Me.ColunaAgo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAgo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAgo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAgo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaAgo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgo.AppearanceHeader.Options.UseFont = True
        Me.ColunaAgo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAgo.Caption = "Ago"
        Me.ColunaAgo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAgo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAgo.FieldName = "Ago"
        Me.ColunaAgo.Name = "ColunaAgo"
        Me.ColunaAgo.OptionsColumn.AllowEdit = False
        Me.ColunaAgo.OptionsColumn.ReadOnly = True
        Me.ColunaAgo.OptionsFilter.AllowFilter = False
        Me.ColunaAgo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Ago", "{0:n2}")})
        Me.ColunaAgo.Visible = True
        Me.ColunaAgo.VisibleIndex = 8
        Me.ColunaAgo.Width = 60
        '
        'ColunaSet
        '
        Me.ColunaSet.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaSet.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSet.AppearanceCell.Options.UseFont = True
        Me.ColunaSet.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSet.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSet.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSet.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaSet.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSet.AppearanceHeader.Options.UseFont = True
        Me.ColunaSet.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSet.Caption = "Set"
        Me.ColunaSet.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaSet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSet.FieldName = "Set"
        Me.ColunaSet.Name = "ColunaSet"
        Me.ColunaSet.OptionsColumn.AllowEdit = False
        Me.ColunaSet.OptionsColumn.ReadOnly = True
        Me.ColunaSet.OptionsFilter.AllowFilter = False
        Me.ColunaSet.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Set", "{0:n2}")})
        Me.ColunaSet.Visible = True
        Me.ColunaSet.VisibleIndex = 9
        Me.ColunaSet.Width = 60
        '
        'ColunaOut
        '
        Me.ColunaOut.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaOut.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOut.AppearanceCell.Options.UseFont = True
        Me.ColunaOut.AppearanceCell.Options.UseForeColor = True
        Me.ColunaOut.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaOut.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaOut.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaOut.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOut.AppearanceHeader.Options.UseFont = True
        Me.ColunaOut.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaOut.Caption = "Out"
        Me.ColunaOut.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaOut.FieldName = "Out"
        Me.ColunaOut.Name = "ColunaOut"
        Me.ColunaOut.OptionsColumn.AllowEdit = False
        Me.ColunaOut.OptionsColumn.ReadOnly = True
        Me.ColunaOut.OptionsFilter.AllowFilter = False
        Me.ColunaOut.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Out", "{0:n2}")})
        Me.ColunaOut.Visible = True
        Me.ColunaOut.VisibleIndex = 10
        Me.ColunaOut.Width = 60
        '
        'ColunaNov
        '
        Me.ColunaNov.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaNov.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNov.AppearanceCell.Options.UseFont = True
        Me.ColunaNov.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNov.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNov.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNov.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaNov.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNov.AppearanceHeader.Options.UseFont = True
        Me.ColunaNov.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNov.Caption = "Nov"
        Me.ColunaNov.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaNov.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaNov.FieldName = "Nov"
        Me.ColunaNov.Name = "ColunaNov"
        Me.ColunaNov.OptionsColumn.AllowEdit = False
        Me.ColunaNov.OptionsColumn.ReadOnly = True
        Me.ColunaNov.OptionsFilter.AllowFilter = False
        Me.ColunaNov.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Nov", "{0:n2}")})
        Me.ColunaNov.Visible = True
        Me.ColunaNov.VisibleIndex = 11
        Me.ColunaNov.Width = 60
        '
        'ColunaDez
        '
        Me.ColunaDez.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaDez.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDez.AppearanceCell.Options.UseFont = True
        Me.ColunaDez.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDez.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDez.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDez.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaDez.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDez.AppearanceHeader.Options.UseFont = True
        Me.ColunaDez.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDez.Caption = "Dez"
        Me.ColunaDez.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaDez.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaDez.FieldName = "Dez"
        Me.ColunaDez.Name = "ColunaDez"
        Me.ColunaDez.OptionsColumn.AllowEdit = False
        Me.ColunaDez.OptionsColumn.ReadOnly = True
        Me.ColunaDez.OptionsFilter.AllowFilter = False
        Me.ColunaDez.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Dez", "{0:n2}")})
        Me.ColunaDez.Visible = True
        Me.ColunaDez.VisibleIndex = 12
        Me.ColunaDez.Width = 56
        '
        'ColunaTotal
        '
        Me.ColunaTotal.AppearanceCell.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaTotal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotal.AppearanceCell.Options.UseFont = True
        Me.ColunaTotal.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ColunaTotal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotal.AppearanceHeader.Options.UseFont = True
        Me.ColunaTotal.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotal.Caption = "Total"
        Me.ColunaTotal.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotal.FieldName = "Total"
        Me.ColunaTotal.Name = "ColunaTotal"
        Me.ColunaTotal.OptionsColumn.AllowEdit = False
        Me.ColunaTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.ReadOnly = True
        Me.ColunaTotal.OptionsFilter.AllowFilter = False
        Me.ColunaTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "{0:n2}")})
        Me.ColunaTotal.Visible = True
        Me.ColunaTotal.VisibleIndex = 13
        Me.ColunaTotal.Width = 60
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
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(520, 60)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 480)
        Me.StiOutlookBarInfosProdutos.TabIndex = 441
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 138)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(255, 373)
        Me.OutlookPanelLojas.TabIndex = 2
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'btMarcarTodos
        '
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Image = Nothing
        Me.btMarcarTodos.Location = New System.Drawing.Point(152, 24)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodos.TabIndex = 0
        Me.btMarcarTodos.Text = "Marcar Todas"
        Me.btMarcarTodos.UseVisualStyleBackColor = False
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 48)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(239, 288)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.GridColumn2.Width = 105
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.Caption = "Cód."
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
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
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
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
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
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(255, 138)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'txtDataInicio
        '
        Me.txtDataInicio.Location = New System.Drawing.Point(9, 43)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Size = New System.Drawing.Size(64, 21)
        Me.txtDataInicio.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.ChkNaoBonificados)
        Me.GroupBox1.Controls.Add(Me.ChkBonificados)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 56)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opcionais"
        '
        'ChkNaoBonificados
        '
        Me.ChkNaoBonificados.Location = New System.Drawing.Point(104, 24)
        Me.ChkNaoBonificados.Name = "ChkNaoBonificados"
        Me.ChkNaoBonificados.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNaoBonificados.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkNaoBonificados.Properties.Appearance.Options.UseFont = True
        Me.ChkNaoBonificados.Properties.Appearance.Options.UseForeColor = True
        Me.ChkNaoBonificados.Properties.Caption = "Não Bonificados"
        Me.ChkNaoBonificados.Size = New System.Drawing.Size(104, 19)
        Me.ChkNaoBonificados.TabIndex = 6
        '
        'ChkBonificados
        '
        Me.ChkBonificados.Location = New System.Drawing.Point(8, 24)
        Me.ChkBonificados.Name = "ChkBonificados"
        Me.ChkBonificados.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBonificados.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkBonificados.Properties.Appearance.Options.UseFont = True
        Me.ChkBonificados.Properties.Appearance.Options.UseForeColor = True
        Me.ChkBonificados.Properties.Caption = "&Bonificados"
        Me.ChkBonificados.Size = New System.Drawing.Size(96, 19)
        Me.ChkBonificados.TabIndex = 4
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(106, 43)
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
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtDataFim.Size = New System.Drawing.Size(88, 20)
        Me.txtDataFim.TabIndex = 1
        Me.txtDataFim.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(105, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        Me.Label2.Visible = False
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(203, 40)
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
        Me.Label1.Text = "Ano"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuExportar.Image.jpg")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuExportarExcel.SidebarImage.jpg")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuExportarHtml.SidebarImage.jpg")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuExportarTXT.SidebarImage.jpg")
        Me.imlMenu.Images.SetKeyName(5, "PbMenuImpressos.Image.gif")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnOk, Me.btnMenuImprime, Me.btnMenuImprimeComissao, Me.btnMenuImprimeProduto, Me.btnMenuExportar, Me.btnMenuImprimir, Me.btnMenuExportarExcel, Me.btnMenuExportarHtml, Me.btnMenuExportarTXT, Me.btnMenuImprimeCompras})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 38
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "&Imprimir"
        Me.btnMenuImprimir.Id = 33
        Me.btnMenuImprimir.ImageIndex = 5
        Me.btnMenuImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeCompras)})
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        Me.btnMenuImprimir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuImprimeCompras
        '
        Me.btnMenuImprimeCompras.Caption = "Imprime &Compras"
        Me.btnMenuImprimeCompras.Id = 37
        Me.btnMenuImprimeCompras.ImageIndex = 5
        Me.btnMenuImprimeCompras.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprimeCompras.Name = "btnMenuImprimeCompras"
        '
        'btnMenuExportar
        '
        Me.btnMenuExportar.Caption = "&Exportar"
        Me.btnMenuExportar.Id = 32
        Me.btnMenuExportar.ImageIndex = 1
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportarTXT)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        Me.btnMenuExportar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuExportarExcel
        '
        Me.btnMenuExportarExcel.Caption = "Excel"
        Me.btnMenuExportarExcel.Id = 34
        Me.btnMenuExportarExcel.ImageIndex = 2
        Me.btnMenuExportarExcel.Name = "btnMenuExportarExcel"
        '
        'btnMenuExportarHtml
        '
        Me.btnMenuExportarHtml.Caption = "Html"
        Me.btnMenuExportarHtml.Id = 35
        Me.btnMenuExportarHtml.ImageIndex = 3
        Me.btnMenuExportarHtml.Name = "btnMenuExportarHtml"
        '
        'btnMenuExportarTXT
        '
        Me.btnMenuExportarTXT.Caption = "Texto"
        Me.btnMenuExportarTXT.Id = 36
        Me.btnMenuExportarTXT.ImageIndex = 4
        Me.btnMenuExportarTXT.Name = "btnMenuExportarTXT"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
        '
        'btnOk
        '
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 24
        Me.btnOk.Name = "btnOk"
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprimir"
        Me.btnMenuImprime.Id = 29
        Me.btnMenuImprime.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeComissao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimeProduto)})
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeComissao
        '
        Me.btnMenuImprimeComissao.Caption = "Comissões"
        Me.btnMenuImprimeComissao.Id = 30
        Me.btnMenuImprimeComissao.Name = "btnMenuImprimeComissao"
        '
        'btnMenuImprimeProduto
        '
        Me.btnMenuImprimeProduto.Caption = "Produtos do Atendente"
        Me.btnMenuImprimeProduto.Id = 31
        Me.btnMenuImprimeProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimeProduto.Name = "btnMenuImprimeProduto"
        Me.btnMenuImprimeProduto.ShortcutKeyDisplayString = "F3"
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 551)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(794, 17)
        Me.lblRodape.TabIndex = 486
        Me.lblRodape.Text = "F2 Imprime"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.LabelControl1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl1.Location = New System.Drawing.Point(7, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(506, 21)
        Me.LabelControl1.TabIndex = 447
        Me.LabelControl1.Text = "Compras"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.LabelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.LabelControl2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl2.Location = New System.Drawing.Point(520, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(271, 21)
        Me.LabelControl2.TabIndex = 448
        Me.LabelControl2.Text = "Filtros"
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
        Me.lblAguarde.Location = New System.Drawing.Point(205, 259)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 496
        Me.lblAguarde.Text = "Aguarde, consultando servidor"
        Me.lblAguarde.Visible = False
        '
        'FRM_RelatorioComprasFornecedoresMensal
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblRodape)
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
        Me.Name = "FRM_RelatorioComprasFornecedoresMensal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Compras Mensais por Fornecedor :."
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
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        CType(Me.txtDataInicio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ChkNaoBonificados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBonificados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
