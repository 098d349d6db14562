Partial Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

	#Region " Código gerado pelo Windows Form Designer "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Produto_Por_Hora))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPeriodo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col00 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col01 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col02 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col03 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col04 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col05 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col06 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col07 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col08 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col09 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTotalDia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkMarcado = New Stimulsoft.Controls.StiCheckBox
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
        Me.chkPorValor = New Stimulsoft.Controls.StiCheckBox
        Me.chkPorQuantidade = New Stimulsoft.Controls.StiCheckBox
        Me.btnFiltrar = New Stimulsoft.Controls.StiButton
        Me.chkTotalizadorParcial = New Stimulsoft.Controls.StiCheckBox
        Me.chkProduto = New Stimulsoft.Controls.StiCheckBox
        Me.chkSubgrupo = New Stimulsoft.Controls.StiCheckBox
        Me.chkGrupo = New Stimulsoft.Controls.StiCheckBox
        Me.chkFornecedor = New Stimulsoft.Controls.StiCheckBox
        Me.chkPeriodo = New Stimulsoft.Controls.StiCheckBox
        Me.chkCaixa = New Stimulsoft.Controls.StiCheckBox
        Me.chkData = New Stimulsoft.Controls.StiCheckBox
        Me.chkLoja = New Stimulsoft.Controls.StiCheckBox
        Me.Label3 = New System.Windows.Forms.Label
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
        Me.chkPorDataCaixa = New Stimulsoft.Controls.StiCheckBox
        Me.chkEsconderColunasZeradas = New Stimulsoft.Controls.StiCheckBox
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
        Me.PbBarraRodape.Anchor = (((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right))
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 715)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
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
        Me.PictureBox1.Location = New System.Drawing.Point(64, 208)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        '
        '
        '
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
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
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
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
        Me.ColLoja.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColData.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColPeriodo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColFornecedor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColSubgrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.ColProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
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
        Me.Col00.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col00.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col01.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col01.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col02.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col02.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col03.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col03.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col04.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col04.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col05.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col05.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col06.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col06.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col07.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col07.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col08.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col08.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col09.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col09.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col10.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col11.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col12.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col13.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col14.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col15.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col16.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col17.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col18.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col18.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col19.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col19.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col20.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col20.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col21.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col21.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col22.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col22.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.Col23.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.Col23.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.ColTotalDia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColTotalDia.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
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
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.PowerButton6.Anchor = (((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right))
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime  "
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton7.Location = New System.Drawing.Point(186, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(838, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right)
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
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 344)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 282)
        Me.OutlookPanelLojas.TabIndex = 3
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
        Me.chkMarcado.TabIndex = 26
        Me.chkMarcado.Text = "[x]"
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        '
        '
        '
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 48)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(254, 224)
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
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 344)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkEsconderColunasZeradas)
        Me.GroupBox1.Controls.Add(Me.chkPorDataCaixa)
        Me.GroupBox1.Controls.Add(Me.chkPorValor)
        Me.GroupBox1.Controls.Add(Me.chkPorQuantidade)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.chkTotalizadorParcial)
        Me.GroupBox1.Controls.Add(Me.chkProduto)
        Me.GroupBox1.Controls.Add(Me.chkSubgrupo)
        Me.GroupBox1.Controls.Add(Me.chkGrupo)
        Me.GroupBox1.Controls.Add(Me.chkFornecedor)
        Me.GroupBox1.Controls.Add(Me.chkPeriodo)
        Me.GroupBox1.Controls.Add(Me.chkCaixa)
        Me.GroupBox1.Controls.Add(Me.chkData)
        Me.GroupBox1.Controls.Add(Me.chkLoja)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDataFim)
        Me.GroupBox1.Controls.Add(Me.txtDataInicio)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 306)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'chkPorValor
        '
        Me.chkPorValor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.chkPorValor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorValor.ForeColor = System.Drawing.Color.Navy
        Me.chkPorValor.Image = Nothing
        Me.chkPorValor.Location = New System.Drawing.Point(112, 112)
        Me.chkPorValor.Name = "chkPorValor"
        Me.chkPorValor.Size = New System.Drawing.Size(72, 16)
        Me.chkPorValor.TabIndex = 28
        Me.chkPorValor.Text = "por Valor"
        '
        'chkPorQuantidade
        '
        Me.chkPorQuantidade.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.chkPorQuantidade.Checked = True
        Me.chkPorQuantidade.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPorQuantidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorQuantidade.ForeColor = System.Drawing.Color.Navy
        Me.chkPorQuantidade.Image = Nothing
        Me.chkPorQuantidade.Location = New System.Drawing.Point(112, 88)
        Me.chkPorQuantidade.Name = "chkPorQuantidade"
        Me.chkPorQuantidade.Size = New System.Drawing.Size(96, 16)
        Me.chkPorQuantidade.TabIndex = 27
        Me.chkPorQuantidade.Text = "por Quantidade"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btnFiltrar.Image = Nothing
        Me.btnFiltrar.Location = New System.Drawing.Point(183, 60)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(56, 22)
        Me.btnFiltrar.TabIndex = 26
        Me.btnFiltrar.Text = "Filtrar"
        '
        'chkTotalizadorParcial
        '
        Me.chkTotalizadorParcial.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkTotalizadorParcial.ForeColor = System.Drawing.Color.Navy
        Me.chkTotalizadorParcial.Image = Nothing
        Me.chkTotalizadorParcial.Location = New System.Drawing.Point(16, 256)
        Me.chkTotalizadorParcial.Name = "chkTotalizadorParcial"
        Me.chkTotalizadorParcial.Size = New System.Drawing.Size(136, 16)
        Me.chkTotalizadorParcial.TabIndex = 25
        Me.chkTotalizadorParcial.Text = " Totalizador Parcial"
        '
        'chkProduto
        '
        Me.chkProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkProduto.ForeColor = System.Drawing.Color.Navy
        Me.chkProduto.Image = Nothing
        Me.chkProduto.Location = New System.Drawing.Point(16, 232)
        Me.chkProduto.Name = "chkProduto"
        Me.chkProduto.Size = New System.Drawing.Size(112, 16)
        Me.chkProduto.TabIndex = 23
        Me.chkProduto.Text = " Produto"
        '
        'chkSubgrupo
        '
        Me.chkSubgrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupo.Image = Nothing
        Me.chkSubgrupo.Location = New System.Drawing.Point(16, 208)
        Me.chkSubgrupo.Name = "chkSubgrupo"
        Me.chkSubgrupo.Size = New System.Drawing.Size(88, 16)
        Me.chkSubgrupo.TabIndex = 22
        Me.chkSubgrupo.Text = " Subgrupo"
        '
        'chkGrupo
        '
        Me.chkGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkGrupo.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupo.Image = Nothing
        Me.chkGrupo.Location = New System.Drawing.Point(16, 184)
        Me.chkGrupo.Name = "chkGrupo"
        Me.chkGrupo.Size = New System.Drawing.Size(112, 16)
        Me.chkGrupo.TabIndex = 21
        Me.chkGrupo.Text = " Grupo"
        '
        'chkFornecedor
        '
        Me.chkFornecedor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.chkFornecedor.Image = Nothing
        Me.chkFornecedor.Location = New System.Drawing.Point(16, 160)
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
        Me.chkPeriodo.Location = New System.Drawing.Point(16, 136)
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
        Me.chkCaixa.Location = New System.Drawing.Point(16, 112)
        Me.chkCaixa.Name = "chkCaixa"
        Me.chkCaixa.Size = New System.Drawing.Size(112, 16)
        Me.chkCaixa.TabIndex = 18
        Me.chkCaixa.Text = " Caixa"
        '
        'chkData
        '
        Me.chkData.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkData.ForeColor = System.Drawing.Color.Navy
        Me.chkData.Image = Nothing
        Me.chkData.Location = New System.Drawing.Point(16, 88)
        Me.chkData.Name = "chkData"
        Me.chkData.Size = New System.Drawing.Size(112, 16)
        Me.chkData.TabIndex = 17
        Me.chkData.Text = " Data"
        '
        'chkLoja
        '
        Me.chkLoja.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkLoja.ForeColor = System.Drawing.Color.Navy
        Me.chkLoja.Image = Nothing
        Me.chkLoja.Location = New System.Drawing.Point(16, 64)
        Me.chkLoja.Name = "chkLoja"
        Me.chkLoja.Size = New System.Drawing.Size(88, 16)
        Me.chkLoja.TabIndex = 16
        Me.chkLoja.Text = " Loja"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(112, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDataFim
        '
        Me.txtDataFim.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(152, 32)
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
        Me.txtDataFim.Size = New System.Drawing.Size(88, 19)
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
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 19)
        Me.txtDataInicio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(152, 16)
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
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(317, 328)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdTextMenu
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
        '
        'PowerButton2
        '
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindowsXPStyle
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatSystem
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGray
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighten
        Me.PowerButton2.ImageMargins = "5;3;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdTextMenu
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime, Me.PbMenuExporta})
        Me.PowerButton2.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(120, 30)
        Me.PowerButton2.TabIndex = 455
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "&Operacoes"
        Me.PowerButton2.TextMargins = "16;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNone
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
        'chkPorDataCaixa
        '
        Me.chkPorDataCaixa.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.chkPorDataCaixa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkPorDataCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkPorDataCaixa.Image = Nothing
        Me.chkPorDataCaixa.Location = New System.Drawing.Point(112, 137)
        Me.chkPorDataCaixa.Name = "chkPorDataCaixa"
        Me.chkPorDataCaixa.Size = New System.Drawing.Size(128, 16)
        Me.chkPorDataCaixa.TabIndex = 29
        Me.chkPorDataCaixa.Text = "Por Data Caixa"
        '
        'chkEsconderColunasZeradas
        '
        Me.chkEsconderColunasZeradas.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.chkEsconderColunasZeradas.Checked = True
        Me.chkEsconderColunasZeradas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEsconderColunasZeradas.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkEsconderColunasZeradas.ForeColor = System.Drawing.Color.Navy
        Me.chkEsconderColunasZeradas.Image = Nothing
        Me.chkEsconderColunasZeradas.Location = New System.Drawing.Point(16, 280)
        Me.chkEsconderColunasZeradas.Name = "chkEsconderColunasZeradas"
        Me.chkEsconderColunasZeradas.Size = New System.Drawing.Size(152, 16)
        Me.chkEsconderColunasZeradas.TabIndex = 30
        Me.chkEsconderColunasZeradas.Text = "Esconder Colunas (0,00)"
        '
        'FRM_Relatorio_Produto_Por_Hora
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
        Me.Name = "FRM_Relatorio_Produto_Por_Hora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Vendas por Hora"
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

	#End Region

End Class
