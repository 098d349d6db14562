Partial Class FRM_Relatorio_Fluxo_Pessoa
	Inherits DevExpress.XtraEditors.XtraForm

	'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
	'Pode ser modificado usando-se o Windows Form Designer.
	'Não o modifique usando o editor de códigos.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Fluxo_Pessoa))
		Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
		Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
		Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.GridControl1 = New DevExpress.XtraGrid.GridControl
		Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
		Me.ColFilial = New DevExpress.XtraGrid.Columns.GridColumn
		Me.ColSetor = New DevExpress.XtraGrid.Columns.GridColumn
		Me.ColTipo = New DevExpress.XtraGrid.Columns.GridColumn
		Me.ColData = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0000_0030 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0030_0100 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0100_0130 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0130_0200 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0200_0230 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0230_0300 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0300_0330 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0330_0400 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0400_0430 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0430_0500 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0500_0530 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0530_0600 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0600_0630 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0630_0700 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0700_0730 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0730_0800 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0800_0830 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0830_0900 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0900_0930 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col0930_1000 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1000_1030 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1030_1100 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1100_1130 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1130_1200 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1200_1230 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1230_1300 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1300_1330 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1330_1400 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1400_1430 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1430_1500 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1500_1530 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1530_1600 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1600_1630 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1630_1700 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1700_1730 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1730_1800 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1800_1830 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1830_1900 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1900_1930 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col1930_2000 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2000_2030 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2030_2100 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2100_2130 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2130_2200 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2200_2230 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2230_2300 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2300_2330 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.Col2330_0000 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.ColTotalDia = New DevExpress.XtraGrid.Columns.GridColumn
		Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
		Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
		Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
		Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
		Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
		Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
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
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.chkTipoFuncionario = New Stimulsoft.Controls.StiCheckBox
		Me.chkSetor = New Stimulsoft.Controls.StiCheckBox
		Me.chkLoja = New Stimulsoft.Controls.StiCheckBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.btFiltrar = New Stimulsoft.Controls.StiButton
		Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
		Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
		Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
		Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem
		Me.PbMenuExporta = New Pelvatra.PowerTouch.PowerButtonMenuItem
		Me.PbMenuExportaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
		Me.PbMenuExportaHTML = New Pelvatra.PowerTouch.PowerButtonMenuItem
		Me.PbMenuExportaTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelControl1.SuspendLayout()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StiOutlookBarInfosProdutos.SuspendLayout()
		Me.OutlookPanelLojas.SuspendLayout()
		CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.OutlookPanelPeriodo.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PbBarraRodape
		'
		Me.PbBarraRodape.Active = False
		Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
		Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
		Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.PbBarraRodape.DisabledGradient = True
		Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbBarraRodape.DownGradient = True
		Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
		Me.PbBarraRodape.Gradient = True
		Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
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
		Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
		'
		'PowerButton1
		'
		Me.PowerButton1.Active = False
		Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.PowerButton1.DisabledGradient = True
		Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton1.DownGradient = True
		Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
		Me.PowerButton1.Gradient = True
		Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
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
		Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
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
		Me.PanelControl1.Controls.Add(Me.GridControl1)
		Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
		Me.PanelControl1.Name = "PanelControl1"
		Me.PanelControl1.Size = New System.Drawing.Size(720, 643)
		Me.PanelControl1.TabIndex = 0
		Me.PanelControl1.TabStop = True
		Me.PanelControl1.Text = "PanelControl1"
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(64, 152)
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
		Me.GridControl1.Location = New System.Drawing.Point(9, 10)
		Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.GridControl1.MainView = Me.GridView2
		Me.GridControl1.Name = "GridControl1"
		Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
		Me.GridControl1.Size = New System.Drawing.Size(702, 623)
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
		Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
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
		Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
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
		Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
		Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
		Me.GridView2.Appearance.OddRow.Options.UseFont = True
		Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
		Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
		Me.GridView2.Appearance.Preview.Options.UseBackColor = True
		Me.GridView2.Appearance.Preview.Options.UseForeColor = True
		Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
		Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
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
		Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
		Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColFilial, Me.ColSetor, Me.ColTipo, Me.ColData, Me.Col0000_0030, Me.Col0030_0100, Me.Col0100_0130, Me.Col0130_0200, Me.Col0200_0230, Me.Col0230_0300, Me.Col0300_0330, Me.Col0330_0400, Me.Col0400_0430, Me.Col0430_0500, Me.Col0500_0530, Me.Col0530_0600, Me.Col0600_0630, Me.Col0630_0700, Me.Col0700_0730, Me.Col0730_0800, Me.Col0800_0830, Me.Col0830_0900, Me.Col0900_0930, Me.Col0930_1000, Me.Col1000_1030, Me.Col1030_1100, Me.Col1100_1130, Me.Col1130_1200, Me.Col1200_1230, Me.Col1230_1300, Me.Col1300_1330, Me.Col1330_1400, Me.Col1400_1430, Me.Col1430_1500, Me.Col1500_1530, Me.Col1530_1600, Me.Col1600_1630, Me.Col1630_1700, Me.Col1700_1730, Me.Col1730_1800, Me.Col1800_1830, Me.Col1830_1900, Me.Col1900_1930, Me.Col1930_2000, Me.Col2000_2030, Me.Col2030_2100, Me.Col2100_2130, Me.Col2130_2200, Me.Col2200_2230, Me.Col2230_2300, Me.Col2300_2330, Me.Col2330_0000, Me.ColTotalDia})
		Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
		Me.GridView2.GridControl = Me.GridControl1
		Me.GridView2.GroupCount = 3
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
		Me.GridView2.OptionsPrint.UsePrintStyles = True
		Me.GridView2.OptionsView.ColumnAutoWidth = False
		Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
		Me.GridView2.OptionsView.EnableAppearanceOddRow = True
		Me.GridView2.OptionsView.ShowAutoFilterRow = True
		Me.GridView2.OptionsView.ShowFooter = True
		Me.GridView2.OptionsView.ShowHorzLines = False
		Me.GridView2.OptionsView.ShowIndicator = False
		Me.GridView2.PaintStyleName = "MixedXP"
		Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFilial, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSetor, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColTipo, DevExpress.Data.ColumnSortOrder.Ascending)})
		'
		'ColFilial
		'
		Me.ColFilial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.ColFilial.AppearanceCell.Options.UseForeColor = True
		Me.ColFilial.AppearanceCell.Options.UseTextOptions = True
		Me.ColFilial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColFilial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.ColFilial.AppearanceHeader.Options.UseForeColor = True
		Me.ColFilial.AppearanceHeader.Options.UseTextOptions = True
		Me.ColFilial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColFilial.Caption = "Filial"
		Me.ColFilial.FieldName = "Nome Loja"
		Me.ColFilial.Name = "ColFilial"
		Me.ColFilial.OptionsColumn.AllowEdit = False
		Me.ColFilial.OptionsColumn.AllowFocus = False
		Me.ColFilial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColFilial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColFilial.OptionsColumn.ReadOnly = True
		Me.ColFilial.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
		'
		'ColSetor
		'
		Me.ColSetor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.ColSetor.AppearanceCell.Options.UseForeColor = True
		Me.ColSetor.AppearanceCell.Options.UseTextOptions = True
		Me.ColSetor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColSetor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.ColSetor.AppearanceHeader.Options.UseForeColor = True
		Me.ColSetor.AppearanceHeader.Options.UseTextOptions = True
		Me.ColSetor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColSetor.Caption = "Setor"
		Me.ColSetor.FieldName = "Nome Setor Empresa"
		Me.ColSetor.Name = "ColSetor"
		Me.ColSetor.OptionsColumn.AllowEdit = False
		Me.ColSetor.OptionsColumn.AllowFocus = False
		Me.ColSetor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColSetor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColSetor.OptionsColumn.ReadOnly = True
		Me.ColSetor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
		Me.ColSetor.Width = 103
		'
		'ColTipo
		'
		Me.ColTipo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.ColTipo.AppearanceCell.Options.UseForeColor = True
		Me.ColTipo.AppearanceCell.Options.UseTextOptions = True
		Me.ColTipo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColTipo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.ColTipo.AppearanceHeader.Options.UseForeColor = True
		Me.ColTipo.AppearanceHeader.Options.UseTextOptions = True
		Me.ColTipo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
		Me.ColTipo.Caption = "Tipo Funcionario"
		Me.ColTipo.FieldName = "Nome Tipo Funcionário"
		Me.ColTipo.Name = "ColTipo"
		Me.ColTipo.OptionsColumn.AllowEdit = False
		Me.ColTipo.OptionsColumn.AllowFocus = False
		Me.ColTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColTipo.OptionsColumn.ReadOnly = True
		Me.ColTipo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
		Me.ColTipo.Width = 111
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
		Me.ColData.Visible = True
		Me.ColData.VisibleIndex = 0
		Me.ColData.Width = 147
		'
		'Col0000_0030
		'
		Me.Col0000_0030.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0000_0030.AppearanceCell.Options.UseForeColor = True
		Me.Col0000_0030.AppearanceCell.Options.UseTextOptions = True
		Me.Col0000_0030.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0000_0030.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0000_0030.AppearanceHeader.Options.UseForeColor = True
		Me.Col0000_0030.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0000_0030.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0000_0030.Caption = "00:00 a 00:30"
		Me.Col0000_0030.FieldName = "00:00 a 00:30"
		Me.Col0000_0030.Name = "Col0000_0030"
		Me.Col0000_0030.OptionsColumn.AllowEdit = False
		Me.Col0000_0030.OptionsColumn.AllowFocus = False
		Me.Col0000_0030.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0000_0030.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0000_0030.OptionsColumn.ReadOnly = True
		Me.Col0000_0030.OptionsFilter.AllowAutoFilter = False
		Me.Col0000_0030.OptionsFilter.AllowFilter = False
		Me.Col0000_0030.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0000_0030.SummaryItem.FieldName = "00:00 a 00:30"
		Me.Col0000_0030.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0000_0030.Visible = True
		Me.Col0000_0030.VisibleIndex = 1
		Me.Col0000_0030.Width = 76
		'
		'Col0030_0100
		'
		Me.Col0030_0100.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0030_0100.AppearanceCell.Options.UseForeColor = True
		Me.Col0030_0100.AppearanceCell.Options.UseTextOptions = True
		Me.Col0030_0100.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0030_0100.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0030_0100.AppearanceHeader.Options.UseForeColor = True
		Me.Col0030_0100.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0030_0100.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0030_0100.Caption = "00:30 a 01:00"
		Me.Col0030_0100.FieldName = "00:30 a 01:00"
		Me.Col0030_0100.Name = "Col0030_0100"
		Me.Col0030_0100.OptionsColumn.AllowEdit = False
		Me.Col0030_0100.OptionsColumn.AllowFocus = False
		Me.Col0030_0100.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0030_0100.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0030_0100.OptionsColumn.ReadOnly = True
		Me.Col0030_0100.OptionsFilter.AllowAutoFilter = False
		Me.Col0030_0100.OptionsFilter.AllowFilter = False
		Me.Col0030_0100.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0030_0100.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0030_0100.Visible = True
		Me.Col0030_0100.VisibleIndex = 2
		Me.Col0030_0100.Width = 76
		'
		'Col0100_0130
		'
		Me.Col0100_0130.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0100_0130.AppearanceCell.Options.UseForeColor = True
		Me.Col0100_0130.AppearanceCell.Options.UseTextOptions = True
		Me.Col0100_0130.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0100_0130.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0100_0130.AppearanceHeader.Options.UseForeColor = True
		Me.Col0100_0130.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0100_0130.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0100_0130.Caption = "01:00 a 01:30"
		Me.Col0100_0130.FieldName = "01:00 a 01:30"
		Me.Col0100_0130.Name = "Col0100_0130"
		Me.Col0100_0130.OptionsColumn.AllowEdit = False
		Me.Col0100_0130.OptionsColumn.AllowFocus = False
		Me.Col0100_0130.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0100_0130.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0100_0130.OptionsColumn.ReadOnly = True
		Me.Col0100_0130.OptionsFilter.AllowAutoFilter = False
		Me.Col0100_0130.OptionsFilter.AllowFilter = False
		Me.Col0100_0130.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0100_0130.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0100_0130.Visible = True
		Me.Col0100_0130.VisibleIndex = 3
		Me.Col0100_0130.Width = 76
		'
		'Col0130_0200
		'
		Me.Col0130_0200.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0130_0200.AppearanceCell.Options.UseForeColor = True
		Me.Col0130_0200.AppearanceCell.Options.UseTextOptions = True
		Me.Col0130_0200.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0130_0200.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0130_0200.AppearanceHeader.Options.UseForeColor = True
		Me.Col0130_0200.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0130_0200.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0130_0200.Caption = "01:30 a 02:00"
		Me.Col0130_0200.FieldName = "01:30 a 02:00"
		Me.Col0130_0200.Name = "Col0130_0200"
		Me.Col0130_0200.OptionsColumn.AllowEdit = False
		Me.Col0130_0200.OptionsColumn.AllowFocus = False
		Me.Col0130_0200.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0130_0200.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0130_0200.OptionsColumn.ReadOnly = True
		Me.Col0130_0200.OptionsFilter.AllowAutoFilter = False
		Me.Col0130_0200.OptionsFilter.AllowFilter = False
		Me.Col0130_0200.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0130_0200.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0130_0200.Visible = True
		Me.Col0130_0200.VisibleIndex = 4
		'
		'Col0200_0230
		'
		Me.Col0200_0230.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0200_0230.AppearanceCell.Options.UseForeColor = True
		Me.Col0200_0230.AppearanceCell.Options.UseTextOptions = True
		Me.Col0200_0230.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0200_0230.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0200_0230.AppearanceHeader.Options.UseForeColor = True
		Me.Col0200_0230.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0200_0230.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0200_0230.Caption = "02:00 a 02:30"
		Me.Col0200_0230.FieldName = "02:00 a 02:30"
		Me.Col0200_0230.Name = "Col0200_0230"
		Me.Col0200_0230.OptionsColumn.AllowEdit = False
		Me.Col0200_0230.OptionsColumn.AllowFocus = False
		Me.Col0200_0230.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0200_0230.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0200_0230.OptionsColumn.ReadOnly = True
		Me.Col0200_0230.OptionsFilter.AllowAutoFilter = False
		Me.Col0200_0230.OptionsFilter.AllowFilter = False
		Me.Col0200_0230.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0200_0230.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0200_0230.Visible = True
		Me.Col0200_0230.VisibleIndex = 5
		'
		'Col0230_0300
		'
		Me.Col0230_0300.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0230_0300.AppearanceCell.Options.UseForeColor = True
		Me.Col0230_0300.AppearanceCell.Options.UseTextOptions = True
		Me.Col0230_0300.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0230_0300.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0230_0300.AppearanceHeader.Options.UseForeColor = True
		Me.Col0230_0300.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0230_0300.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0230_0300.Caption = "02:30 a 03:00"
		Me.Col0230_0300.FieldName = "02:30 a 03:00"
		Me.Col0230_0300.Name = "Col0230_0300"
		Me.Col0230_0300.OptionsColumn.AllowEdit = False
		Me.Col0230_0300.OptionsColumn.AllowFocus = False
		Me.Col0230_0300.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0230_0300.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0230_0300.OptionsColumn.ReadOnly = True
		Me.Col0230_0300.OptionsFilter.AllowAutoFilter = False
		Me.Col0230_0300.OptionsFilter.AllowFilter = False
		Me.Col0230_0300.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0230_0300.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0230_0300.Visible = True
		Me.Col0230_0300.VisibleIndex = 6
		'
		'Col0300_0330
		'
		Me.Col0300_0330.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0300_0330.AppearanceCell.Options.UseForeColor = True
		Me.Col0300_0330.AppearanceCell.Options.UseTextOptions = True
		Me.Col0300_0330.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0300_0330.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0300_0330.AppearanceHeader.Options.UseForeColor = True
		Me.Col0300_0330.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0300_0330.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0300_0330.Caption = "03:00 a 03:30"
		Me.Col0300_0330.FieldName = "03:00 a 03:30"
		Me.Col0300_0330.Name = "Col0300_0330"
		Me.Col0300_0330.OptionsColumn.AllowEdit = False
		Me.Col0300_0330.OptionsColumn.AllowFocus = False
		Me.Col0300_0330.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0300_0330.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0300_0330.OptionsColumn.ReadOnly = True
		Me.Col0300_0330.OptionsFilter.AllowAutoFilter = False
		Me.Col0300_0330.OptionsFilter.AllowFilter = False
		Me.Col0300_0330.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0300_0330.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0300_0330.Visible = True
		Me.Col0300_0330.VisibleIndex = 7
		'
		'Col0330_0400
		'
		Me.Col0330_0400.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0330_0400.AppearanceCell.Options.UseForeColor = True
		Me.Col0330_0400.AppearanceCell.Options.UseTextOptions = True
		Me.Col0330_0400.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0330_0400.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0330_0400.AppearanceHeader.Options.UseForeColor = True
		Me.Col0330_0400.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0330_0400.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0330_0400.Caption = "03:30 a 04:00"
		Me.Col0330_0400.FieldName = "03:30 a 04:00"
		Me.Col0330_0400.Name = "Col0330_0400"
		Me.Col0330_0400.OptionsColumn.AllowEdit = False
		Me.Col0330_0400.OptionsColumn.AllowFocus = False
		Me.Col0330_0400.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0330_0400.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0330_0400.OptionsColumn.ReadOnly = True
		Me.Col0330_0400.OptionsFilter.AllowAutoFilter = False
		Me.Col0330_0400.OptionsFilter.AllowFilter = False
		Me.Col0330_0400.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0330_0400.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0330_0400.Visible = True
		Me.Col0330_0400.VisibleIndex = 8
		'
		'Col0400_0430
		'
		Me.Col0400_0430.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0400_0430.AppearanceCell.Options.UseForeColor = True
		Me.Col0400_0430.AppearanceCell.Options.UseTextOptions = True
		Me.Col0400_0430.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0400_0430.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0400_0430.AppearanceHeader.Options.UseForeColor = True
		Me.Col0400_0430.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0400_0430.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0400_0430.Caption = "04:00 a 04:30"
		Me.Col0400_0430.FieldName = "04:00 a 04:30"
		Me.Col0400_0430.Name = "Col0400_0430"
		Me.Col0400_0430.OptionsColumn.AllowEdit = False
		Me.Col0400_0430.OptionsColumn.AllowFocus = False
		Me.Col0400_0430.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0400_0430.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0400_0430.OptionsColumn.ReadOnly = True
		Me.Col0400_0430.OptionsFilter.AllowAutoFilter = False
		Me.Col0400_0430.OptionsFilter.AllowFilter = False
		Me.Col0400_0430.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0400_0430.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0400_0430.Visible = True
		Me.Col0400_0430.VisibleIndex = 9
		'
		'Col0430_0500
		'
		Me.Col0430_0500.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0430_0500.AppearanceCell.Options.UseForeColor = True
		Me.Col0430_0500.AppearanceCell.Options.UseTextOptions = True
		Me.Col0430_0500.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0430_0500.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0430_0500.AppearanceHeader.Options.UseForeColor = True
		Me.Col0430_0500.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0430_0500.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0430_0500.Caption = "04:30 a 05:00"
		Me.Col0430_0500.FieldName = "04:30 a 05:00"
		Me.Col0430_0500.Name = "Col0430_0500"
		Me.Col0430_0500.OptionsColumn.AllowEdit = False
		Me.Col0430_0500.OptionsColumn.AllowFocus = False
		Me.Col0430_0500.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0430_0500.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0430_0500.OptionsColumn.ReadOnly = True
		Me.Col0430_0500.OptionsFilter.AllowAutoFilter = False
		Me.Col0430_0500.OptionsFilter.AllowFilter = False
		Me.Col0430_0500.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0430_0500.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0430_0500.Visible = True
		Me.Col0430_0500.VisibleIndex = 10
		'
		'Col0500_0530
		'
		Me.Col0500_0530.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0500_0530.AppearanceCell.Options.UseForeColor = True
		Me.Col0500_0530.AppearanceCell.Options.UseTextOptions = True
		Me.Col0500_0530.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0500_0530.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0500_0530.AppearanceHeader.Options.UseForeColor = True
		Me.Col0500_0530.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0500_0530.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0500_0530.Caption = "05:00 a 05:30"
		Me.Col0500_0530.FieldName = "05:00 a 05:30"
		Me.Col0500_0530.Name = "Col0500_0530"
		Me.Col0500_0530.OptionsColumn.AllowEdit = False
		Me.Col0500_0530.OptionsColumn.AllowFocus = False
		Me.Col0500_0530.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0500_0530.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0500_0530.OptionsColumn.ReadOnly = True
		Me.Col0500_0530.OptionsFilter.AllowAutoFilter = False
		Me.Col0500_0530.OptionsFilter.AllowFilter = False
		Me.Col0500_0530.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0500_0530.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0500_0530.Visible = True
		Me.Col0500_0530.VisibleIndex = 11
		'
		'Col0530_0600
		'
		Me.Col0530_0600.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0530_0600.AppearanceCell.Options.UseForeColor = True
		Me.Col0530_0600.AppearanceCell.Options.UseTextOptions = True
		Me.Col0530_0600.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0530_0600.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0530_0600.AppearanceHeader.Options.UseForeColor = True
		Me.Col0530_0600.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0530_0600.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0530_0600.Caption = "05:30 a 06:00"
		Me.Col0530_0600.FieldName = "05:30 a 06:00"
		Me.Col0530_0600.Name = "Col0530_0600"
		Me.Col0530_0600.OptionsColumn.AllowEdit = False
		Me.Col0530_0600.OptionsColumn.AllowFocus = False
		Me.Col0530_0600.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0530_0600.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0530_0600.OptionsColumn.ReadOnly = True
		Me.Col0530_0600.OptionsFilter.AllowAutoFilter = False
		Me.Col0530_0600.OptionsFilter.AllowFilter = False
		Me.Col0530_0600.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0530_0600.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0530_0600.Visible = True
		Me.Col0530_0600.VisibleIndex = 12
		'
		'Col0600_0630
		'
		Me.Col0600_0630.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0600_0630.AppearanceCell.Options.UseForeColor = True
		Me.Col0600_0630.AppearanceCell.Options.UseTextOptions = True
		Me.Col0600_0630.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0600_0630.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0600_0630.AppearanceHeader.Options.UseForeColor = True
		Me.Col0600_0630.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0600_0630.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0600_0630.Caption = "06:00 a 06:30"
		Me.Col0600_0630.FieldName = "06:00 a 06:30"
		Me.Col0600_0630.Name = "Col0600_0630"
		Me.Col0600_0630.OptionsColumn.AllowEdit = False
		Me.Col0600_0630.OptionsColumn.AllowFocus = False
		Me.Col0600_0630.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0600_0630.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0600_0630.OptionsColumn.ReadOnly = True
		Me.Col0600_0630.OptionsFilter.AllowAutoFilter = False
		Me.Col0600_0630.OptionsFilter.AllowFilter = False
		Me.Col0600_0630.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0600_0630.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0600_0630.Visible = True
		Me.Col0600_0630.VisibleIndex = 13
		'
		'Col0630_0700
		'
		Me.Col0630_0700.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0630_0700.AppearanceCell.Options.UseForeColor = True
		Me.Col0630_0700.AppearanceCell.Options.UseTextOptions = True
		Me.Col0630_0700.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0630_0700.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0630_0700.AppearanceHeader.Options.UseForeColor = True
		Me.Col0630_0700.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0630_0700.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0630_0700.Caption = "06:30 a 07:00"
		Me.Col0630_0700.FieldName = "06:30 a 07:00"
		Me.Col0630_0700.Name = "Col0630_0700"
		Me.Col0630_0700.OptionsColumn.AllowEdit = False
		Me.Col0630_0700.OptionsColumn.AllowFocus = False
		Me.Col0630_0700.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0630_0700.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0630_0700.OptionsColumn.ReadOnly = True
		Me.Col0630_0700.OptionsFilter.AllowAutoFilter = False
		Me.Col0630_0700.OptionsFilter.AllowFilter = False
		Me.Col0630_0700.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0630_0700.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0630_0700.Visible = True
		Me.Col0630_0700.VisibleIndex = 14
		'
		'Col0700_0730
		'
		Me.Col0700_0730.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0700_0730.AppearanceCell.Options.UseForeColor = True
		Me.Col0700_0730.AppearanceCell.Options.UseTextOptions = True
		Me.Col0700_0730.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0700_0730.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0700_0730.AppearanceHeader.Options.UseForeColor = True
		Me.Col0700_0730.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0700_0730.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0700_0730.Caption = "07:00 a 07:30"
		Me.Col0700_0730.FieldName = "07:00 a 07:30"
		Me.Col0700_0730.Name = "Col0700_0730"
		Me.Col0700_0730.OptionsColumn.AllowEdit = False
		Me.Col0700_0730.OptionsColumn.AllowFocus = False
		Me.Col0700_0730.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0700_0730.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0700_0730.OptionsColumn.ReadOnly = True
		Me.Col0700_0730.OptionsFilter.AllowAutoFilter = False
		Me.Col0700_0730.OptionsFilter.AllowFilter = False
		Me.Col0700_0730.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0700_0730.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0700_0730.Visible = True
		Me.Col0700_0730.VisibleIndex = 15
		'
		'Col0730_0800
		'
		Me.Col0730_0800.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0730_0800.AppearanceCell.Options.UseForeColor = True
		Me.Col0730_0800.AppearanceCell.Options.UseTextOptions = True
		Me.Col0730_0800.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0730_0800.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0730_0800.AppearanceHeader.Options.UseForeColor = True
		Me.Col0730_0800.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0730_0800.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0730_0800.Caption = "07:30 a 08:00"
		Me.Col0730_0800.FieldName = "07:30 a 08:00"
		Me.Col0730_0800.Name = "Col0730_0800"
		Me.Col0730_0800.OptionsColumn.AllowEdit = False
		Me.Col0730_0800.OptionsColumn.AllowFocus = False
		Me.Col0730_0800.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0730_0800.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0730_0800.OptionsColumn.ReadOnly = True
		Me.Col0730_0800.OptionsFilter.AllowAutoFilter = False
		Me.Col0730_0800.OptionsFilter.AllowFilter = False
		Me.Col0730_0800.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0730_0800.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0730_0800.Visible = True
		Me.Col0730_0800.VisibleIndex = 16
		'
		'Col0800_0830
		'
		Me.Col0800_0830.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0800_0830.AppearanceCell.Options.UseForeColor = True
		Me.Col0800_0830.AppearanceCell.Options.UseTextOptions = True
		Me.Col0800_0830.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0800_0830.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0800_0830.AppearanceHeader.Options.UseForeColor = True
		Me.Col0800_0830.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0800_0830.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0800_0830.Caption = "08:00 a 08:30"
		Me.Col0800_0830.FieldName = "08:00 a 08:30"
		Me.Col0800_0830.Name = "Col0800_0830"
		Me.Col0800_0830.OptionsColumn.AllowEdit = False
		Me.Col0800_0830.OptionsColumn.AllowFocus = False
		Me.Col0800_0830.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0800_0830.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0800_0830.OptionsColumn.ReadOnly = True
		Me.Col0800_0830.OptionsFilter.AllowAutoFilter = False
		Me.Col0800_0830.OptionsFilter.AllowFilter = False
		Me.Col0800_0830.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0800_0830.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0800_0830.Visible = True
		Me.Col0800_0830.VisibleIndex = 17
		'
		'Col0830_0900
		'
		Me.Col0830_0900.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0830_0900.AppearanceCell.Options.UseForeColor = True
		Me.Col0830_0900.AppearanceCell.Options.UseTextOptions = True
		Me.Col0830_0900.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0830_0900.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0830_0900.AppearanceHeader.Options.UseForeColor = True
		Me.Col0830_0900.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0830_0900.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0830_0900.Caption = "08:30 a 09:00"
		Me.Col0830_0900.FieldName = "08:30 a 09:00"
		Me.Col0830_0900.Name = "Col0830_0900"
		Me.Col0830_0900.OptionsColumn.AllowEdit = False
		Me.Col0830_0900.OptionsColumn.AllowFocus = False
		Me.Col0830_0900.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0830_0900.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0830_0900.OptionsColumn.ReadOnly = True
		Me.Col0830_0900.OptionsFilter.AllowAutoFilter = False
		Me.Col0830_0900.OptionsFilter.AllowFilter = False
		Me.Col0830_0900.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0830_0900.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0830_0900.Visible = True
		Me.Col0830_0900.VisibleIndex = 18
		'
		'Col0900_0930
		'
		Me.Col0900_0930.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0900_0930.AppearanceCell.Options.UseForeColor = True
		Me.Col0900_0930.AppearanceCell.Options.UseTextOptions = True
		Me.Col0900_0930.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0900_0930.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0900_0930.AppearanceHeader.Options.UseForeColor = True
		Me.Col0900_0930.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0900_0930.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0900_0930.Caption = "09:00 a 09:30"
		Me.Col0900_0930.FieldName = "09:00 a 09:30"
		Me.Col0900_0930.Name = "Col0900_0930"
		Me.Col0900_0930.OptionsColumn.AllowEdit = False
		Me.Col0900_0930.OptionsColumn.AllowFocus = False
		Me.Col0900_0930.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0900_0930.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0900_0930.OptionsColumn.ReadOnly = True
		Me.Col0900_0930.OptionsFilter.AllowAutoFilter = False
		Me.Col0900_0930.OptionsFilter.AllowFilter = False
		Me.Col0900_0930.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0900_0930.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0900_0930.Visible = True
		Me.Col0900_0930.VisibleIndex = 19
		'
		'Col0930_1000
		'
		Me.Col0930_1000.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col0930_1000.AppearanceCell.Options.UseForeColor = True
		Me.Col0930_1000.AppearanceCell.Options.UseTextOptions = True
		Me.Col0930_1000.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col0930_1000.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col0930_1000.AppearanceHeader.Options.UseForeColor = True
		Me.Col0930_1000.AppearanceHeader.Options.UseTextOptions = True
		Me.Col0930_1000.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col0930_1000.Caption = "09:30 a 10:00"
		Me.Col0930_1000.FieldName = "09:30 a 10:00"
		Me.Col0930_1000.Name = "Col0930_1000"
		Me.Col0930_1000.OptionsColumn.AllowEdit = False
		Me.Col0930_1000.OptionsColumn.AllowFocus = False
		Me.Col0930_1000.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0930_1000.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col0930_1000.OptionsColumn.ReadOnly = True
		Me.Col0930_1000.OptionsFilter.AllowAutoFilter = False
		Me.Col0930_1000.OptionsFilter.AllowFilter = False
		Me.Col0930_1000.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col0930_1000.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col0930_1000.Visible = True
		Me.Col0930_1000.VisibleIndex = 20
		'
		'Col1000_1030
		'
		Me.Col1000_1030.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1000_1030.AppearanceCell.Options.UseForeColor = True
		Me.Col1000_1030.AppearanceCell.Options.UseTextOptions = True
		Me.Col1000_1030.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1000_1030.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1000_1030.AppearanceHeader.Options.UseForeColor = True
		Me.Col1000_1030.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1000_1030.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1000_1030.Caption = "10:00 a 10:30"
		Me.Col1000_1030.FieldName = "10:00 a 10:30"
		Me.Col1000_1030.Name = "Col1000_1030"
		Me.Col1000_1030.OptionsColumn.AllowEdit = False
		Me.Col1000_1030.OptionsColumn.AllowFocus = False
		Me.Col1000_1030.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1000_1030.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1000_1030.OptionsColumn.ReadOnly = True
		Me.Col1000_1030.OptionsFilter.AllowAutoFilter = False
		Me.Col1000_1030.OptionsFilter.AllowFilter = False
		Me.Col1000_1030.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1000_1030.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1000_1030.Visible = True
		Me.Col1000_1030.VisibleIndex = 21
		'
		'Col1030_1100
		'
		Me.Col1030_1100.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1030_1100.AppearanceCell.Options.UseForeColor = True
		Me.Col1030_1100.AppearanceCell.Options.UseTextOptions = True
		Me.Col1030_1100.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1030_1100.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1030_1100.AppearanceHeader.Options.UseForeColor = True
		Me.Col1030_1100.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1030_1100.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1030_1100.Caption = "10:30 a 11:00"
		Me.Col1030_1100.FieldName = "10:30 a 11:00"
		Me.Col1030_1100.Name = "Col1030_1100"
		Me.Col1030_1100.OptionsColumn.AllowEdit = False
		Me.Col1030_1100.OptionsColumn.AllowFocus = False
		Me.Col1030_1100.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1030_1100.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1030_1100.OptionsColumn.ReadOnly = True
		Me.Col1030_1100.OptionsFilter.AllowAutoFilter = False
		Me.Col1030_1100.OptionsFilter.AllowFilter = False
		Me.Col1030_1100.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1030_1100.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1030_1100.Visible = True
		Me.Col1030_1100.VisibleIndex = 22
		'
		'Col1100_1130
		'
		Me.Col1100_1130.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1100_1130.AppearanceCell.Options.UseForeColor = True
		Me.Col1100_1130.AppearanceCell.Options.UseTextOptions = True
		Me.Col1100_1130.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1100_1130.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1100_1130.AppearanceHeader.Options.UseForeColor = True
		Me.Col1100_1130.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1100_1130.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1100_1130.Caption = "11:00 a 11:30"
		Me.Col1100_1130.FieldName = "11:00 a 11:30"
		Me.Col1100_1130.Name = "Col1100_1130"
		Me.Col1100_1130.OptionsColumn.AllowEdit = False
		Me.Col1100_1130.OptionsColumn.AllowFocus = False
		Me.Col1100_1130.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1100_1130.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1100_1130.OptionsColumn.ReadOnly = True
		Me.Col1100_1130.OptionsFilter.AllowAutoFilter = False
		Me.Col1100_1130.OptionsFilter.AllowFilter = False
		Me.Col1100_1130.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1100_1130.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1100_1130.Visible = True
		Me.Col1100_1130.VisibleIndex = 23
		'
		'Col1130_1200
		'
		Me.Col1130_1200.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1130_1200.AppearanceCell.Options.UseForeColor = True
		Me.Col1130_1200.AppearanceCell.Options.UseTextOptions = True
		Me.Col1130_1200.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1130_1200.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1130_1200.AppearanceHeader.Options.UseForeColor = True
		Me.Col1130_1200.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1130_1200.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1130_1200.Caption = "11:30 a 12:00"
		Me.Col1130_1200.FieldName = "11:30 a 12:00"
		Me.Col1130_1200.Name = "Col1130_1200"
		Me.Col1130_1200.OptionsColumn.AllowEdit = False
		Me.Col1130_1200.OptionsColumn.AllowFocus = False
		Me.Col1130_1200.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1130_1200.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1130_1200.OptionsColumn.ReadOnly = True
		Me.Col1130_1200.OptionsFilter.AllowAutoFilter = False
		Me.Col1130_1200.OptionsFilter.AllowFilter = False
		Me.Col1130_1200.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1130_1200.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1130_1200.Visible = True
		Me.Col1130_1200.VisibleIndex = 24
		'
		'Col1200_1230
		'
		Me.Col1200_1230.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1200_1230.AppearanceCell.Options.UseForeColor = True
		Me.Col1200_1230.AppearanceCell.Options.UseTextOptions = True
		Me.Col1200_1230.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1200_1230.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1200_1230.AppearanceHeader.Options.UseForeColor = True
		Me.Col1200_1230.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1200_1230.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1200_1230.Caption = "12:00 a 12:30"
		Me.Col1200_1230.FieldName = "12:00 a 12:30"
		Me.Col1200_1230.Name = "Col1200_1230"
		Me.Col1200_1230.OptionsColumn.AllowEdit = False
		Me.Col1200_1230.OptionsColumn.AllowFocus = False
		Me.Col1200_1230.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1200_1230.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1200_1230.OptionsColumn.ReadOnly = True
		Me.Col1200_1230.OptionsFilter.AllowAutoFilter = False
		Me.Col1200_1230.OptionsFilter.AllowFilter = False
		Me.Col1200_1230.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1200_1230.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1200_1230.Visible = True
		Me.Col1200_1230.VisibleIndex = 25
		'
		'Col1230_1300
		'
		Me.Col1230_1300.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1230_1300.AppearanceCell.Options.UseForeColor = True
		Me.Col1230_1300.AppearanceCell.Options.UseTextOptions = True
		Me.Col1230_1300.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1230_1300.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1230_1300.AppearanceHeader.Options.UseForeColor = True
		Me.Col1230_1300.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1230_1300.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1230_1300.Caption = "12:30 a 13:00"
		Me.Col1230_1300.FieldName = "12:30 a 13:00"
		Me.Col1230_1300.Name = "Col1230_1300"
		Me.Col1230_1300.OptionsColumn.AllowEdit = False
		Me.Col1230_1300.OptionsColumn.AllowFocus = False
		Me.Col1230_1300.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1230_1300.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1230_1300.OptionsColumn.ReadOnly = True
		Me.Col1230_1300.OptionsFilter.AllowAutoFilter = False
		Me.Col1230_1300.OptionsFilter.AllowFilter = False
		Me.Col1230_1300.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1230_1300.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1230_1300.Visible = True
		Me.Col1230_1300.VisibleIndex = 26
		'
		'Col1300_1330
		'
		Me.Col1300_1330.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1300_1330.AppearanceCell.Options.UseForeColor = True
		Me.Col1300_1330.AppearanceCell.Options.UseTextOptions = True
		Me.Col1300_1330.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1300_1330.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1300_1330.AppearanceHeader.Options.UseForeColor = True
		Me.Col1300_1330.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1300_1330.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1300_1330.Caption = "13:00 a 13:30"
		Me.Col1300_1330.FieldName = "13:00 a 13:30"
		Me.Col1300_1330.Name = "Col1300_1330"
		Me.Col1300_1330.OptionsColumn.AllowEdit = False
		Me.Col1300_1330.OptionsColumn.AllowFocus = False
		Me.Col1300_1330.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1300_1330.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1300_1330.OptionsColumn.ReadOnly = True
		Me.Col1300_1330.OptionsFilter.AllowAutoFilter = False
		Me.Col1300_1330.OptionsFilter.AllowFilter = False
		Me.Col1300_1330.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1300_1330.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1300_1330.Visible = True
		Me.Col1300_1330.VisibleIndex = 27
		'
		'Col1330_1400
		'
		Me.Col1330_1400.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1330_1400.AppearanceCell.Options.UseForeColor = True
		Me.Col1330_1400.AppearanceCell.Options.UseTextOptions = True
		Me.Col1330_1400.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1330_1400.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1330_1400.AppearanceHeader.Options.UseForeColor = True
		Me.Col1330_1400.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1330_1400.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1330_1400.Caption = "13:30 a 14:00"
		Me.Col1330_1400.FieldName = "13:30 a 14:00"
		Me.Col1330_1400.Name = "Col1330_1400"
		Me.Col1330_1400.OptionsColumn.AllowEdit = False
		Me.Col1330_1400.OptionsColumn.AllowFocus = False
		Me.Col1330_1400.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1330_1400.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1330_1400.OptionsColumn.ReadOnly = True
		Me.Col1330_1400.OptionsFilter.AllowAutoFilter = False
		Me.Col1330_1400.OptionsFilter.AllowFilter = False
		Me.Col1330_1400.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1330_1400.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1330_1400.Visible = True
		Me.Col1330_1400.VisibleIndex = 28
		'
		'Col1400_1430
		'
		Me.Col1400_1430.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1400_1430.AppearanceCell.Options.UseForeColor = True
		Me.Col1400_1430.AppearanceCell.Options.UseTextOptions = True
		Me.Col1400_1430.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1400_1430.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1400_1430.AppearanceHeader.Options.UseForeColor = True
		Me.Col1400_1430.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1400_1430.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1400_1430.Caption = "14:00 a 14:30"
		Me.Col1400_1430.FieldName = "14:00 a 14:30"
		Me.Col1400_1430.Name = "Col1400_1430"
		Me.Col1400_1430.OptionsColumn.AllowEdit = False
		Me.Col1400_1430.OptionsColumn.AllowFocus = False
		Me.Col1400_1430.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1400_1430.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1400_1430.OptionsColumn.ReadOnly = True
		Me.Col1400_1430.OptionsFilter.AllowAutoFilter = False
		Me.Col1400_1430.OptionsFilter.AllowFilter = False
		Me.Col1400_1430.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1400_1430.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1400_1430.Visible = True
		Me.Col1400_1430.VisibleIndex = 29
		'
		'Col1430_1500
		'
		Me.Col1430_1500.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1430_1500.AppearanceCell.Options.UseForeColor = True
		Me.Col1430_1500.AppearanceCell.Options.UseTextOptions = True
		Me.Col1430_1500.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1430_1500.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1430_1500.AppearanceHeader.Options.UseForeColor = True
		Me.Col1430_1500.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1430_1500.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1430_1500.Caption = "14:30 a 15:00"
		Me.Col1430_1500.FieldName = "14:30 a 15:00"
		Me.Col1430_1500.Name = "Col1430_1500"
		Me.Col1430_1500.OptionsColumn.AllowEdit = False
		Me.Col1430_1500.OptionsColumn.AllowFocus = False
		Me.Col1430_1500.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1430_1500.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1430_1500.OptionsColumn.ReadOnly = True
		Me.Col1430_1500.OptionsFilter.AllowAutoFilter = False
		Me.Col1430_1500.OptionsFilter.AllowFilter = False
		Me.Col1430_1500.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1430_1500.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1430_1500.Visible = True
		Me.Col1430_1500.VisibleIndex = 30
		'
		'Col1500_1530
		'
		Me.Col1500_1530.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1500_1530.AppearanceCell.Options.UseForeColor = True
		Me.Col1500_1530.AppearanceCell.Options.UseTextOptions = True
		Me.Col1500_1530.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1500_1530.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1500_1530.AppearanceHeader.Options.UseForeColor = True
		Me.Col1500_1530.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1500_1530.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1500_1530.Caption = "15:00 a 15:30"
		Me.Col1500_1530.FieldName = "15:00 a 15:30"
		Me.Col1500_1530.Name = "Col1500_1530"
		Me.Col1500_1530.OptionsColumn.AllowEdit = False
		Me.Col1500_1530.OptionsColumn.AllowFocus = False
		Me.Col1500_1530.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1500_1530.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1500_1530.OptionsColumn.ReadOnly = True
		Me.Col1500_1530.OptionsFilter.AllowAutoFilter = False
		Me.Col1500_1530.OptionsFilter.AllowFilter = False
		Me.Col1500_1530.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1500_1530.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1500_1530.Visible = True
		Me.Col1500_1530.VisibleIndex = 31
		'
		'Col1530_1600
		'
		Me.Col1530_1600.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1530_1600.AppearanceCell.Options.UseForeColor = True
		Me.Col1530_1600.AppearanceCell.Options.UseTextOptions = True
		Me.Col1530_1600.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1530_1600.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1530_1600.AppearanceHeader.Options.UseForeColor = True
		Me.Col1530_1600.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1530_1600.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1530_1600.Caption = "15:30 a 16:00"
		Me.Col1530_1600.FieldName = "15:30 a 16:00"
		Me.Col1530_1600.Name = "Col1530_1600"
		Me.Col1530_1600.OptionsColumn.AllowEdit = False
		Me.Col1530_1600.OptionsColumn.AllowFocus = False
		Me.Col1530_1600.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1530_1600.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1530_1600.OptionsColumn.ReadOnly = True
		Me.Col1530_1600.OptionsFilter.AllowAutoFilter = False
		Me.Col1530_1600.OptionsFilter.AllowFilter = False
		Me.Col1530_1600.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1530_1600.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1530_1600.Visible = True
		Me.Col1530_1600.VisibleIndex = 32
		'
		'Col1600_1630
		'
		Me.Col1600_1630.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1600_1630.AppearanceCell.Options.UseForeColor = True
		Me.Col1600_1630.AppearanceCell.Options.UseTextOptions = True
		Me.Col1600_1630.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1600_1630.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1600_1630.AppearanceHeader.Options.UseForeColor = True
		Me.Col1600_1630.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1600_1630.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1600_1630.Caption = "16:00 a 16:30"
		Me.Col1600_1630.FieldName = "16:00 a 16:30"
		Me.Col1600_1630.Name = "Col1600_1630"
		Me.Col1600_1630.OptionsColumn.AllowEdit = False
		Me.Col1600_1630.OptionsColumn.AllowFocus = False
		Me.Col1600_1630.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1600_1630.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1600_1630.OptionsColumn.ReadOnly = True
		Me.Col1600_1630.OptionsFilter.AllowAutoFilter = False
		Me.Col1600_1630.OptionsFilter.AllowFilter = False
		Me.Col1600_1630.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1600_1630.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1600_1630.Visible = True
		Me.Col1600_1630.VisibleIndex = 33
		'
		'Col1630_1700
		'
		Me.Col1630_1700.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1630_1700.AppearanceCell.Options.UseForeColor = True
		Me.Col1630_1700.AppearanceCell.Options.UseTextOptions = True
		Me.Col1630_1700.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1630_1700.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1630_1700.AppearanceHeader.Options.UseForeColor = True
		Me.Col1630_1700.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1630_1700.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1630_1700.Caption = "16:30 a 17:00"
		Me.Col1630_1700.FieldName = "16:30 a 17:00"
		Me.Col1630_1700.Name = "Col1630_1700"
		Me.Col1630_1700.OptionsColumn.AllowEdit = False
		Me.Col1630_1700.OptionsColumn.AllowFocus = False
		Me.Col1630_1700.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1630_1700.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1630_1700.OptionsColumn.ReadOnly = True
		Me.Col1630_1700.OptionsFilter.AllowAutoFilter = False
		Me.Col1630_1700.OptionsFilter.AllowFilter = False
		Me.Col1630_1700.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1630_1700.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1630_1700.Visible = True
		Me.Col1630_1700.VisibleIndex = 34
		'
		'Col1700_1730
		'
		Me.Col1700_1730.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1700_1730.AppearanceCell.Options.UseForeColor = True
		Me.Col1700_1730.AppearanceCell.Options.UseTextOptions = True
		Me.Col1700_1730.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1700_1730.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1700_1730.AppearanceHeader.Options.UseForeColor = True
		Me.Col1700_1730.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1700_1730.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1700_1730.Caption = "17:00 a 17:30"
		Me.Col1700_1730.FieldName = "17:00 a 17:30"
		Me.Col1700_1730.Name = "Col1700_1730"
		Me.Col1700_1730.OptionsColumn.AllowEdit = False
		Me.Col1700_1730.OptionsColumn.AllowFocus = False
		Me.Col1700_1730.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1700_1730.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1700_1730.OptionsColumn.ReadOnly = True
		Me.Col1700_1730.OptionsFilter.AllowAutoFilter = False
		Me.Col1700_1730.OptionsFilter.AllowFilter = False
		Me.Col1700_1730.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1700_1730.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1700_1730.Visible = True
		Me.Col1700_1730.VisibleIndex = 35
		'
		'Col1730_1800
		'
		Me.Col1730_1800.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1730_1800.AppearanceCell.Options.UseForeColor = True
		Me.Col1730_1800.AppearanceCell.Options.UseTextOptions = True
		Me.Col1730_1800.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1730_1800.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1730_1800.AppearanceHeader.Options.UseForeColor = True
		Me.Col1730_1800.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1730_1800.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1730_1800.Caption = "17:30 a 18:00"
		Me.Col1730_1800.FieldName = "17:30 a 18:00"
		Me.Col1730_1800.Name = "Col1730_1800"
		Me.Col1730_1800.OptionsColumn.AllowEdit = False
		Me.Col1730_1800.OptionsColumn.AllowFocus = False
		Me.Col1730_1800.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1730_1800.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1730_1800.OptionsColumn.ReadOnly = True
		Me.Col1730_1800.OptionsFilter.AllowAutoFilter = False
		Me.Col1730_1800.OptionsFilter.AllowFilter = False
		Me.Col1730_1800.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1730_1800.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1730_1800.Visible = True
		Me.Col1730_1800.VisibleIndex = 36
		'
		'Col1800_1830
		'
		Me.Col1800_1830.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1800_1830.AppearanceCell.Options.UseForeColor = True
		Me.Col1800_1830.AppearanceCell.Options.UseTextOptions = True
		Me.Col1800_1830.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1800_1830.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1800_1830.AppearanceHeader.Options.UseForeColor = True
		Me.Col1800_1830.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1800_1830.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1800_1830.Caption = "18:00 a 18:30"
		Me.Col1800_1830.FieldName = "18:00 a 18:30"
		Me.Col1800_1830.Name = "Col1800_1830"
		Me.Col1800_1830.OptionsColumn.AllowEdit = False
		Me.Col1800_1830.OptionsColumn.AllowFocus = False
		Me.Col1800_1830.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1800_1830.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1800_1830.OptionsColumn.ReadOnly = True
		Me.Col1800_1830.OptionsFilter.AllowAutoFilter = False
		Me.Col1800_1830.OptionsFilter.AllowFilter = False
		Me.Col1800_1830.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1800_1830.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1800_1830.Visible = True
		Me.Col1800_1830.VisibleIndex = 37
		'
		'Col1830_1900
		'
		Me.Col1830_1900.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1830_1900.AppearanceCell.Options.UseForeColor = True
		Me.Col1830_1900.AppearanceCell.Options.UseTextOptions = True
		Me.Col1830_1900.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1830_1900.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1830_1900.AppearanceHeader.Options.UseForeColor = True
		Me.Col1830_1900.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1830_1900.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1830_1900.Caption = "18:30 a 19:00"
		Me.Col1830_1900.FieldName = "18:30 a 19:00"
		Me.Col1830_1900.Name = "Col1830_1900"
		Me.Col1830_1900.OptionsColumn.AllowEdit = False
		Me.Col1830_1900.OptionsColumn.AllowFocus = False
		Me.Col1830_1900.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1830_1900.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1830_1900.OptionsColumn.ReadOnly = True
		Me.Col1830_1900.OptionsFilter.AllowAutoFilter = False
		Me.Col1830_1900.OptionsFilter.AllowFilter = False
		Me.Col1830_1900.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1830_1900.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1830_1900.Visible = True
		Me.Col1830_1900.VisibleIndex = 38
		'
		'Col1900_1930
		'
		Me.Col1900_1930.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1900_1930.AppearanceCell.Options.UseForeColor = True
		Me.Col1900_1930.AppearanceCell.Options.UseTextOptions = True
		Me.Col1900_1930.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1900_1930.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1900_1930.AppearanceHeader.Options.UseForeColor = True
		Me.Col1900_1930.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1900_1930.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1900_1930.Caption = "19:00 a 19:30"
		Me.Col1900_1930.FieldName = "19:00 a 19:30"
		Me.Col1900_1930.Name = "Col1900_1930"
		Me.Col1900_1930.OptionsColumn.AllowEdit = False
		Me.Col1900_1930.OptionsColumn.AllowFocus = False
		Me.Col1900_1930.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1900_1930.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1900_1930.OptionsColumn.ReadOnly = True
		Me.Col1900_1930.OptionsFilter.AllowAutoFilter = False
		Me.Col1900_1930.OptionsFilter.AllowFilter = False
		Me.Col1900_1930.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1900_1930.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1900_1930.Visible = True
		Me.Col1900_1930.VisibleIndex = 39
		'
		'Col1930_2000
		'
		Me.Col1930_2000.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col1930_2000.AppearanceCell.Options.UseForeColor = True
		Me.Col1930_2000.AppearanceCell.Options.UseTextOptions = True
		Me.Col1930_2000.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col1930_2000.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col1930_2000.AppearanceHeader.Options.UseForeColor = True
		Me.Col1930_2000.AppearanceHeader.Options.UseTextOptions = True
		Me.Col1930_2000.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col1930_2000.Caption = "19:30 a 20:00"
		Me.Col1930_2000.FieldName = "19:30 a 20:00"
		Me.Col1930_2000.Name = "Col1930_2000"
		Me.Col1930_2000.OptionsColumn.AllowEdit = False
		Me.Col1930_2000.OptionsColumn.AllowFocus = False
		Me.Col1930_2000.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1930_2000.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col1930_2000.OptionsColumn.ReadOnly = True
		Me.Col1930_2000.OptionsFilter.AllowAutoFilter = False
		Me.Col1930_2000.OptionsFilter.AllowFilter = False
		Me.Col1930_2000.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col1930_2000.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col1930_2000.Visible = True
		Me.Col1930_2000.VisibleIndex = 40
		'
		'Col2000_2030
		'
		Me.Col2000_2030.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2000_2030.AppearanceCell.Options.UseForeColor = True
		Me.Col2000_2030.AppearanceCell.Options.UseTextOptions = True
		Me.Col2000_2030.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2000_2030.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2000_2030.AppearanceHeader.Options.UseForeColor = True
		Me.Col2000_2030.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2000_2030.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2000_2030.Caption = "20:00 a 20:30"
		Me.Col2000_2030.FieldName = "20:00 a 20:30"
		Me.Col2000_2030.Name = "Col2000_2030"
		Me.Col2000_2030.OptionsColumn.AllowEdit = False
		Me.Col2000_2030.OptionsColumn.AllowFocus = False
		Me.Col2000_2030.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2000_2030.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2000_2030.OptionsColumn.ReadOnly = True
		Me.Col2000_2030.OptionsFilter.AllowAutoFilter = False
		Me.Col2000_2030.OptionsFilter.AllowFilter = False
		Me.Col2000_2030.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2000_2030.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2000_2030.Visible = True
		Me.Col2000_2030.VisibleIndex = 41
		'
		'Col2030_2100
		'
		Me.Col2030_2100.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2030_2100.AppearanceCell.Options.UseForeColor = True
		Me.Col2030_2100.AppearanceCell.Options.UseTextOptions = True
		Me.Col2030_2100.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2030_2100.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2030_2100.AppearanceHeader.Options.UseForeColor = True
		Me.Col2030_2100.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2030_2100.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2030_2100.Caption = "20:30 a 21:00"
		Me.Col2030_2100.FieldName = "20:30 a 21:00"
		Me.Col2030_2100.Name = "Col2030_2100"
		Me.Col2030_2100.OptionsColumn.AllowEdit = False
		Me.Col2030_2100.OptionsColumn.AllowFocus = False
		Me.Col2030_2100.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2030_2100.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2030_2100.OptionsColumn.ReadOnly = True
		Me.Col2030_2100.OptionsFilter.AllowAutoFilter = False
		Me.Col2030_2100.OptionsFilter.AllowFilter = False
		Me.Col2030_2100.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2030_2100.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2030_2100.Visible = True
		Me.Col2030_2100.VisibleIndex = 42
		'
		'Col2100_2130
		'
		Me.Col2100_2130.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2100_2130.AppearanceCell.Options.UseForeColor = True
		Me.Col2100_2130.AppearanceCell.Options.UseTextOptions = True
		Me.Col2100_2130.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2100_2130.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2100_2130.AppearanceHeader.Options.UseForeColor = True
		Me.Col2100_2130.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2100_2130.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2100_2130.Caption = "21:00 a 21:30"
		Me.Col2100_2130.FieldName = "21:00 a 21:30"
		Me.Col2100_2130.Name = "Col2100_2130"
		Me.Col2100_2130.OptionsColumn.AllowEdit = False
		Me.Col2100_2130.OptionsColumn.AllowFocus = False
		Me.Col2100_2130.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2100_2130.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2100_2130.OptionsColumn.ReadOnly = True
		Me.Col2100_2130.OptionsFilter.AllowAutoFilter = False
		Me.Col2100_2130.OptionsFilter.AllowFilter = False
		Me.Col2100_2130.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2100_2130.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2100_2130.Visible = True
		Me.Col2100_2130.VisibleIndex = 43
		'
		'Col2130_2200
		'
		Me.Col2130_2200.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2130_2200.AppearanceCell.Options.UseForeColor = True
		Me.Col2130_2200.AppearanceCell.Options.UseTextOptions = True
		Me.Col2130_2200.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2130_2200.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2130_2200.AppearanceHeader.Options.UseForeColor = True
		Me.Col2130_2200.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2130_2200.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2130_2200.Caption = "21:30 a 22:00"
		Me.Col2130_2200.FieldName = "21:30 a 22:00"
		Me.Col2130_2200.Name = "Col2130_2200"
		Me.Col2130_2200.OptionsColumn.AllowEdit = False
		Me.Col2130_2200.OptionsColumn.AllowFocus = False
		Me.Col2130_2200.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2130_2200.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2130_2200.OptionsColumn.ReadOnly = True
		Me.Col2130_2200.OptionsFilter.AllowAutoFilter = False
		Me.Col2130_2200.OptionsFilter.AllowFilter = False
		Me.Col2130_2200.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2130_2200.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2130_2200.Visible = True
		Me.Col2130_2200.VisibleIndex = 44
		'
		'Col2200_2230
		'
		Me.Col2200_2230.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2200_2230.AppearanceCell.Options.UseForeColor = True
		Me.Col2200_2230.AppearanceCell.Options.UseTextOptions = True
		Me.Col2200_2230.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2200_2230.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2200_2230.AppearanceHeader.Options.UseForeColor = True
		Me.Col2200_2230.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2200_2230.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2200_2230.Caption = "22:00 a 22:30"
		Me.Col2200_2230.FieldName = "22:00 a 22:30"
		Me.Col2200_2230.Name = "Col2200_2230"
		Me.Col2200_2230.OptionsColumn.AllowEdit = False
		Me.Col2200_2230.OptionsColumn.AllowFocus = False
		Me.Col2200_2230.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2200_2230.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2200_2230.OptionsColumn.ReadOnly = True
		Me.Col2200_2230.OptionsFilter.AllowAutoFilter = False
		Me.Col2200_2230.OptionsFilter.AllowFilter = False
		Me.Col2200_2230.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2200_2230.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2200_2230.Visible = True
		Me.Col2200_2230.VisibleIndex = 45
		'
		'Col2230_2300
		'
		Me.Col2230_2300.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2230_2300.AppearanceCell.Options.UseForeColor = True
		Me.Col2230_2300.AppearanceCell.Options.UseTextOptions = True
		Me.Col2230_2300.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2230_2300.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2230_2300.AppearanceHeader.Options.UseForeColor = True
		Me.Col2230_2300.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2230_2300.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2230_2300.Caption = "22:30 a 23:00"
		Me.Col2230_2300.FieldName = "22:30 a 23:00"
		Me.Col2230_2300.Name = "Col2230_2300"
		Me.Col2230_2300.OptionsColumn.AllowEdit = False
		Me.Col2230_2300.OptionsColumn.AllowFocus = False
		Me.Col2230_2300.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2230_2300.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2230_2300.OptionsColumn.ReadOnly = True
		Me.Col2230_2300.OptionsFilter.AllowAutoFilter = False
		Me.Col2230_2300.OptionsFilter.AllowFilter = False
		Me.Col2230_2300.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2230_2300.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2230_2300.Visible = True
		Me.Col2230_2300.VisibleIndex = 46
		'
		'Col2300_2330
		'
		Me.Col2300_2330.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2300_2330.AppearanceCell.Options.UseForeColor = True
		Me.Col2300_2330.AppearanceCell.Options.UseTextOptions = True
		Me.Col2300_2330.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2300_2330.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2300_2330.AppearanceHeader.Options.UseForeColor = True
		Me.Col2300_2330.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2300_2330.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2300_2330.Caption = "23:00 a 23:30"
		Me.Col2300_2330.FieldName = "23:00 a 23:30"
		Me.Col2300_2330.Name = "Col2300_2330"
		Me.Col2300_2330.OptionsColumn.AllowEdit = False
		Me.Col2300_2330.OptionsColumn.AllowFocus = False
		Me.Col2300_2330.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2300_2330.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2300_2330.OptionsColumn.ReadOnly = True
		Me.Col2300_2330.OptionsFilter.AllowAutoFilter = False
		Me.Col2300_2330.OptionsFilter.AllowFilter = False
		Me.Col2300_2330.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2300_2330.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2300_2330.Visible = True
		Me.Col2300_2330.VisibleIndex = 47
		'
		'Col2330_0000
		'
		Me.Col2330_0000.AppearanceCell.ForeColor = System.Drawing.Color.Navy
		Me.Col2330_0000.AppearanceCell.Options.UseForeColor = True
		Me.Col2330_0000.AppearanceCell.Options.UseTextOptions = True
		Me.Col2330_0000.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.Col2330_0000.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
		Me.Col2330_0000.AppearanceHeader.Options.UseForeColor = True
		Me.Col2330_0000.AppearanceHeader.Options.UseTextOptions = True
		Me.Col2330_0000.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.Col2330_0000.Caption = "23:30 a 00:00"
		Me.Col2330_0000.FieldName = "23:30 a 00:00"
		Me.Col2330_0000.Name = "Col2330_0000"
		Me.Col2330_0000.OptionsColumn.AllowEdit = False
		Me.Col2330_0000.OptionsColumn.AllowFocus = False
		Me.Col2330_0000.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2330_0000.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
		Me.Col2330_0000.OptionsColumn.ReadOnly = True
		Me.Col2330_0000.OptionsFilter.AllowAutoFilter = False
		Me.Col2330_0000.OptionsFilter.AllowFilter = False
		Me.Col2330_0000.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.Col2330_0000.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
		Me.Col2330_0000.Visible = True
		Me.Col2330_0000.VisibleIndex = 48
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
		Me.ColTotalDia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.ColTotalDia.Caption = "Total do Dia"
		Me.ColTotalDia.FieldName = "Total do Dia"
		Me.ColTotalDia.Name = "ColTotalDia"
		Me.ColTotalDia.OptionsColumn.AllowEdit = False
		Me.ColTotalDia.OptionsColumn.AllowFocus = False
		Me.ColTotalDia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
		Me.ColTotalDia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
		Me.ColTotalDia.OptionsColumn.ReadOnly = True
		Me.ColTotalDia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
		Me.ColTotalDia.Visible = True
		Me.ColTotalDia.VisibleIndex = 49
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
		Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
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
		'PowerButton6
		'
		Me.PowerButton6.Active = False
		Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton6.DisabledGradient = True
		Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton6.DownGradient = True
		Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
		Me.PowerButton6.Gradient = True
		Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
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
		Me.PowerButton6.Text = "F2 - Imprime  "
		Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton6.TextMargins = "2;-2;0;0"
		Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
		'
		'PowerButton7
		'
		Me.PowerButton7.Active = False
		Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PowerButton7.DisabledGradient = True
		Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton7.DownGradient = True
		Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
		Me.PowerButton7.Gradient = True
		Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
		Me.PowerButton7.ImageMargins = "3;0;0;0"
		Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PowerButton7.Location = New System.Drawing.Point(186, 0)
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
		Me.PowerButton7.Size = New System.Drawing.Size(838, 30)
		Me.PowerButton7.TabIndex = 437
		Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PowerButton7.TextMargins = "0;0;10;0"
		Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
		'
		'PbMenuFim
		'
		Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
		Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
		Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.PbMenuFim.DisabledGradient = True
		Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
		Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbMenuFim.DownGradient = True
		Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
		Me.PbMenuFim.Gradient = True
		Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
		Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
		Me.PbMenuFim.ImageMargins = "3;0;0;0"
		Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
		Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
		Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
		Me.PbMenuFim.MouseInGradient = True
		Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
		Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
		Me.PbMenuFim.Name = "PbMenuFim"
		Me.PbMenuFim.ShowDefaultBorder = False
		Me.PbMenuFim.ShowMenuButtonTriangle = False
		Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
		Me.PbMenuFim.TabIndex = 438
		Me.PbMenuFim.TabStop = False
		Me.PbMenuFim.Text = "&Fim"
		Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.PbMenuFim.TextMargins = "0;0;10;0"
		Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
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
		Me.OutlookPanelLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.OutlookPanelLojas.Collapsed = True
		Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
		Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
		Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 200)
		Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
		Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 427)
		Me.OutlookPanelLojas.TabIndex = 2
		Me.OutlookPanelLojas.Text = "Lojas"
		'
		'btMarcarTodos
		'
		Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
		Me.btMarcarTodos.Image = Nothing
		Me.btMarcarTodos.Location = New System.Drawing.Point(150, 27)
		Me.btMarcarTodos.Name = "btMarcarTodos"
		Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
		Me.btMarcarTodos.TabIndex = 0
		Me.btMarcarTodos.Text = "Marcar Todas"
		'
		'GridControlLojas
		'
		Me.GridControlLojas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GridControlLojas.EmbeddedNavigator.Name = ""
		Me.GridControlLojas.Location = New System.Drawing.Point(8, 56)
		Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
		Me.GridControlLojas.MainView = Me.GridView5
		Me.GridControlLojas.Name = "GridControlLojas"
		Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
		Me.GridControlLojas.Size = New System.Drawing.Size(254, 361)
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
		Me.GridView5.OptionsView.ShowHorzLines = False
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
		Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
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
		Me.OutlookPanelPeriodo.Controls.Add(Me.GroupBox1)
		Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
		Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
		Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
		Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 186)
		Me.OutlookPanelPeriodo.TabIndex = 0
		Me.OutlookPanelPeriodo.Text = "Período"
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox1.Controls.Add(Me.chkTipoFuncionario)
		Me.GroupBox1.Controls.Add(Me.chkSetor)
		Me.GroupBox1.Controls.Add(Me.chkLoja)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.btFiltrar)
		Me.GroupBox1.Controls.Add(Me.txtDataFim)
		Me.GroupBox1.Controls.Add(Me.txtDataInicio)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(8, 30)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(248, 146)
		Me.GroupBox1.TabIndex = 5
		Me.GroupBox1.TabStop = False
		'
		'chkTipoFuncionario
		'
		Me.chkTipoFuncionario.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.chkTipoFuncionario.ForeColor = System.Drawing.Color.Navy
		Me.chkTipoFuncionario.Image = Nothing
		Me.chkTipoFuncionario.Location = New System.Drawing.Point(16, 120)
		Me.chkTipoFuncionario.Name = "chkTipoFuncionario"
		Me.chkTipoFuncionario.Size = New System.Drawing.Size(112, 16)
		Me.chkTipoFuncionario.TabIndex = 18
		Me.chkTipoFuncionario.Text = " Tipo Funcionario"
		'
		'chkSetor
		'
		Me.chkSetor.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.chkSetor.ForeColor = System.Drawing.Color.Navy
		Me.chkSetor.Image = Nothing
		Me.chkSetor.Location = New System.Drawing.Point(16, 96)
		Me.chkSetor.Name = "chkSetor"
		Me.chkSetor.Size = New System.Drawing.Size(112, 16)
		Me.chkSetor.TabIndex = 17
		Me.chkSetor.Text = " Setor"
		'
		'chkLoja
		'
		Me.chkLoja.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.chkLoja.ForeColor = System.Drawing.Color.Navy
		Me.chkLoja.Image = Nothing
		Me.chkLoja.Location = New System.Drawing.Point(16, 72)
		Me.chkLoja.Name = "chkLoja"
		Me.chkLoja.Size = New System.Drawing.Size(88, 16)
		Me.chkLoja.TabIndex = 16
		Me.chkLoja.Text = " Loja"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(108, 32)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(32, 16)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "a"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
		Me.txtDataFim.Properties.Enabled = False
		Me.txtDataFim.Properties.Mask.BeepOnError = True
		Me.txtDataFim.Properties.ValidateOnEnterKey = True
		Me.txtDataFim.Size = New System.Drawing.Size(88, 21)
		Me.txtDataFim.TabIndex = 1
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
		Me.txtDataInicio.Properties.Enabled = False
		Me.txtDataInicio.Properties.Mask.BeepOnError = True
		Me.txtDataInicio.Properties.ValidateOnEnterKey = True
		Me.txtDataInicio.Size = New System.Drawing.Size(88, 21)
		Me.txtDataInicio.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(144, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(31, 16)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "Fim"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(32, 16)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "Inicio"
		'
		'PbAguarde
		'
		Me.PbAguarde.Active = False
		Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
		Me.PbAguarde.Bevel = 0
		Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
		Me.PbAguarde.CornerStyle = "10;10;10;10"
		Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
		Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PbAguarde.DisabledGradient = True
		Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
		Me.PbAguarde.DownGradient = True
		Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.PbAguarde.Gradient = True
		Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PbAguarde.Location = New System.Drawing.Point(317, 328)
		Me.PbAguarde.Menu = True
		Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbParentStyle
		Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
		Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
		Me.PbAguarde.MouseInGradient = True
		Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.DefaultClick
		Me.PbAguarde.Name = "PbAguarde"
		Me.PbAguarde.ShowDefaultBorder = False
		Me.PbAguarde.ShowMenuButtonTriangle = False
		Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
		Me.PbAguarde.TabIndex = 452
		Me.PbAguarde.TabStop = False
		Me.PbAguarde.Text = "Aguarde, consultando servidor"
		Me.PbAguarde.TextMargins = "0;0;0;0"
		Me.PbAguarde.TextWrap = True
		Me.PbAguarde.Visible = False
		Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
		'
		'PowerButton2
		'
		Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimple
		Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
		Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton2.DisabledGradient = True
		Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton2.DownGradient = True
		Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
		Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
		Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvVariant2
		Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsStandard
		Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
		Me.PowerButton2.Gradient = True
		Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
		Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkenImage
		Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
		Me.PowerButton2.ImageMargins = "5;3;5;5"
		Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
		Me.PowerButton2.Menu = True
		Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbParentStyle
		Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
		Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime, Me.PbMenuExporta})
		Me.PowerButton2.MenuSelectionForeColor = System.Drawing.Color.Black
		Me.PowerButton2.MenuSidebar = True
		Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
		Me.PowerButton2.MouseInGradient = True
		Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
		Me.PowerButton2.Name = "PowerButton2"
		Me.PowerButton2.ShowDefaultBorder = False
		Me.PowerButton2.Size = New System.Drawing.Size(120, 30)
		Me.PowerButton2.TabIndex = 455
		Me.PowerButton2.TabStop = False
		Me.PowerButton2.Text = "&Operacoes"
		Me.PowerButton2.TextMargins = "16;0;0;0"
		Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csMetallic
		'
		'PbMenuImprime
		'
		Me.PbMenuImprime.Index = 0
		Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
		Me.PbMenuImprime.Text = "Imprime"
		'
		'PbMenuExporta
		'
		Me.PbMenuExporta.Index = 1
		Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
		Me.PbMenuExporta.Text = "Exporta"
		'
		'PbMenuExportaExcel
		'
		Me.PbMenuExportaExcel.Index = 0
		Me.PbMenuExportaExcel.Text = "Excel"
		'
		'PbMenuExportaHTML
		'
		Me.PbMenuExportaHTML.Index = 1
		Me.PbMenuExportaHTML.Text = "Html"
		'
		'PbMenuExportaTXT
		'
		Me.PbMenuExportaTXT.Index = 2
		Me.PbMenuExportaTXT.Text = "Txt"
		'
		'FRM_Relatorio_Fluxo_Pessoa
		'
		Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Appearance.Options.UseBackColor = True
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.ClientSize = New System.Drawing.Size(1018, 707)
		Me.ControlBox = False
		Me.Controls.Add(Me.PowerButton2)
		Me.Controls.Add(Me.PbAguarde)
		Me.Controls.Add(Me.PbMenuFim)
		Me.Controls.Add(Me.PowerButton6)
		Me.Controls.Add(Me.PowerButton1)
		Me.Controls.Add(Me.PbBarraRodape)
		Me.Controls.Add(Me.PowerButton7)
		Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
		Me.Controls.Add(Me.PanelControl1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MinimizeBox = False
		Me.Name = "FRM_Relatorio_Fluxo_Pessoa"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = ":: Fluxo de Pessoas de 1/2 em 1/2 Hora ::"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl1.ResumeLayout(False)
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
		Me.OutlookPanelLojas.ResumeLayout(False)
		CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.OutlookPanelPeriodo.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
