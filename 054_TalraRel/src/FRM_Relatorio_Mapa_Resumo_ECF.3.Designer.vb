Partial Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Mapa_Resumo_ECF))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ColunaData = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaNumeroECF = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaCRZ = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaCOO = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaDocumentoFinal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTotalizaGeral = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaVendaBruta = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaCancelamento = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaDesconto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaVendaLiquida = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaPrestacaoISS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.gbComDebito = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ColunaTIPO01 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO02 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO03 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO04 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO05 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO06 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO07 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO08 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO09 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTIPO16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ01 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB01 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS01 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ02 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB02 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS02 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ03 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB03 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS03 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ04 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB04 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS04 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ05 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB05 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS05 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ06 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB06 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS06 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ07 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB07 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS07 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ08 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB08 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS08 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ09 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB09 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS09 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaALIQ16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaTRIB16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaICMS16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.gbSemDebito = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ColunaSubstituicao = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaIsento = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ColunaNaoIncidente = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.gcLoja = New DevExpress.XtraGrid.GridControl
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
                    Or System.Windows.Forms.AnchorStyles.Bottom)  _
                    Or System.Windows.Forms.AnchorStyles.Left)  _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 495)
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
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
                    Or System.Windows.Forms.AnchorStyles.Bottom)  _
                    Or System.Windows.Forms.AnchorStyles.Left)  _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(12, 11)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(696, 473)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.BandPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.BandPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.BandPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.BandPanel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GridView1.Appearance.BandPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.BandPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.BandPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.BandPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.BandPanel.Options.UseFont = True
        Me.GridView1.Appearance.BandPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.BandPanelBackground.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.BandPanelBackground.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanelBackground.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.HeaderPanelBackground.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView1.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView1.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.Silver
        Me.GridView1.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Options.UseForeColor = True
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gbComDebito, Me.gbSemDebito})
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.ColumnPanelRowHeight = 60
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.ColunaData, Me.ColunaNumeroECF, Me.ColunaCRZ, Me.ColunaCOO, Me.ColunaDocumentoFinal, Me.ColunaTotalizaGeral, Me.ColunaVendaBruta, Me.ColunaCancelamento, Me.ColunaDesconto, Me.ColunaVendaLiquida, Me.ColunaPrestacaoISS, Me.ColunaTIPO01, Me.ColunaTIPO02, Me.ColunaTIPO03, Me.ColunaTIPO04, Me.ColunaTIPO05, Me.ColunaTIPO06, Me.ColunaTIPO07, Me.ColunaTIPO08, Me.ColunaTIPO09, Me.ColunaTIPO10, Me.ColunaTIPO11, Me.ColunaTIPO12, Me.ColunaTIPO13, Me.ColunaTIPO14, Me.ColunaTIPO15, Me.ColunaTIPO16, Me.ColunaALIQ01, Me.ColunaALIQ02, Me.ColunaALIQ03, Me.ColunaALIQ04, Me.ColunaALIQ05, Me.ColunaALIQ06, Me.ColunaALIQ07, Me.ColunaALIQ08, Me.ColunaALIQ09, Me.ColunaALIQ10, Me.ColunaALIQ11, Me.ColunaALIQ12, Me.ColunaALIQ13, Me.ColunaALIQ14, Me.ColunaALIQ15, Me.ColunaALIQ16, Me.ColunaTRIB01, Me.ColunaICMS01, Me.ColunaTRIB02, Me.ColunaICMS02, Me.ColunaTRIB03, Me.ColunaICMS03, Me.ColunaTRIB04, Me.ColunaICMS04, Me.ColunaTRIB05, Me.ColunaICMS05, Me.ColunaTRIB06, Me.ColunaICMS06, Me.ColunaTRIB07, Me.ColunaICMS07, Me.ColunaTRIB08, Me.ColunaICMS08, Me.ColunaTRIB09, Me.ColunaICMS09, Me.ColunaTRIB10, Me.ColunaICMS10, Me.ColunaTRIB11, Me.ColunaICMS11, Me.ColunaTRIB12, Me.ColunaICMS12, Me.ColunaTRIB13, Me.ColunaICMS13, Me.ColunaTRIB14, Me.ColunaICMS14, Me.ColunaTRIB15, Me.ColunaICMS15, Me.ColunaTRIB16, Me.ColunaICMS16, Me.ColunaSubstituicao, Me.ColunaIsento, Me.ColunaNaoIncidente})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupPanelText = "Arraste a coluna aqui para agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.AutoWidth = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaData, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.GridBand1.AppearanceHeader.Options.UseForeColor = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Geral"
        Me.GridBand1.Columns.Add(Me.ColunaData)
        Me.GridBand1.Columns.Add(Me.ColunaNumeroECF)
        Me.GridBand1.Columns.Add(Me.ColunaCRZ)
        Me.GridBand1.Columns.Add(Me.ColunaCOO)
        Me.GridBand1.Columns.Add(Me.ColunaDocumentoFinal)
        Me.GridBand1.Columns.Add(Me.ColunaTotalizaGeral)
        Me.GridBand1.Columns.Add(Me.ColunaVendaBruta)
        Me.GridBand1.Columns.Add(Me.ColunaCancelamento)
        Me.GridBand1.Columns.Add(Me.ColunaDesconto)
        Me.GridBand1.Columns.Add(Me.ColunaVendaLiquida)
        Me.GridBand1.Columns.Add(Me.ColunaPrestacaoISS)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.OptionsBand.ShowCaption = False
        Me.GridBand1.Width = 728
        '
        'ColunaData
        '
        Me.ColunaData.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaData.AppearanceCell.Options.UseForeColor = True
        Me.ColunaData.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaData.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaData.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaData.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaData.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaData.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ColunaData.Caption = "Data"
        Me.ColunaData.FieldName = "Data Movimento"
        Me.ColunaData.Name = "ColunaData"
        Me.ColunaData.OptionsColumn.AllowEdit = False
        Me.ColunaData.OptionsColumn.AllowFocus = False
        Me.ColunaData.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.AllowMove = False
        Me.ColunaData.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.ReadOnly = True
        Me.ColunaData.OptionsFilter.AllowAutoFilter = False
        Me.ColunaData.OptionsFilter.AllowFilter = False
        '
        'ColunaNumeroECF
        '
        Me.ColunaNumeroECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroECF.AppearanceCell.Options.UseTextOptions = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
