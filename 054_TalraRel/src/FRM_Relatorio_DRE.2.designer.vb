Imports TecladoTouch
Imports Controles.Componentes
Partial Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_DRE))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.ColunaDescricao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gcRelatorio = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaJaneiro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaFevereiro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMarco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAbril = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMaio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaJunho = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaJulho = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAgosto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSetembro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaOutubro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNovembro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDezembro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAno = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.olkLoja = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcLoja = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbMesB = New System.Windows.Forms.NumericUpDown
        Me.cbMesA = New System.Windows.Forms.NumericUpDown
        Me.cbAno = New System.Windows.Forms.NumericUpDown
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportar = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExportaExcel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaHtml = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaTXT = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.chkIncluirProdutosCompostoCMV = New DevExpress.XtraEditors.CheckEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.olkLoja.SuspendLayout()
        CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cbMesB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbMesA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirProdutosCompostoCMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColunaDescricao
        '
        Me.ColunaDescricao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDescricao.AppearanceCell.Options.UseFont = True
        Me.ColunaDescricao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDescricao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDescricao.AppearanceHeader.Options.UseFont = True
        Me.ColunaDescricao.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDescricao.Caption = "Descrição"
        Me.ColunaDescricao.FieldName = "Descrição"
        Me.ColunaDescricao.Name = "ColunaDescricao"
        Me.ColunaDescricao.OptionsColumn.AllowEdit = False
        Me.ColunaDescricao.OptionsColumn.AllowFocus = False
        Me.ColunaDescricao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDescricao.OptionsColumn.ReadOnly = True
        Me.ColunaDescricao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDescricao.OptionsFilter.AllowFilter = False
        Me.ColunaDescricao.Visible = True
        Me.ColunaDescricao.VisibleIndex = 0
        Me.ColunaDescricao.Width = 476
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
        Me.PanelControl1.Controls.Add(Me.gcRelatorio)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 643)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(80, 296)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'gcRelatorio
        '
        Me.gcRelatorio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcRelatorio.Location = New System.Drawing.Point(8, 7)
        Me.gcRelatorio.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcRelatorio.MainView = Me.GridView2
        Me.gcRelatorio.Name = "gcRelatorio"
        Me.gcRelatorio.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.gcRelatorio.Size = New System.Drawing.Size(704, 628)
        Me.gcRelatorio.TabIndex = 447
        Me.gcRelatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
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
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaTipo, Me.ColunaDescricao, Me.ColunaJaneiro, Me.ColunaFevereiro, Me.ColunaMarco, Me.ColunaAbril, Me.ColunaMaio, Me.ColunaJunho, Me.ColunaJulho, Me.ColunaAgosto, Me.ColunaSetembro, Me.ColunaOutubro, Me.ColunaNovembro, Me.ColunaDezembro, Me.ColunaAno})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Column = Me.ColunaDescricao
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = ""
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.gcRelatorio
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView2.GroupPanelText = "Arraste as colunas aqui para agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jan", Me.ColunaJaneiro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Fev", Me.ColunaFevereiro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mar", Me.ColunaMarco, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abr", Me.ColunaAbril, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mai", Me.ColunaMaio, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jun", Me.ColunaJunho, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Jul", Me.ColunaJulho, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Ago", Me.ColunaAgosto, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Set", Me.ColunaSetembro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Out", Me.ColunaOutubro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Nov", Me.ColunaNovembro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Dez", Me.ColunaDezembro, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Ano", Me.ColunaAno, "{0:n2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.ExpandAllGroups = False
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaTipo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaTipo
        '
        Me.ColunaTipo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaTipo.AppearanceCell.Options.UseFont = True
        Me.ColunaTipo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaTipo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipo.AppearanceHeader.Options.UseFont = True
        Me.ColunaTipo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTipo.FieldName = "Grupo DRE"
        Me.ColunaTipo.Name = "ColunaTipo"
        Me.ColunaTipo.OptionsColumn.AllowEdit = False
        Me.ColunaTipo.OptionsColumn.AllowFocus = False
        Me.ColunaTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipo.OptionsColumn.ReadOnly = True
        Me.ColunaTipo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTipo.OptionsFilter.AllowFilter = False
        Me.ColunaTipo.Width = 41
        '
        'ColunaJaneiro
        '
        Me.ColunaJaneiro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJaneiro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJaneiro.AppearanceCell.Options.UseFont = True
        Me.ColunaJaneiro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJaneiro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJaneiro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJaneiro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJaneiro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJaneiro.AppearanceHeader.Options.UseFont = True
        Me.ColunaJaneiro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJaneiro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaJaneiro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJaneiro.Caption = "[Jan]"
        Me.ColunaJaneiro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJaneiro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJaneiro.FieldName = "Jan"
        Me.ColunaJaneiro.Name = "ColunaJaneiro"
        Me.ColunaJaneiro.OptionsColumn.AllowEdit = False
        Me.ColunaJaneiro.OptionsColumn.AllowFocus = False
        Me.ColunaJaneiro.OptionsColumn.ReadOnly = True
        Me.ColunaJaneiro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaJaneiro.OptionsFilter.AllowFilter = False
        Me.ColunaJaneiro.Visible = True
        Me.ColunaJaneiro.VisibleIndex = 1
        Me.ColunaJaneiro.Width = 90
        '
        'ColunaFevereiro
        '
        Me.ColunaFevereiro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFevereiro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFevereiro.AppearanceCell.Options.UseFont = True
        Me.ColunaFevereiro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaFevereiro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaFevereiro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFevereiro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFevereiro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFevereiro.AppearanceHeader.Options.UseFont = True
        Me.ColunaFevereiro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaFevereiro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaFevereiro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFevereiro.Caption = "[Fev]"
        Me.ColunaFevereiro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaFevereiro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaFevereiro.FieldName = "Fev"
        Me.ColunaFevereiro.Name = "ColunaFevereiro"
        Me.ColunaFevereiro.OptionsColumn.AllowEdit = False
        Me.ColunaFevereiro.OptionsColumn.AllowFocus = False
        Me.ColunaFevereiro.OptionsColumn.ReadOnly = True
        Me.ColunaFevereiro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaFevereiro.OptionsFilter.AllowFilter = False
        Me.ColunaFevereiro.Visible = True
        Me.ColunaFevereiro.VisibleIndex = 2
        Me.ColunaFevereiro.Width = 90
        '
        'ColunaMarco
        '
        Me.ColunaMarco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMarco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarco.AppearanceCell.Options.UseFont = True
        Me.ColunaMarco.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMarco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMarco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMarco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMarco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMarco.AppearanceHeader.Options.UseFont = True
        Me.ColunaMarco.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMarco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMarco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMarco.Caption = "[Mar]"
        Me.ColunaMarco.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMarco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMarco.FieldName = "Mar"
        Me.ColunaMarco.Name = "ColunaMarco"
        Me.ColunaMarco.OptionsColumn.AllowEdit = False
        Me.ColunaMarco.OptionsColumn.AllowFocus = False
        Me.ColunaMarco.OptionsColumn.ReadOnly = True
        Me.ColunaMarco.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMarco.OptionsFilter.AllowFilter = False
        Me.ColunaMarco.Visible = True
        Me.ColunaMarco.VisibleIndex = 3
        Me.ColunaMarco.Width = 90
        '
        'ColunaAbril
        '
        Me.ColunaAbril.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAbril.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbril.AppearanceCell.Options.UseFont = True
        Me.ColunaAbril.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAbril.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAbril.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAbril.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAbril.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbril.AppearanceHeader.Options.UseFont = True
        Me.ColunaAbril.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAbril.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAbril.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAbril.Caption = "[Abr]"
        Me.ColunaAbril.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAbril.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAbril.FieldName = "Abr"
        Me.ColunaAbril.Name = "ColunaAbril"
        Me.ColunaAbril.OptionsColumn.AllowEdit = False
        Me.ColunaAbril.OptionsColumn.AllowFocus = False
        Me.ColunaAbril.OptionsColumn.ReadOnly = True
        Me.ColunaAbril.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAbril.OptionsFilter.AllowFilter = False
        Me.ColunaAbril.Visible = True
        Me.ColunaAbril.VisibleIndex = 4
        Me.ColunaAbril.Width = 90
        '
        'ColunaMaio
        '
        Me.ColunaMaio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMaio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMaio.AppearanceCell.Options.UseFont = True
        Me.ColunaMaio.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMaio.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMaio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMaio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMaio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMaio.AppearanceHeader.Options.UseFont = True
        Me.ColunaMaio.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMaio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMaio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMaio.Caption = "[Mai]"
        Me.ColunaMaio.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMaio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMaio.FieldName = "Mai"
        Me.ColunaMaio.Name = "ColunaMaio"
        Me.ColunaMaio.OptionsColumn.AllowEdit = False
        Me.ColunaMaio.OptionsColumn.AllowFocus = False
        Me.ColunaMaio.OptionsColumn.ReadOnly = True
        Me.ColunaMaio.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMaio.OptionsFilter.AllowFilter = False
        Me.ColunaMaio.Visible = True
        Me.ColunaMaio.VisibleIndex = 5
        Me.ColunaMaio.Width = 90
        '
        'ColunaJunho
        '
        Me.ColunaJunho.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJunho.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJunho.AppearanceCell.Options.UseFont = True
        Me.ColunaJunho.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJunho.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJunho.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJunho.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJunho.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJunho.AppearanceHeader.Options.UseFont = True
        Me.ColunaJunho.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJunho.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaJunho.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJunho.Caption = "[Jun]"
        Me.ColunaJunho.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJunho.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJunho.FieldName = "Jun"
        Me.ColunaJunho.Name = "ColunaJunho"
        Me.ColunaJunho.OptionsColumn.AllowEdit = False
        Me.ColunaJunho.OptionsColumn.AllowFocus = False
        Me.ColunaJunho.OptionsColumn.ReadOnly = True
        Me.ColunaJunho.OptionsFilter.AllowAutoFilter = False
        Me.ColunaJunho.OptionsFilter.AllowFilter = False
        Me.ColunaJunho.Visible = True
        Me.ColunaJunho.VisibleIndex = 6
        Me.ColunaJunho.Width = 90
        '
        'ColunaJulho
        '
        Me.ColunaJulho.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJulho.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJulho.AppearanceCell.Options.UseFont = True
        Me.ColunaJulho.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJulho.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJulho.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJulho.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJulho.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJulho.AppearanceHeader.Options.UseFont = True
        Me.ColunaJulho.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJulho.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaJulho.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJulho.Caption = "[Jul]"
        Me.ColunaJulho.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJulho.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJulho.FieldName = "Jul"
        Me.ColunaJulho.Name = "ColunaJulho"
        Me.ColunaJulho.OptionsColumn.AllowEdit = False
        Me.ColunaJulho.OptionsColumn.AllowFocus = False
        Me.ColunaJulho.OptionsColumn.ReadOnly = True
        Me.ColunaJulho.OptionsFilter.AllowAutoFilter = False
        Me.ColunaJulho.OptionsFilter.AllowFilter = False
        Me.ColunaJulho.Visible = True
        Me.ColunaJulho.VisibleIndex = 7
        Me.ColunaJulho.Width = 90
        '
        'ColunaAgosto
        '
        Me.ColunaAgosto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAgosto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgosto.AppearanceCell.Options.UseFont = True
        Me.ColunaAgosto.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAgosto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAgosto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAgosto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAgosto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgosto.AppearanceHeader.Options.UseFont = True
        Me.ColunaAgosto.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAgosto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAgosto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAgosto.Caption = "[Ago]"
        Me.ColunaAgosto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAgosto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAgosto.FieldName = "Ago"
        Me.ColunaAgosto.Name = "ColunaAgosto"
        Me.ColunaAgosto.OptionsColumn.AllowEdit = False
        Me.ColunaAgosto.OptionsColumn.AllowFocus = False
        Me.ColunaAgosto.OptionsColumn.ReadOnly = True
        Me.ColunaAgosto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAgosto.OptionsFilter.AllowFilter = False
        Me.ColunaAgosto.Visible = True
        Me.ColunaAgosto.VisibleIndex = 8
        Me.ColunaAgosto.Width = 90
        '
        'ColunaSetembro
        '
        Me.ColunaSetembro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSetembro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSetembro.AppearanceCell.Options.UseFont = True
        Me.ColunaSetembro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSetembro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSetembro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSetembro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSetembro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSetembro.AppearanceHeader.Options.UseFont = True
        Me.ColunaSetembro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSetembro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSetembro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSetembro.Caption = "[Set]"
        Me.ColunaSetembro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaSetembro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSetembro.FieldName = "Set"
        Me.ColunaSetembro.Name = "ColunaSetembro"
        Me.ColunaSetembro.OptionsColumn.AllowEdit = False
        Me.ColunaSetembro.OptionsColumn.AllowFocus = False
        Me.ColunaSetembro.OptionsColumn.ReadOnly = True
        Me.ColunaSetembro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSetembro.OptionsFilter.AllowFilter = False
        Me.ColunaSetembro.Visible = True
        Me.ColunaSetembro.VisibleIndex = 9
        Me.ColunaSetembro.Width = 90
        '
        'ColunaOutubro
        '
        Me.ColunaOutubro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaOutubro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOutubro.AppearanceCell.Options.UseFont = True
        Me.ColunaOutubro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaOutubro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaOutubro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaOutubro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaOutubro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOutubro.AppearanceHeader.Options.UseFont = True
        Me.ColunaOutubro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaOutubro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaOutubro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaOutubro.Caption = "[Out]"
        Me.ColunaOutubro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaOutubro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaOutubro.FieldName = "Out"
        Me.ColunaOutubro.Name = "ColunaOutubro"
        Me.ColunaOutubro.OptionsColumn.AllowEdit = False
        Me.ColunaOutubro.OptionsColumn.AllowFocus = False
        Me.ColunaOutubro.OptionsColumn.ReadOnly = True
        Me.ColunaOutubro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaOutubro.OptionsFilter.AllowFilter = False
        Me.ColunaOutubro.Visible = True
        Me.ColunaOutubro.VisibleIndex = 10
        Me.ColunaOutubro.Width = 90
        '
        'ColunaNovembro
        '
        Me.ColunaNovembro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNovembro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNovembro.AppearanceCell.Options.UseFont = True
        Me.ColunaNovembro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNovembro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNovembro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNovembro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNovembro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNovembro.AppearanceHeader.Options.UseFont = True
        Me.ColunaNovembro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNovembro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNovembro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNovembro.Caption = "[Nov]"
        Me.ColunaNovembro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaNovembro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaNovembro.FieldName = "Nov"
        Me.ColunaNovembro.Name = "ColunaNovembro"
        Me.ColunaNovembro.OptionsColumn.AllowEdit = False
        Me.ColunaNovembro.OptionsColumn.AllowFocus = False
        Me.ColunaNovembro.OptionsColumn.ReadOnly = True
        Me.ColunaNovembro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNovembro.OptionsFilter.AllowFilter = False
        Me.ColunaNovembro.Visible = True
        Me.ColunaNovembro.VisibleIndex = 11
        Me.ColunaNovembro.Width = 90
        '
        'ColunaDezembro
        '
        Me.ColunaDezembro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDezembro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDezembro.AppearanceCell.Options.UseFont = True
        Me.ColunaDezembro.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDezembro.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDezembro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDezembro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDezembro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDezembro.AppearanceHeader.Options.UseFont = True
        Me.ColunaDezembro.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDezembro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDezembro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDezembro.Caption = "[Dez]"
        Me.ColunaDezembro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaDezembro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaDezembro.FieldName = "Dez"
        Me.ColunaDezembro.Name = "ColunaDezembro"
        Me.ColunaDezembro.OptionsColumn.AllowEdit = False
        Me.ColunaDezembro.OptionsColumn.AllowFocus = False
        Me.ColunaDezembro.OptionsColumn.ReadOnly = True
        Me.ColunaDezembro.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDezembro.OptionsFilter.AllowFilter = False
        Me.ColunaDezembro.Visible = True
        Me.ColunaDezembro.VisibleIndex = 12
        Me.ColunaDezembro.Width = 90
        '
        'ColunaAno
        '
        Me.ColunaAno.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAno.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAno.AppearanceCell.Options.UseFont = True
        Me.ColunaAno.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAno.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAno.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAno.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAno.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAno.AppearanceHeader.Options.UseFont = True
        Me.ColunaAno.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAno.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAno.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAno.Caption = "[Total]"
        Me.ColunaAno.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAno.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAno.FieldName = "Ano"
        Me.ColunaAno.Name = "ColunaAno"
        Me.ColunaAno.OptionsColumn.AllowEdit = False
        Me.ColunaAno.OptionsColumn.AllowFocus = False
        Me.ColunaAno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAno.OptionsColumn.ReadOnly = True
        Me.ColunaAno.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAno.OptionsFilter.AllowFilter = False
        Me.ColunaAno.Visible = True
        Me.ColunaAno.VisibleIndex = 13
        Me.ColunaAno.Width = 100
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.olkLoja)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 0
        '
        'olkLoja
        '
        Me.olkLoja.Collapsed = True
        Me.olkLoja.Controls.Add(Me.gcLoja)
        Me.olkLoja.Controls.Add(Me.CheckEdit1)
        Me.olkLoja.Dock = System.Windows.Forms.DockStyle.Top
        Me.olkLoja.Location = New System.Drawing.Point(0, 158)
        Me.olkLoja.Name = "olkLoja"
        Me.olkLoja.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.olkLoja.Size = New System.Drawing.Size(270, 394)
        Me.olkLoja.TabIndex = 2
        Me.olkLoja.Text = "Lojas"
        '
        'gcLoja
        '
        Me.gcLoja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcLoja.Location = New System.Drawing.Point(8, 32)
        Me.gcLoja.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcLoja.MainView = Me.GridView5
        Me.gcLoja.Name = "gcLoja"
        Me.gcLoja.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gcLoja.Size = New System.Drawing.Size(254, 352)
        Me.gcLoja.TabIndex = 1
        Me.gcLoja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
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
        Me.GridView5.GridControl = Me.gcLoja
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
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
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
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(16, 40)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CheckEdit1.Properties.Caption = "[x]"
        Me.CheckEdit1.Size = New System.Drawing.Size(80, 19)
        Me.CheckEdit1.TabIndex = 0
        Me.CheckEdit1.Visible = False
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 158)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkIncluirProdutosCompostoCMV)
        Me.GroupBox1.Controls.Add(Me.cbMesB)
        Me.GroupBox1.Controls.Add(Me.cbMesA)
        Me.GroupBox1.Controls.Add(Me.cbAno)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cbMesB
        '
        Me.cbMesB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbMesB.Location = New System.Drawing.Point(144, 24)
        Me.cbMesB.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.cbMesB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cbMesB.Name = "cbMesB"
        Me.cbMesB.Size = New System.Drawing.Size(64, 20)
        Me.cbMesB.TabIndex = 1
        Me.cbMesB.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'cbMesA
        '
        Me.cbMesA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbMesA.Location = New System.Drawing.Point(48, 24)
        Me.cbMesA.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.cbMesA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cbMesA.Name = "cbMesA"
        Me.cbMesA.Size = New System.Drawing.Size(64, 20)
        Me.cbMesA.TabIndex = 0
        Me.cbMesA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbAno
        '
        Me.cbAno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbAno.Location = New System.Drawing.Point(48, 56)
        Me.cbAno.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.cbAno.Name = "cbAno"
        Me.cbAno.Size = New System.Drawing.Size(64, 20)
        Me.cbAno.TabIndex = 2
        Me.cbAno.Value = New Decimal(New Integer() {2009, 0, 0, 0})
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(160, 54)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 23)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Ano"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Mês"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(105, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblAguarde.Location = New System.Drawing.Point(317, 328)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 498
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
        Me.lblRodape.Location = New System.Drawing.Point(0, 690)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 499
        Me.lblRodape.Text = "F2 - Imprime"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.btnMenuImprime, Me.BarSubItem1, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTXT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 45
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
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "Imprime"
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
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Exportar"
        Me.BarSubItem1.Id = 40
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'chkIncluirProdutosCompostoCMV
        '
        Me.chkIncluirProdutosCompostoCMV.Location = New System.Drawing.Point(17, 100)
        Me.chkIncluirProdutosCompostoCMV.Name = "chkIncluirProdutosCompostoCMV"
        Me.chkIncluirProdutosCompostoCMV.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirProdutosCompostoCMV.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkIncluirProdutosCompostoCMV.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirProdutosCompostoCMV.Properties.Appearance.Options.UseForeColor = True
        Me.chkIncluirProdutosCompostoCMV.Properties.Caption = "Incluir Produtos Composto no CMV"
        Me.chkIncluirProdutosCompostoCMV.Size = New System.Drawing.Size(206, 19)
        Me.chkIncluirProdutosCompostoCMV.TabIndex = 15
        '
        'FRM_Relatorio_DRE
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
        Me.Name = "FRM_Relatorio_DRE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demonstrativo de Resultados (DRE)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.olkLoja.ResumeLayout(False)
        CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cbMesB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMesA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirProdutosCompostoCMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
