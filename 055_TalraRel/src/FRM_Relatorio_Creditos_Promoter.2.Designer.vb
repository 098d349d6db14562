Partial Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Creditos_Promoter))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColLojaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPeriodoProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomeAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCredito = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPeriodo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodPromoter = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPromoter = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCreditos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimeComissoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaProdutosTodosAtendentes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeComissao40Colunas = New Pelvatra.PowerTouch.PowerButtonMenuItem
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
        Me.chkSubgrupo = New DevExpress.XtraEditors.CheckEdit
        Me.chkGrupo = New DevExpress.XtraEditors.CheckEdit
        Me.chkPeriodo = New DevExpress.XtraEditors.CheckEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaExcelComissoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaExcelProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtmlComissoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtmlProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXTComissoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXTProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkSubgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PbBarraRodape.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbBarraRodape.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbBarraRodape.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraRodape.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 744)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton1.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PowerButton1.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PowerButton1.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButton1.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton1.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 672)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 432)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(12, 300)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(696, 360)
        Me.GridControl1.TabIndex = 50
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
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
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColLojaProduto, Me.ColPeriodoProduto, Me.ColNomeAtendente, Me.ColGrupo, Me.ColSubgrupo, Me.ColCodProduto, Me.ColProduto, Me.ColQuantidade, Me.ColUnidade, Me.ColValor, Me.ColCredito})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 5
        Me.GridView2.GroupPanelText = "Arraste a Coluna aqui para Agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", Me.ColQuantidade, "{0:n3}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", Me.ColValor, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Credito", Me.ColCredito, "{0:n2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.PrintVertLines = False
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColLojaProduto, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNomeAtendente, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPeriodoProduto, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColLojaProduto
        '
        Me.ColLojaProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLojaProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLojaProduto.AppearanceCell.Options.UseFont = True
        Me.ColLojaProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColLojaProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColLojaProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLojaProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLojaProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLojaProduto.AppearanceHeader.Options.UseFont = True
        Me.ColLojaProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColLojaProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLojaProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLojaProduto.Caption = "Loja"
        Me.ColLojaProduto.FieldName = "Loja"
        Me.ColLojaProduto.Name = "ColLojaProduto"
        Me.ColLojaProduto.OptionsColumn.AllowEdit = False
        Me.ColLojaProduto.OptionsColumn.AllowFocus = False
        Me.ColLojaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColLojaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColLojaProduto.OptionsColumn.ReadOnly = True
        '
        'ColPeriodoProduto
        '
        Me.ColPeriodoProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodoProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodoProduto.AppearanceCell.Options.UseFont = True
        Me.ColPeriodoProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColPeriodoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodoProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodoProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodoProduto.AppearanceHeader.Options.UseFont = True
        Me.ColPeriodoProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColPeriodoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPeriodoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodoProduto.Caption = "Periodo"
        Me.ColPeriodoProduto.FieldName = "Período"
        Me.ColPeriodoProduto.Name = "ColPeriodoProduto"
        Me.ColPeriodoProduto.OptionsColumn.AllowEdit = False
        Me.ColPeriodoProduto.OptionsColumn.AllowFocus = False
        Me.ColPeriodoProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodoProduto.OptionsColumn.ReadOnly = True
        '
        'ColNomeAtendente
        '
        Me.ColNomeAtendente.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNomeAtendente.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNomeAtendente.AppearanceCell.Options.UseFont = True
        Me.ColNomeAtendente.AppearanceCell.Options.UseForeColor = True
        Me.ColNomeAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColNomeAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeAtendente.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNomeAtendente.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNomeAtendente.AppearanceHeader.Options.UseFont = True
        Me.ColNomeAtendente.AppearanceHeader.Options.UseForeColor = True
        Me.ColNomeAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNomeAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeAtendente.Caption = "Atendente"
        Me.ColNomeAtendente.FieldName = "Nome Funcionário"
        Me.ColNomeAtendente.Name = "ColNomeAtendente"
        Me.ColNomeAtendente.OptionsColumn.AllowEdit = False
        Me.ColNomeAtendente.OptionsColumn.AllowFocus = False
        Me.ColNomeAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColNomeAtendente.OptionsColumn.ReadOnly = True
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupo.AppearanceHeader.Options.UseFont = True
        Me.ColGrupo.AppearanceHeader.Options.UseForeColor = True
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupo.AppearanceHeader.Options.UseFont = True
        Me.ColSubgrupo.AppearanceHeader.Options.UseForeColor = True
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.Width = 138
        '
        'ColCodProduto
        '
        Me.ColCodProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodProduto.AppearanceCell.Options.UseFont = True
        Me.ColCodProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColCodProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodProduto.AppearanceHeader.Options.UseFont = True
        Me.ColCodProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodProduto.Caption = "Codigo"
        Me.ColCodProduto.FieldName = "Código Produto"
        Me.ColCodProduto.Name = "ColCodProduto"
        Me.ColCodProduto.OptionsColumn.AllowEdit = False
        Me.ColCodProduto.OptionsColumn.AllowFocus = False
        Me.ColCodProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColCodProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodProduto.OptionsColumn.ReadOnly = True
        Me.ColCodProduto.SummaryItem.DisplayFormat = "Total Itens: {0:n0}"
        Me.ColCodProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColCodProduto.Visible = True
        Me.ColCodProduto.VisibleIndex = 0
        Me.ColCodProduto.Width = 118
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseForeColor = True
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
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColProduto.SummaryItem.FieldName = "Cheque"
        Me.ColProduto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 221
        '
        'ColQuantidade
        '
        Me.ColQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColQuantidade.AppearanceCell.Options.UseForeColor = True
        Me.ColQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidade.AppearanceHeader.Options.UseFont = True
        Me.ColQuantidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidade.Caption = "Qtde"
        Me.ColQuantidade.DisplayFormat.FormatString = "###,###,##0.00"
        Me.ColQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidade.FieldName = "Quantidade"
        Me.ColQuantidade.Name = "ColQuantidade"
        Me.ColQuantidade.OptionsColumn.AllowEdit = False
        Me.ColQuantidade.OptionsColumn.AllowFocus = False
        Me.ColQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidade.OptionsColumn.ReadOnly = True
        Me.ColQuantidade.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColQuantidade.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColQuantidade.Visible = True
        Me.ColQuantidade.VisibleIndex = 2
        Me.ColQuantidade.Width = 96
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
        Me.ColUnidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 3
        Me.ColUnidade.Width = 79
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseForeColor = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValor.AppearanceHeader.Options.UseFont = True
        Me.ColValor.AppearanceHeader.Options.UseForeColor = True
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 4
        Me.ColValor.Width = 91
        '
        'ColCredito
        '
        Me.ColCredito.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCredito.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCredito.AppearanceCell.Options.UseFont = True
        Me.ColCredito.AppearanceCell.Options.UseForeColor = True
        Me.ColCredito.AppearanceCell.Options.UseTextOptions = True
        Me.ColCredito.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCredito.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCredito.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCredito.AppearanceHeader.Options.UseFont = True
        Me.ColCredito.AppearanceHeader.Options.UseForeColor = True
        Me.ColCredito.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCredito.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCredito.Caption = "Credito"
        Me.ColCredito.DisplayFormat.FormatString = "{0:n2}"
        Me.ColCredito.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColCredito.FieldName = "Credito"
        Me.ColCredito.Name = "ColCredito"
        Me.ColCredito.OptionsColumn.AllowEdit = False
        Me.ColCredito.OptionsColumn.AllowFocus = False
        Me.ColCredito.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCredito.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCredito.OptionsColumn.ReadOnly = True
        Me.ColCredito.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColCredito.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColCredito.Visible = True
        Me.ColCredito.VisibleIndex = 5
        Me.ColCredito.Width = 89
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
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
        'GridControl2
        '
        Me.GridControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(12, 12)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(696, 277)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.GridView1.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseFont = True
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
        Me.GridView1.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColLoja, Me.ColPeriodo, Me.ColCodPromoter, Me.ColPromoter, Me.ColCreditos})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupPanelText = "Arraste a Coluna aqui para Agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", CType(Nothing, DevExpress.XtraGrid.Columns.GridColumn), "{0:n2}")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColLoja, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColPeriodo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCodPromoter, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseFont = True
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseFont = True
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColLoja.OptionsColumn.ReadOnly = True
        '
        'ColPeriodo
        '
        Me.ColPeriodo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodo.AppearanceCell.Options.UseFont = True
        Me.ColPeriodo.AppearanceCell.Options.UseForeColor = True
        Me.ColPeriodo.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodo.AppearanceHeader.Options.UseFont = True
        Me.ColPeriodo.AppearanceHeader.Options.UseForeColor = True
        Me.ColPeriodo.Caption = "Periodo"
        Me.ColPeriodo.FieldName = "Período"
        Me.ColPeriodo.Name = "ColPeriodo"
        Me.ColPeriodo.OptionsColumn.AllowEdit = False
        Me.ColPeriodo.OptionsColumn.AllowFocus = False
        Me.ColPeriodo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodo.OptionsColumn.ReadOnly = True
        '
        'ColCodPromoter
        '
        Me.ColCodPromoter.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodPromoter.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodPromoter.AppearanceCell.Options.UseFont = True
        Me.ColCodPromoter.AppearanceCell.Options.UseForeColor = True
        Me.ColCodPromoter.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodPromoter.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodPromoter.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodPromoter.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodPromoter.AppearanceHeader.Options.UseFont = True
        Me.ColCodPromoter.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodPromoter.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodPromoter.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodPromoter.Caption = "Codigo"
        Me.ColCodPromoter.FieldName = "Promotor"
        Me.ColCodPromoter.Name = "ColCodPromoter"
        Me.ColCodPromoter.OptionsColumn.AllowEdit = False
        Me.ColCodPromoter.OptionsColumn.AllowFocus = False
        Me.ColCodPromoter.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColCodPromoter.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodPromoter.OptionsColumn.ReadOnly = True
        Me.ColCodPromoter.Visible = True
        Me.ColCodPromoter.VisibleIndex = 0
        Me.ColCodPromoter.Width = 58
        '
        'ColPromoter
        '
        Me.ColPromoter.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPromoter.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPromoter.AppearanceCell.Options.UseFont = True
        Me.ColPromoter.AppearanceCell.Options.UseForeColor = True
        Me.ColPromoter.AppearanceCell.Options.UseTextOptions = True
        Me.ColPromoter.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPromoter.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPromoter.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPromoter.AppearanceHeader.Options.UseFont = True
        Me.ColPromoter.AppearanceHeader.Options.UseForeColor = True
        Me.ColPromoter.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPromoter.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPromoter.Caption = "Promoter"
        Me.ColPromoter.FieldName = "Nome Funcionário"
        Me.ColPromoter.Name = "ColPromoter"
        Me.ColPromoter.OptionsColumn.AllowEdit = False
        Me.ColPromoter.OptionsColumn.AllowFocus = False
        Me.ColPromoter.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColPromoter.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPromoter.OptionsColumn.ReadOnly = True
        Me.ColPromoter.Visible = True
        Me.ColPromoter.VisibleIndex = 1
        Me.ColPromoter.Width = 126
        '
        'ColCreditos
        '
        Me.ColCreditos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCreditos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCreditos.AppearanceCell.Options.UseFont = True
        Me.ColCreditos.AppearanceCell.Options.UseForeColor = True
        Me.ColCreditos.AppearanceCell.Options.UseTextOptions = True
        Me.ColCreditos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColCreditos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCreditos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCreditos.AppearanceHeader.Options.UseFont = True
        Me.ColCreditos.AppearanceHeader.Options.UseForeColor = True
        Me.ColCreditos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCreditos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCreditos.Caption = "Creditos"
        Me.ColCreditos.DisplayFormat.FormatString = "{0:n2}"
        Me.ColCreditos.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColCreditos.FieldName = "Créditos"
        Me.ColCreditos.Name = "ColCreditos"
        Me.ColCreditos.OptionsColumn.AllowEdit = False
        Me.ColCreditos.OptionsColumn.AllowFocus = False
        Me.ColCreditos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColCreditos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCreditos.OptionsColumn.ReadOnly = True
        Me.ColCreditos.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColCreditos.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColCreditos.ToolTip = "Valor a ser pago ao atendente, descontado pelo valor de comissão na ficha de seu cadastro"
        Me.ColCreditos.Visible = True
        Me.ColCreditos.VisibleIndex = 2
        Me.ColCreditos.Width = 82
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton6.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PowerButton6.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PowerButton6.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButton6.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton6.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PowerButton6.Location = New System.Drawing.Point(0, 719)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime Comissões  |  F3 - Imprime Produtos  |  F4 - Seleciona Produtos de Todos Atendentes Com Comissão |  F5 - Imprime Com. (40 Col.) |  F6 - Seleciona Todos Produtos Vendidos Por Atend."
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton7.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PowerButton7.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PowerButton7.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButton7.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton7.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PowerButton7.Location = New System.Drawing.Point(192, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(760, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PbMenuFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbMenuFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbMenuFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuFim.Location = New System.Drawing.Point(952, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbMenuFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbMenuOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbMenuOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageMargins = "5;2;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimeComissoes, Me.PbMenuImprimeProdutos, Me.PbMenuSelecionaProdutosTodosAtendentes, Me.PbMenuImprimeComissao40Colunas})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuOperacoes.TabIndex = 440
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Imprimir"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuImprimeComissoes
        '
        Me.PbMenuImprimeComissoes.Index = 0
        Me.PbMenuImprimeComissoes.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprimeComissoes.SidebarImage = CType(resources.GetObject("PbMenuImprimeComissoes.SidebarImage"), System.Drawing.Image)
        Me.PbMenuImprimeComissoes.Text = "Imprime Creditos"
        '
        'PbMenuImprimeProdutos
        '
        Me.PbMenuImprimeProdutos.Index = 1
        Me.PbMenuImprimeProdutos.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimeProdutos.SidebarImage = CType(resources.GetObject("PbMenuImprimeProdutos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuImprimeProdutos.Text = "Imprime Produtos"
        '
        'PbMenuSelecionaProdutosTodosAtendentes
        '
        Me.PbMenuSelecionaProdutosTodosAtendentes.Index = 2
        Me.PbMenuSelecionaProdutosTodosAtendentes.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuSelecionaProdutosTodosAtendentes.Text = "Seleciona Produtos de Todos os Promoters"
        '
        'PbMenuImprimeComissao40Colunas
        '
        Me.PbMenuImprimeComissao40Colunas.Index = 3
        Me.PbMenuImprimeComissao40Colunas.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuImprimeComissao40Colunas.Text = "Imprime Creditos (40 Colunas)"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 672)
        Me.StiOutlookBarInfosProdutos.TabIndex = 441
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 200)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 456)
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
        Me.GridControlLojas.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 56)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(254, 382)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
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
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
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
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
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
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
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
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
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
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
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
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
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
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(270, 194)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkSubgrupo)
        Me.GroupBox1.Controls.Add(Me.chkGrupo)
        Me.GroupBox1.Controls.Add(Me.chkPeriodo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDataFim)
        Me.GroupBox1.Controls.Add(Me.txtDataInicio)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 154)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'chkSubgrupo
        '
        Me.chkSubgrupo.Location = New System.Drawing.Point(16, 120)
        Me.chkSubgrupo.Name = "chkSubgrupo"
        Me.chkSubgrupo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubgrupo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupo.Properties.Appearance.Options.UseFont = True
        Me.chkSubgrupo.Properties.Appearance.Options.UseForeColor = True
        Me.chkSubgrupo.Properties.Caption = "Subgrupo"
        Me.chkSubgrupo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkSubgrupo.Size = New System.Drawing.Size(80, 22)
        Me.chkSubgrupo.TabIndex = 7
        '
        'chkGrupo
        '
        Me.chkGrupo.Location = New System.Drawing.Point(16, 96)
        Me.chkGrupo.Name = "chkGrupo"
        Me.chkGrupo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrupo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupo.Properties.Appearance.Options.UseFont = True
        Me.chkGrupo.Properties.Appearance.Options.UseForeColor = True
        Me.chkGrupo.Properties.Caption = "Grupo"
        Me.chkGrupo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkGrupo.Size = New System.Drawing.Size(72, 22)
        Me.chkGrupo.TabIndex = 6
        '
        'chkPeriodo
        '
        Me.chkPeriodo.Location = New System.Drawing.Point(16, 72)
        Me.chkPeriodo.Name = "chkPeriodo"
        Me.chkPeriodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPeriodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPeriodo.Properties.Appearance.Options.UseFont = True
        Me.chkPeriodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkPeriodo.Properties.Caption = "Periodo"
        Me.chkPeriodo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkPeriodo.Size = New System.Drawing.Size(80, 22)
        Me.chkPeriodo.TabIndex = 3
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
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(144, 32)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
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
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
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
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(144, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Inicio"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbMenuExportar.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuExportar.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DisabledForeColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.PbMenuExportar.DisabledGradient = True
        Me.PbMenuExportar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuExportar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuExportar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuExportar.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuExportar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DownGradient = True
        Me.PbMenuExportar.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbMenuExportar.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbMenuExportar.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuExportar.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuExportar.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuExportar.ImageMargins = "5;3;5;5"
        Me.PbMenuExportar.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuExportar.Location = New System.Drawing.Point(96, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuExportar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuExportar.MenuSidebar = True
        Me.PbMenuExportar.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuExportar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuExportar.MouseInGradient = True
        Me.PbMenuExportar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbMenuExportar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbMenuExportar.Name = "PbMenuExportar"
        Me.PbMenuExportar.ShowDefaultBorder = False
        Me.PbMenuExportar.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuExportar.TabIndex = 444
        Me.PbMenuExportar.TabStop = False
        Me.PbMenuExportar.Text = "&Exportar"
        Me.PbMenuExportar.TextMargins = "16;0;0;0"
        Me.PbMenuExportar.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcelComissoes, Me.PbMenuExportaExcelProdutos})
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportaExcelComissoes
        '
        Me.PbMenuExportaExcelComissoes.Index = 0
        Me.PbMenuExportaExcelComissoes.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExportaExcelComissoes.Text = "Creditos"
        '
        'PbMenuExportaExcelProdutos
        '
        Me.PbMenuExportaExcelProdutos.Index = 1
        Me.PbMenuExportaExcelProdutos.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuExportaExcelProdutos.Text = "Produtos"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarHtmlComissoes, Me.PbMenuExportarHtmlProdutos})
        Me.PbMenuExportarHtml.Text = "Html"
        '
        'PbMenuExportarHtmlComissoes
        '
        Me.PbMenuExportarHtmlComissoes.Index = 0
        Me.PbMenuExportarHtmlComissoes.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuExportarHtmlComissoes.Text = "Creditos"
        '
        'PbMenuExportarHtmlProdutos
        '
        Me.PbMenuExportarHtmlProdutos.Index = 1
        Me.PbMenuExportarHtmlProdutos.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuExportarHtmlProdutos.Text = "Produtos"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarTXTComissoes, Me.PbMenuExportarTXTProdutos})
        Me.PbMenuExportarTXT.Text = "Texto"
        '
        'PbMenuExportarTXTComissoes
        '
        Me.PbMenuExportarTXTComissoes.Index = 0
        Me.PbMenuExportarTXTComissoes.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuExportarTXTComissoes.Text = "Creditos"
        '
        'PbMenuExportarTXTProdutos
        '
        Me.PbMenuExportarTXTProdutos.Index = 1
        Me.PbMenuExportarTXTProdutos.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuExportarTXTProdutos.Text = "Produtos"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbAguarde.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbAguarde.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(11, 0, 0)
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(50, 205, 50)
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(0, 128, 0)
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(50, 205, 50)
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(0, 128, 0)
        Me.PbAguarde.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbAguarde.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(50, 205, 50)
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(0, 128, 0)
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(317, 424)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(106, 140, 203)
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbAguarde.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(50, 205, 50)
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(0, 128, 0)
        Me.PbAguarde.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 455
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'FRM_Relatorio_Creditos_Promoter
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PbMenuExportar)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Creditos_Promoter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Relatorio de Creditos Promoter ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkSubgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
