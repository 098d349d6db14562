Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    'OBS.: O seguinte procedimento é exigido pelo Windows Form Designer

    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_RelatorioBalancete))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.ColunaDescricao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaTipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPlanodeContas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaJan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaFev = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaAbr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaJun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaJul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaAgo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaSet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaOut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDez = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.ChkDtVencimento = New System.Windows.Forms.GroupBox()
        Me.GbDespesas = New System.Windows.Forms.GroupBox()
        Me.chkdtVencimentoDespesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkdtPagamentoDespesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPlanodeContas2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkdtEmissaoDespesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkdtRegistroDespesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPlanodeContas1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDataInicio = New System.Windows.Forms.NumericUpDown()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit()
        Me.GbReceitas = New System.Windows.Forms.GroupBox()
        Me.ChkDtVencimentoReceita = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkSemCortesia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSangria = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkDtCaixaReceita = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkSemCVale = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkValorLiquido = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalculaAssinadas = New DevExpress.XtraEditors.CheckEdit()
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExporta = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportaHTML = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportaTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.ChkDtVencimento.SuspendLayout()
        Me.GbDespesas.SuspendLayout()
        CType(Me.chkdtVencimentoDespesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkdtPagamentoDespesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlanodeContas2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkdtEmissaoDespesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkdtRegistroDespesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlanodeContas1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbReceitas.SuspendLayout()
        CType(Me.ChkDtVencimentoReceita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSemCortesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSangria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDtCaixaReceita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSemCVale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkValorLiquido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalculaAssinadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ColunaDescricao.Visible = True
        Me.ColunaDescricao.VisibleIndex = 0
        Me.ColunaDescricao.Width = 150
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 576)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(800, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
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
        Me.PowerButton1.Size = New System.Drawing.Size(800, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 504)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(88, 128)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(9, 10)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(478, 484)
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaTipo, Me.ColunaPlanodeContas, Me.ColunaDescricao, Me.ColunaJan, Me.ColunaFev, Me.ColunaMar, Me.ColunaAbr, Me.ColunaMai, Me.ColunaJun, Me.ColunaJul, Me.ColunaAgo, Me.ColunaSet, Me.ColunaOut, Me.ColunaNov, Me.ColunaDez, Me.ColunaTotal})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.SteelBlue
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Column = Me.ColunaDescricao
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = ""
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 2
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
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "Style3D"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaTipo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaPlanodeContas, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaDescricao, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaTipo
        '
        Me.ColunaTipo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaTipo.AppearanceCell.Options.UseFont = True
        Me.ColunaTipo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaTipo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipo.AppearanceHeader.Options.UseFont = True
        Me.ColunaTipo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTipo.Caption = "Tipo"
        Me.ColunaTipo.FieldName = "Tipo"
        Me.ColunaTipo.Name = "ColunaTipo"
        Me.ColunaTipo.OptionsColumn.AllowEdit = False
        Me.ColunaTipo.OptionsColumn.AllowFocus = False
        Me.ColunaTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipo.OptionsColumn.ReadOnly = True
        Me.ColunaTipo.Width = 41
        '
        'ColunaPlanodeContas
        '
        Me.ColunaPlanodeContas.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPlanodeContas.AppearanceCell.Options.UseFont = True
        Me.ColunaPlanodeContas.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaPlanodeContas.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPlanodeContas.AppearanceHeader.Options.UseFont = True
        Me.ColunaPlanodeContas.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPlanodeContas.Caption = "Plano 1"
        Me.ColunaPlanodeContas.FieldName = "Plano de Contas"
        Me.ColunaPlanodeContas.Name = "ColunaPlanodeContas"
        Me.ColunaPlanodeContas.OptionsColumn.AllowEdit = False
        Me.ColunaPlanodeContas.OptionsColumn.AllowFocus = False
        Me.ColunaPlanodeContas.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPlanodeContas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPlanodeContas.OptionsColumn.ReadOnly = True
        '
        'ColunaJan
        '
        Me.ColunaJan.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJan.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJan.AppearanceCell.Options.UseFont = True
        Me.ColunaJan.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJan.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJan.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJan.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJan.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJan.AppearanceHeader.Options.UseFont = True
        Me.ColunaJan.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJan.Caption = "Jan"
        Me.ColunaJan.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJan.FieldName = "Jan"
        Me.ColunaJan.Name = "ColunaJan"
        Me.ColunaJan.OptionsColumn.AllowEdit = False
        Me.ColunaJan.OptionsColumn.AllowFocus = False
        Me.ColunaJan.OptionsColumn.ReadOnly = True
        Me.ColunaJan.OptionsFilter.AllowFilter = False
        Me.ColunaJan.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaJan.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaJan.Visible = True
        Me.ColunaJan.VisibleIndex = 1
        Me.ColunaJan.Width = 90
        '
        'ColunaFev
        '
        Me.ColunaFev.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFev.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFev.AppearanceCell.Options.UseFont = True
        Me.ColunaFev.AppearanceCell.Options.UseForeColor = True
        Me.ColunaFev.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaFev.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFev.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFev.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFev.AppearanceHeader.Options.UseFont = True
        Me.ColunaFev.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaFev.Caption = "Fev"
        Me.ColunaFev.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaFev.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaFev.FieldName = "Fev"
        Me.ColunaFev.Name = "ColunaFev"
        Me.ColunaFev.OptionsColumn.AllowEdit = False
        Me.ColunaFev.OptionsColumn.AllowFocus = False
        Me.ColunaFev.OptionsColumn.ReadOnly = True
        Me.ColunaFev.OptionsFilter.AllowFilter = False
        Me.ColunaFev.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaFev.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaFev.Visible = True
        Me.ColunaFev.VisibleIndex = 2
        Me.ColunaFev.Width = 90
        '
        'ColunaMar
        '
        Me.ColunaMar.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMar.AppearanceCell.Options.UseFont = True
        Me.ColunaMar.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMar.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMar.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMar.AppearanceHeader.Options.UseFont = True
        Me.ColunaMar.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMar.Caption = "Mar"
        Me.ColunaMar.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMar.FieldName = "Mar"
        Me.ColunaMar.Name = "ColunaMar"
        Me.ColunaMar.OptionsColumn.AllowEdit = False
        Me.ColunaMar.OptionsColumn.AllowFocus = False
        Me.ColunaMar.OptionsColumn.ReadOnly = True
        Me.ColunaMar.OptionsFilter.AllowFilter = False
        Me.ColunaMar.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaMar.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaMar.Visible = True
        Me.ColunaMar.VisibleIndex = 3
        Me.ColunaMar.Width = 90
        '
        'ColunaAbr
        '
        Me.ColunaAbr.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAbr.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbr.AppearanceCell.Options.UseFont = True
        Me.ColunaAbr.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAbr.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAbr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAbr.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAbr.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAbr.AppearanceHeader.Options.UseFont = True
        Me.ColunaAbr.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAbr.Caption = "Abr"
        Me.ColunaAbr.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAbr.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAbr.FieldName = "Abr"
        Me.ColunaAbr.Name = "ColunaAbr"
        Me.ColunaAbr.OptionsColumn.AllowEdit = False
        Me.ColunaAbr.OptionsColumn.AllowFocus = False
        Me.ColunaAbr.OptionsColumn.ReadOnly = True
        Me.ColunaAbr.OptionsFilter.AllowFilter = False
        Me.ColunaAbr.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaAbr.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaAbr.Visible = True
        Me.ColunaAbr.VisibleIndex = 4
        Me.ColunaAbr.Width = 90
        '
        'ColunaMai
        '
        Me.ColunaMai.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMai.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMai.AppearanceCell.Options.UseFont = True
        Me.ColunaMai.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMai.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMai.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaMai.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaMai.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMai.AppearanceHeader.Options.UseFont = True
        Me.ColunaMai.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMai.Caption = "Mai"
        Me.ColunaMai.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaMai.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaMai.FieldName = "Mai"
        Me.ColunaMai.Name = "ColunaMai"
        Me.ColunaMai.OptionsColumn.AllowEdit = False
        Me.ColunaMai.OptionsColumn.AllowFocus = False
        Me.ColunaMai.OptionsColumn.ReadOnly = True
        Me.ColunaMai.OptionsFilter.AllowFilter = False
        Me.ColunaMai.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaMai.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaMai.Visible = True
        Me.ColunaMai.VisibleIndex = 5
        Me.ColunaMai.Width = 90
        '
        'ColunaJun
        '
        Me.ColunaJun.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJun.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJun.AppearanceCell.Options.UseFont = True
        Me.ColunaJun.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJun.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJun.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJun.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJun.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJun.AppearanceHeader.Options.UseFont = True
        Me.ColunaJun.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJun.Caption = "Jun"
        Me.ColunaJun.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJun.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJun.FieldName = "Jun"
        Me.ColunaJun.Name = "ColunaJun"
        Me.ColunaJun.OptionsColumn.AllowEdit = False
        Me.ColunaJun.OptionsColumn.AllowFocus = False
        Me.ColunaJun.OptionsColumn.ReadOnly = True
        Me.ColunaJun.OptionsFilter.AllowFilter = False
        Me.ColunaJun.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaJun.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaJun.Visible = True
        Me.ColunaJun.VisibleIndex = 6
        Me.ColunaJun.Width = 90
        '
        'ColunaJul
        '
        Me.ColunaJul.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJul.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJul.AppearanceCell.Options.UseFont = True
        Me.ColunaJul.AppearanceCell.Options.UseForeColor = True
        Me.ColunaJul.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaJul.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaJul.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaJul.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaJul.AppearanceHeader.Options.UseFont = True
        Me.ColunaJul.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaJul.Caption = "Jul"
        Me.ColunaJul.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaJul.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaJul.FieldName = "Jul"
        Me.ColunaJul.Name = "ColunaJul"
        Me.ColunaJul.OptionsColumn.AllowEdit = False
        Me.ColunaJul.OptionsColumn.AllowFocus = False
        Me.ColunaJul.OptionsColumn.ReadOnly = True
        Me.ColunaJul.OptionsFilter.AllowFilter = False
        Me.ColunaJul.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaJul.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaJul.Visible = True
        Me.ColunaJul.VisibleIndex = 7
        Me.ColunaJul.Width = 90
        '
        'ColunaAgo
        '
        Me.ColunaAgo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAgo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgo.AppearanceCell.Options.UseFont = True
        Me.ColunaAgo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaAgo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAgo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaAgo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaAgo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaAgo.AppearanceHeader.Options.UseFont = True
        Me.ColunaAgo.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaAgo.Caption = "Ago"
        Me.ColunaAgo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaAgo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaAgo.FieldName = "Ago"
        Me.ColunaAgo.Name = "ColunaAgo"
        Me.ColunaAgo.OptionsColumn.AllowEdit = False
        Me.ColunaAgo.OptionsColumn.AllowFocus = False
        Me.ColunaAgo.OptionsColumn.ReadOnly = True
        Me.ColunaAgo.OptionsFilter.AllowFilter = False
        Me.ColunaAgo.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaAgo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaAgo.Visible = True
        Me.ColunaAgo.VisibleIndex = 8
        Me.ColunaAgo.Width = 90
        '
        'ColunaSet
        '
        Me.ColunaSet.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSet.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSet.AppearanceCell.Options.UseFont = True
        Me.ColunaSet.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSet.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSet.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaSet.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSet.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSet.AppearanceHeader.Options.UseFont = True
        Me.ColunaSet.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSet.Caption = "Set"
        Me.ColunaSet.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaSet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSet.FieldName = "Set"
        Me.ColunaSet.Name = "ColunaSet"
        Me.ColunaSet.OptionsColumn.AllowEdit = False
        Me.ColunaSet.OptionsColumn.AllowFocus = False
        Me.ColunaSet.OptionsColumn.ReadOnly = True
        Me.ColunaSet.OptionsFilter.AllowFilter = False
        Me.ColunaSet.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaSet.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaSet.Visible = True
        Me.ColunaSet.VisibleIndex = 9
        Me.ColunaSet.Width = 90
        '
        'ColunaOut
        '
        Me.ColunaOut.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaOut.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOut.AppearanceCell.Options.UseFont = True
        Me.ColunaOut.AppearanceCell.Options.UseForeColor = True
        Me.ColunaOut.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaOut.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaOut.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaOut.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaOut.AppearanceHeader.Options.UseFont = True
        Me.ColunaOut.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaOut.Caption = "Out"
        Me.ColunaOut.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaOut.FieldName = "Out"
        Me.ColunaOut.Name = "ColunaOut"
        Me.ColunaOut.OptionsColumn.AllowEdit = False
        Me.ColunaOut.OptionsColumn.AllowFocus = False
        Me.ColunaOut.OptionsColumn.ReadOnly = True
        Me.ColunaOut.OptionsFilter.AllowFilter = False
        Me.ColunaOut.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaOut.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaOut.Visible = True
        Me.ColunaOut.VisibleIndex = 10
        Me.ColunaOut.Width = 90
        '
        'ColunaNov
        '
        Me.ColunaNov.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNov.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNov.AppearanceCell.Options.UseFont = True
        Me.ColunaNov.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNov.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNov.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNov.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNov.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNov.AppearanceHeader.Options.UseFont = True
        Me.ColunaNov.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNov.Caption = "Nov"
        Me.ColunaNov.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaNov.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaNov.FieldName = "Nov"
        Me.ColunaNov.Name = "ColunaNov"
        Me.ColunaNov.OptionsColumn.AllowEdit = False
        Me.ColunaNov.OptionsColumn.AllowFocus = False
        Me.ColunaNov.OptionsColumn.ReadOnly = True
        Me.ColunaNov.OptionsFilter.AllowFilter = False
        Me.ColunaNov.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaNov.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaNov.Visible = True
        Me.ColunaNov.VisibleIndex = 11
        Me.ColunaNov.Width = 90
        '
        'ColunaDez
        '
        Me.ColunaDez.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDez.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDez.AppearanceCell.Options.UseFont = True
        Me.ColunaDez.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDez.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDez.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDez.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDez.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDez.AppearanceHeader.Options.UseFont = True
        Me.ColunaDez.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDez.Caption = "Dez"
        Me.ColunaDez.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaDez.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaDez.FieldName = "Dez"
        Me.ColunaDez.Name = "ColunaDez"
        Me.ColunaDez.OptionsColumn.AllowEdit = False
        Me.ColunaDez.OptionsColumn.AllowFocus = False
        Me.ColunaDez.OptionsColumn.ReadOnly = True
        Me.ColunaDez.OptionsFilter.AllowFilter = False
        Me.ColunaDez.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaDez.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaDez.Visible = True
        Me.ColunaDez.VisibleIndex = 12
        Me.ColunaDez.Width = 90
        '
        'ColunaTotal
        '
        Me.ColunaTotal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaTotal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotal.AppearanceCell.Options.UseFont = True
        Me.ColunaTotal.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.ColunaTotal.OptionsColumn.AllowFocus = False
        Me.ColunaTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.ReadOnly = True
        Me.ColunaTotal.OptionsFilter.AllowFilter = False
        Me.ColunaTotal.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTotal.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTotal.Visible = True
        Me.ColunaTotal.VisibleIndex = 13
        Me.ColunaTotal.Width = 100
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 551)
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
        Me.PowerButton6.Size = New System.Drawing.Size(800, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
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
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.asdIcon
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(184, 0)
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
        Me.PowerButton7.Size = New System.Drawing.Size(616, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(513, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 504)
        Me.StiOutlookBarInfosProdutos.TabIndex = 441
        '
        'OutlookPanelPeriodo
        '
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.ChkDtVencimento)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 331)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'ChkDtVencimento
        '
        Me.ChkDtVencimento.Controls.Add(Me.GbDespesas)
        Me.ChkDtVencimento.Controls.Add(Me.txtDataInicio)
        Me.ChkDtVencimento.Controls.Add(Me.btFiltrar)
        Me.ChkDtVencimento.Controls.Add(Me.Label1)
        Me.ChkDtVencimento.Controls.Add(Me.Label2)
        Me.ChkDtVencimento.Controls.Add(Me.txtDataFim)
        Me.ChkDtVencimento.Controls.Add(Me.GbReceitas)
        Me.ChkDtVencimento.Location = New System.Drawing.Point(8, 30)
        Me.ChkDtVencimento.Name = "ChkDtVencimento"
        Me.ChkDtVencimento.Size = New System.Drawing.Size(248, 290)
        Me.ChkDtVencimento.TabIndex = 9
        Me.ChkDtVencimento.TabStop = False
        '
        'GbDespesas
        '
        Me.GbDespesas.Controls.Add(Me.chkdtVencimentoDespesas)
        Me.GbDespesas.Controls.Add(Me.chkdtPagamentoDespesas)
        Me.GbDespesas.Controls.Add(Me.chkPlanodeContas2)
        Me.GbDespesas.Controls.Add(Me.chkdtEmissaoDespesas)
        Me.GbDespesas.Controls.Add(Me.chkdtRegistroDespesas)
        Me.GbDespesas.Controls.Add(Me.chkPlanodeContas1)
        Me.GbDespesas.Location = New System.Drawing.Point(8, 61)
        Me.GbDespesas.Name = "GbDespesas"
        Me.GbDespesas.Size = New System.Drawing.Size(232, 90)
        Me.GbDespesas.TabIndex = 15
        Me.GbDespesas.TabStop = False
        Me.GbDespesas.Text = " Despesas"
        '
        'chkdtVencimentoDespesas
        '
        Me.chkdtVencimentoDespesas.Location = New System.Drawing.Point(117, 18)
        Me.chkdtVencimentoDespesas.Name = "chkdtVencimentoDespesas"
        Me.chkdtVencimentoDespesas.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdtVencimentoDespesas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkdtVencimentoDespesas.Properties.Appearance.Options.UseFont = True
        Me.chkdtVencimentoDespesas.Properties.Appearance.Options.UseForeColor = True
        Me.chkdtVencimentoDespesas.Properties.Caption = "Data Vencimento"
        Me.chkdtVencimentoDespesas.Size = New System.Drawing.Size(104, 19)
        Me.chkdtVencimentoDespesas.TabIndex = 11
        '
        'chkdtPagamentoDespesas
        '
        Me.chkdtPagamentoDespesas.Location = New System.Drawing.Point(117, 42)
        Me.chkdtPagamentoDespesas.Name = "chkdtPagamentoDespesas"
        Me.chkdtPagamentoDespesas.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdtPagamentoDespesas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkdtPagamentoDespesas.Properties.Appearance.Options.UseFont = True
        Me.chkdtPagamentoDespesas.Properties.Appearance.Options.UseForeColor = True
        Me.chkdtPagamentoDespesas.Properties.Caption = "Data Pagamento"
        Me.chkdtPagamentoDespesas.Size = New System.Drawing.Size(104, 19)
        Me.chkdtPagamentoDespesas.TabIndex = 11
        '
        'chkPlanodeContas2
        '
        Me.chkPlanodeContas2.Location = New System.Drawing.Point(117, 66)
        Me.chkPlanodeContas2.Name = "chkPlanodeContas2"
        Me.chkPlanodeContas2.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanodeContas2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPlanodeContas2.Properties.Appearance.Options.UseFont = True
        Me.chkPlanodeContas2.Properties.Appearance.Options.UseForeColor = True
        Me.chkPlanodeContas2.Properties.Caption = "Plano de contas 2"
        Me.chkPlanodeContas2.Size = New System.Drawing.Size(112, 19)
        Me.chkPlanodeContas2.TabIndex = 11
        '
        'chkdtEmissaoDespesas
        '
        Me.chkdtEmissaoDespesas.Location = New System.Drawing.Point(8, 18)
        Me.chkdtEmissaoDespesas.Name = "chkdtEmissaoDespesas"
        Me.chkdtEmissaoDespesas.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdtEmissaoDespesas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkdtEmissaoDespesas.Properties.Appearance.Options.UseFont = True
        Me.chkdtEmissaoDespesas.Properties.Appearance.Options.UseForeColor = True
        Me.chkdtEmissaoDespesas.Properties.Caption = "Data Emissão"
        Me.chkdtEmissaoDespesas.Size = New System.Drawing.Size(96, 19)
        Me.chkdtEmissaoDespesas.TabIndex = 11
        '
        'chkdtRegistroDespesas
        '
        Me.chkdtRegistroDespesas.Location = New System.Drawing.Point(8, 42)
        Me.chkdtRegistroDespesas.Name = "chkdtRegistroDespesas"
        Me.chkdtRegistroDespesas.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkdtRegistroDespesas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkdtRegistroDespesas.Properties.Appearance.Options.UseFont = True
        Me.chkdtRegistroDespesas.Properties.Appearance.Options.UseForeColor = True
        Me.chkdtRegistroDespesas.Properties.Caption = "Data Registro"
        Me.chkdtRegistroDespesas.Size = New System.Drawing.Size(88, 19)
        Me.chkdtRegistroDespesas.TabIndex = 11
        '
        'chkPlanodeContas1
        '
        Me.chkPlanodeContas1.Location = New System.Drawing.Point(8, 66)
        Me.chkPlanodeContas1.Name = "chkPlanodeContas1"
        Me.chkPlanodeContas1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanodeContas1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPlanodeContas1.Properties.Appearance.Options.UseFont = True
        Me.chkPlanodeContas1.Properties.Appearance.Options.UseForeColor = True
        Me.chkPlanodeContas1.Properties.Caption = "Plano de contas 1"
        Me.chkPlanodeContas1.Size = New System.Drawing.Size(112, 19)
        Me.chkPlanodeContas1.TabIndex = 11
        '
        'txtDataInicio
        '
        Me.txtDataInicio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataInicio.Location = New System.Drawing.Point(16, 32)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Size = New System.Drawing.Size(64, 20)
        Me.txtDataInicio.TabIndex = 8
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(128, 30)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Ano"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(112, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Fim"
        Me.Label2.Visible = False
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(112, 32)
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
        Me.txtDataFim.TabIndex = 9
        Me.txtDataFim.Visible = False
        '
        'GbReceitas
        '
        Me.GbReceitas.Controls.Add(Me.ChkDtVencimentoReceita)
        Me.GbReceitas.Controls.Add(Me.ChkSemCortesia)
        Me.GbReceitas.Controls.Add(Me.chkSangria)
        Me.GbReceitas.Controls.Add(Me.ChkDtCaixaReceita)
        Me.GbReceitas.Controls.Add(Me.ChkSemCVale)
        Me.GbReceitas.Controls.Add(Me.ChkValorLiquido)
        Me.GbReceitas.Controls.Add(Me.chkCalculaAssinadas)
        Me.GbReceitas.Location = New System.Drawing.Point(9, 165)
        Me.GbReceitas.Name = "GbReceitas"
        Me.GbReceitas.Size = New System.Drawing.Size(232, 116)
        Me.GbReceitas.TabIndex = 16
        Me.GbReceitas.TabStop = False
        Me.GbReceitas.Text = " Receitas"
        '
        'ChkDtVencimentoReceita
        '
        Me.ChkDtVencimentoReceita.Location = New System.Drawing.Point(117, 20)
        Me.ChkDtVencimentoReceita.Name = "ChkDtVencimentoReceita"
        Me.ChkDtVencimentoReceita.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDtVencimentoReceita.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkDtVencimentoReceita.Properties.Appearance.Options.UseFont = True
        Me.ChkDtVencimentoReceita.Properties.Appearance.Options.UseForeColor = True
        Me.ChkDtVencimentoReceita.Properties.Caption = "Data Vencimento"
        Me.ChkDtVencimentoReceita.Size = New System.Drawing.Size(104, 19)
        Me.ChkDtVencimentoReceita.TabIndex = 11
        '
        'ChkSemCortesia
        '
        Me.ChkSemCortesia.Location = New System.Drawing.Point(117, 44)
        Me.ChkSemCortesia.Name = "ChkSemCortesia"
        Me.ChkSemCortesia.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSemCortesia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkSemCortesia.Properties.Appearance.Options.UseFont = True
        Me.ChkSemCortesia.Properties.Appearance.Options.UseForeColor = True
        Me.ChkSemCortesia.Properties.Caption = "Sem Cortesia"
        Me.ChkSemCortesia.Size = New System.Drawing.Size(128, 19)
        Me.ChkSemCortesia.TabIndex = 11
        '
        'chkSangria
        '
        Me.chkSangria.Location = New System.Drawing.Point(117, 68)
        Me.chkSangria.Name = "chkSangria"
        Me.chkSangria.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSangria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSangria.Properties.Appearance.Options.UseFont = True
        Me.chkSangria.Properties.Appearance.Options.UseForeColor = True
        Me.chkSangria.Properties.Caption = "Descontar Sangria"
        Me.chkSangria.Size = New System.Drawing.Size(112, 19)
        Me.chkSangria.TabIndex = 11
        '
        'ChkDtCaixaReceita
        '
        Me.ChkDtCaixaReceita.Location = New System.Drawing.Point(8, 20)
        Me.ChkDtCaixaReceita.Name = "ChkDtCaixaReceita"
        Me.ChkDtCaixaReceita.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDtCaixaReceita.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkDtCaixaReceita.Properties.Appearance.Options.UseFont = True
        Me.ChkDtCaixaReceita.Properties.Appearance.Options.UseForeColor = True
        Me.ChkDtCaixaReceita.Properties.Caption = "Data Emissão"
        Me.ChkDtCaixaReceita.Size = New System.Drawing.Size(128, 19)
        Me.ChkDtCaixaReceita.TabIndex = 11
        '
        'ChkSemCVale
        '
        Me.ChkSemCVale.Location = New System.Drawing.Point(8, 44)
        Me.ChkSemCVale.Name = "ChkSemCVale"
        Me.ChkSemCVale.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSemCVale.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkSemCVale.Properties.Appearance.Options.UseFont = True
        Me.ChkSemCVale.Properties.Appearance.Options.UseForeColor = True
        Me.ChkSemCVale.Properties.Caption = "Sem C-Vale"
        Me.ChkSemCVale.Size = New System.Drawing.Size(80, 19)
        Me.ChkSemCVale.TabIndex = 11
        '
        'ChkValorLiquido
        '
        Me.ChkValorLiquido.Location = New System.Drawing.Point(8, 68)
        Me.ChkValorLiquido.Name = "ChkValorLiquido"
        Me.ChkValorLiquido.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkValorLiquido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkValorLiquido.Properties.Appearance.Options.UseFont = True
        Me.ChkValorLiquido.Properties.Appearance.Options.UseForeColor = True
        Me.ChkValorLiquido.Properties.Caption = "Valor Líquido"
        Me.ChkValorLiquido.Size = New System.Drawing.Size(88, 19)
        Me.ChkValorLiquido.TabIndex = 11
        '
        'chkCalculaAssinadas
        '
        Me.chkCalculaAssinadas.Location = New System.Drawing.Point(8, 92)
        Me.chkCalculaAssinadas.Name = "chkCalculaAssinadas"
        Me.chkCalculaAssinadas.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalculaAssinadas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCalculaAssinadas.Properties.Appearance.Options.UseFont = True
        Me.chkCalculaAssinadas.Properties.Appearance.Options.UseForeColor = True
        Me.chkCalculaAssinadas.Properties.Caption = "Calcula Assinadas"
        Me.chkCalculaAssinadas.Size = New System.Drawing.Size(112, 19)
        Me.chkCalculaAssinadas.TabIndex = 11
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.CheckEdit1)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 328)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 176)
        Me.OutlookPanelLojas.TabIndex = 2
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(6, 32)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CheckEdit1.Properties.Caption = "[x]"
        Me.CheckEdit1.Size = New System.Drawing.Size(80, 19)
        Me.CheckEdit1.TabIndex = 3
        '
        'GridControlLojas
        '
        Me.GridControlLojas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 56)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(254, 99)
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
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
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
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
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
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = CType(0, Short)
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(104, 259)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdClassicVS
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 451
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton2
        '
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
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
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
        Me.PowerButton2.ImageMargins = "5;3;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdClassicVS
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
        Me.PowerButton2.TabIndex = 459
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "&Operações"
        Me.PowerButton2.TextMargins = "16;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 0
        Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprime.Text = "Imprimir"
        '
        'PbMenuExporta
        '
        Me.PbMenuExporta.Index = 1
        Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
        Me.PbMenuExporta.Text = "Exportar"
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
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWinXP
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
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
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdThreeColors
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOffset
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectZoom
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
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 458
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'FRM_RelatorioBalancete
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbAguarde)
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
        Me.Name = "FRM_RelatorioBalancete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Balancete ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.ChkDtVencimento.ResumeLayout(False)
        Me.GbDespesas.ResumeLayout(False)
        CType(Me.chkdtVencimentoDespesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkdtPagamentoDespesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPlanodeContas2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkdtEmissaoDespesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkdtRegistroDespesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPlanodeContas1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbReceitas.ResumeLayout(False)
        CType(Me.ChkDtVencimentoReceita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSemCortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSangria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDtCaixaReceita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSemCVale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkValorLiquido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalculaAssinadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
