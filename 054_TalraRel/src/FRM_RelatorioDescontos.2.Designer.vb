Partial Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_RelatorioDescontos))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkMarcado = New Stimulsoft.Controls.StiCheckBox
        Me.gcLojas = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkValidador = New DevExpress.XtraEditors.CheckEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChkCupom = New DevExpress.XtraEditors.CheckEdit
        Me.ChkOperador = New DevExpress.XtraEditors.CheckEdit
        Me.ChkCaixa = New DevExpress.XtraEditors.CheckEdit
        Me.ChkCortesias = New DevExpress.XtraEditors.CheckEdit
        Me.ChkPeriodo = New DevExpress.XtraEditors.CheckEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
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
        Me.btnMenuExportaTxt = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.gcLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkValidador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCupom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCortesias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPeriodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(721, 643)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(192, 288)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(12, 8)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(697, 627)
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.0!)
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
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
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
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseBorderColor = True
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
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupPanelText = "Arraste a coluna para agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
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
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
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
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 441
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.chkMarcado)
        Me.OutlookPanelLojas.Controls.Add(Me.gcLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 178)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 450)
        Me.OutlookPanelLojas.TabIndex = 0
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'chkMarcado
        '
        Me.chkMarcado.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkMarcado.ForeColor = System.Drawing.Color.Navy
        Me.chkMarcado.Image = Nothing
        Me.chkMarcado.Location = New System.Drawing.Point(8, 27)
        Me.chkMarcado.Name = "chkMarcado"
        Me.chkMarcado.Size = New System.Drawing.Size(40, 16)
        Me.chkMarcado.TabIndex = 0
        Me.chkMarcado.Text = "[x]"
        '
        'gcLojas
        '
        Me.gcLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcLojas.Location = New System.Drawing.Point(8, 48)
        Me.gcLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcLojas.MainView = Me.GridView5
        Me.gcLojas.Name = "gcLojas"
        Me.gcLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gcLojas.Size = New System.Drawing.Size(254, 392)
        Me.gcLojas.TabIndex = 1
        Me.gcLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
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
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.gcLojas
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
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gcLojas
        Me.GridView6.Name = "GridView6"
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 178)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkValidador)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ChkCupom)
        Me.GroupBox1.Controls.Add(Me.ChkOperador)
        Me.GroupBox1.Controls.Add(Me.ChkCaixa)
        Me.GroupBox1.Controls.Add(Me.ChkCortesias)
        Me.GroupBox1.Controls.Add(Me.ChkPeriodo)
        Me.GroupBox1.Controls.Add(Me.txtDataInicio)
        Me.GroupBox1.Controls.Add(Me.txtDataFim)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 144)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'chkValidador
        '
        Me.chkValidador.Location = New System.Drawing.Point(112, 112)
        Me.chkValidador.Name = "chkValidador"
        Me.chkValidador.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkValidador.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkValidador.Properties.Appearance.Options.UseFont = True
        Me.chkValidador.Properties.Appearance.Options.UseForeColor = True
        Me.chkValidador.Properties.Caption = "Validador"
        Me.chkValidador.Size = New System.Drawing.Size(88, 19)
        Me.chkValidador.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(108, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkCupom
        '
        Me.ChkCupom.Location = New System.Drawing.Point(16, 112)
        Me.ChkCupom.Name = "ChkCupom"
        Me.ChkCupom.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCupom.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkCupom.Properties.Appearance.Options.UseFont = True
        Me.ChkCupom.Properties.Appearance.Options.UseForeColor = True
        Me.ChkCupom.Properties.Caption = "Nº Cupom"
        Me.ChkCupom.Size = New System.Drawing.Size(88, 19)
        Me.ChkCupom.TabIndex = 6
        '
        'ChkOperador
        '
        Me.ChkOperador.Location = New System.Drawing.Point(112, 88)
        Me.ChkOperador.Name = "ChkOperador"
        Me.ChkOperador.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOperador.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkOperador.Properties.Appearance.Options.UseFont = True
        Me.ChkOperador.Properties.Appearance.Options.UseForeColor = True
        Me.ChkOperador.Properties.Caption = "Operador"
        Me.ChkOperador.Size = New System.Drawing.Size(88, 19)
        Me.ChkOperador.TabIndex = 5
        '
        'ChkCaixa
        '
        Me.ChkCaixa.Location = New System.Drawing.Point(16, 64)
        Me.ChkCaixa.Name = "ChkCaixa"
        Me.ChkCaixa.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCaixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkCaixa.Properties.Appearance.Options.UseFont = True
        Me.ChkCaixa.Properties.Appearance.Options.UseForeColor = True
        Me.ChkCaixa.Properties.Caption = "Nº Caixa"
        Me.ChkCaixa.Size = New System.Drawing.Size(96, 19)
        Me.ChkCaixa.TabIndex = 3
        '
        'ChkCortesias
        '
        Me.ChkCortesias.Location = New System.Drawing.Point(112, 112)
        Me.ChkCortesias.Name = "ChkCortesias"
        Me.ChkCortesias.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCortesias.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkCortesias.Properties.Appearance.Options.UseFont = True
        Me.ChkCortesias.Properties.Appearance.Options.UseForeColor = True
        Me.ChkCortesias.Properties.Caption = "0"
        Me.ChkCortesias.Size = New System.Drawing.Size(96, 19)
        Me.ChkCortesias.TabIndex = 22
        Me.ChkCortesias.Visible = False
        '
        'ChkPeriodo
        '
        Me.ChkPeriodo.Location = New System.Drawing.Point(16, 88)
        Me.ChkPeriodo.Name = "ChkPeriodo"
        Me.ChkPeriodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPeriodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkPeriodo.Properties.Appearance.Options.UseFont = True
        Me.ChkPeriodo.Properties.Appearance.Options.UseForeColor = True
        Me.ChkPeriodo.Properties.Caption = "Período"
        Me.ChkPeriodo.Size = New System.Drawing.Size(96, 19)
        Me.ChkPeriodo.TabIndex = 4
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Início"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(144, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(184, 64)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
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
        Me.lblAguarde.Location = New System.Drawing.Point(317, 259)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 501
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
        Me.lblRodape.TabIndex = 502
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.BarSubItem1, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt, Me.btnMenuImprime})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 71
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'FRM_RelatorioDescontos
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_RelatorioDescontos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descontos"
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
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.gcLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkValidador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCortesias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
