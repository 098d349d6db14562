Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    'O Windows Form Designer requer o método abaixo
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Fluxo_Caixa))
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.ColSaldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColReceber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPagar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.EditaCalculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImpressos = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimefluxo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PowerButtonBusca = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonInfosExtras = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookContas = New Stimulsoft.Controls.StiOutlookPanel
        Me.StiButton2 = New Stimulsoft.Controls.StiButton
        Me.GridControlContas = New DevExpress.XtraGrid.GridControl
        Me.GridViewContas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomeConta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAgencia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSaldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCorrente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.txtSaldo = New Controles.TextoNumerico
        Me.BtMarcarContas = New Stimulsoft.Controls.StiButton
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel
        Me.btMarcarTodos = New Stimulsoft.Controls.StiButton
        Me.GridControlLojas = New DevExpress.XtraGrid.GridControl
        Me.GridViewLojas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControlContasAtrasadas = New DevExpress.XtraGrid.GridControl
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookContas.SuspendLayout()
        CType(Me.GridControlContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelPeriodo.SuspendLayout()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControlContasAtrasadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ColSaldo
        Me.ColSaldo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSaldo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColSaldo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSaldo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColSaldo.Caption = "Saldo"
        Me.ColSaldo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSaldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSaldo.FieldName = "Saldo"
        Me.ColSaldo.Name = "ColSaldo"
        Me.ColSaldo.OptionsColumn.AllowEdit = False
        Me.ColSaldo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaldo.OptionsColumn.AllowIncrementalSearch = False
        Me.ColSaldo.OptionsColumn.AllowMove = False
        Me.ColSaldo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSaldo.OptionsColumn.ReadOnly = True
        Me.ColSaldo.OptionsFilter.AllowFilter = False
        Me.ColSaldo.Visible = True
        Me.ColSaldo.VisibleIndex = 3
        Me.ColSaldo.Width = 236
        'PbBarraRodape
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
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
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 756)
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
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PowerButton1
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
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
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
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
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'GridControl1
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 16)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.Calendario, Me.EditaTexto, Me.EditaCalculadora})
        Me.GridControl1.Size = New System.Drawing.Size(414, 639)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        'GridView2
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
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
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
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
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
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
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColData, Me.ColReceber, Me.ColPagar, Me.ColSaldo})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.ColSaldo
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Tag = 0
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        'ColData
        Me.ColData.Caption = "Data"
        Me.ColData.FieldName = "Data"
        Me.ColData.Name = "ColData"
        Me.ColData.OptionsColumn.AllowEdit = False
        Me.ColData.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColData.OptionsColumn.AllowIncrementalSearch = False
        Me.ColData.OptionsColumn.AllowMove = False
        Me.ColData.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColData.OptionsColumn.ReadOnly = True
        Me.ColData.OptionsFilter.AllowFilter = False
        Me.ColData.Visible = True
        Me.ColData.VisibleIndex = 0
        Me.ColData.Width = 147
        'ColReceber
        Me.ColReceber.AppearanceCell.Options.UseTextOptions = True
        Me.ColReceber.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColReceber.AppearanceHeader.Options.UseTextOptions = True
        Me.ColReceber.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColReceber.Caption = "Receber"
        Me.ColReceber.DisplayFormat.FormatString = "{0:n2}"
        Me.ColReceber.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColReceber.FieldName = "Receber"
        Me.ColReceber.Name = "ColReceber"
        Me.ColReceber.OptionsColumn.AllowEdit = False
        Me.ColReceber.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColReceber.OptionsColumn.AllowIncrementalSearch = False
        Me.ColReceber.OptionsColumn.AllowMove = False
        Me.ColReceber.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColReceber.OptionsColumn.ReadOnly = True
        Me.ColReceber.OptionsFilter.AllowFilter = False
        Me.ColReceber.Visible = True
        Me.ColReceber.VisibleIndex = 1
        Me.ColReceber.Width = 230
        'ColPagar
        Me.ColPagar.AppearanceCell.Options.UseTextOptions = True
        Me.ColPagar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPagar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPagar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPagar.Caption = "Pagar"
        Me.ColPagar.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPagar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPagar.FieldName = "Pagar"
        Me.ColPagar.Name = "ColPagar"
        Me.ColPagar.OptionsColumn.AllowEdit = False
        Me.ColPagar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPagar.OptionsColumn.AllowIncrementalSearch = False
        Me.ColPagar.OptionsColumn.AllowMove = False
        Me.ColPagar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPagar.OptionsColumn.ReadOnly = True
        Me.ColPagar.OptionsFilter.AllowFilter = False
        Me.ColPagar.Visible = True
        Me.ColPagar.VisibleIndex = 2
        Me.ColPagar.Width = 230
        'Calculadora
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.Calculadora.Mask.EditMask = "{0:n2}"
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        'RepositoryItemLookUpEdit1
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Office2003
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        'Calendario
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.Calendario.Name = "Calendario"
        'EditaTexto
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        'EditaCalculadora
        Me.EditaCalculadora.AutoHeight = False
        Me.EditaCalculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.EditaCalculadora.Name = "EditaCalculadora"
        'GridView3
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        'PowerButton6
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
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
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 731)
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
        Me.PowerButton6.Text = "  F2 Imprime"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "0;0;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PowerButton7
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(192, 0)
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
        Me.PowerButton7.Size = New System.Drawing.Size(760, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PbMenuFim
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(952, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PbMenuImpressos
        Me.PbMenuImpressos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PbMenuImpressos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuImpressos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuImpressos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PbMenuImpressos.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradient = True
        Me.PbMenuImpressos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.DownGradient = True
        Me.PbMenuImpressos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuImpressos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuImpressos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PbMenuImpressos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuImpressos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuImpressos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.Gradient = True
        Me.PbMenuImpressos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuImpressos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuImpressos.Image = CType(resources.GetObject("PbMenuImpressos.Image"), System.Drawing.Image)
        Me.PbMenuImpressos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuImpressos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PbMenuImpressos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PbMenuImpressos.ImageMargins = "5;1;5;5"
        Me.PbMenuImpressos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuImpressos.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuImpressos.Menu = True
        Me.PbMenuImpressos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PbMenuImpressos.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuImpressos.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuImpressos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimefluxo})
        Me.PbMenuImpressos.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuImpressos.MenuSidebar = True
        Me.PbMenuImpressos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuImpressos.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuImpressos.MouseInGradient = True
        Me.PbMenuImpressos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuImpressos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuImpressos.Name = "PbMenuImpressos"
        Me.PbMenuImpressos.ShowDefaultBorder = False
        Me.PbMenuImpressos.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuImpressos.TabIndex = 440
        Me.PbMenuImpressos.TabStop = False
        Me.PbMenuImpressos.Text = "&Imprimir"
        Me.PbMenuImpressos.TextMargins = "16;0;0;0"
        Me.PbMenuImpressos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PbMenuImprimefluxo
        Me.PbMenuImprimefluxo.Index = 0
        Me.PbMenuImprimefluxo.SidebarImage = CType(resources.GetObject("PbMenuImprimefluxo.SidebarImage"), System.Drawing.Image)
        Me.PbMenuImprimefluxo.Text = "Imprime &fluxo de caixa"
        'PbMenuExportar
        Me.PbMenuExportar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PbMenuExportar.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuExportar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuExportar.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PbMenuExportar.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DisabledGradient = True
        Me.PbMenuExportar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuExportar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.DownGradient = True
        Me.PbMenuExportar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuExportar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuExportar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PbMenuExportar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuExportar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuExportar.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.Gradient = True
        Me.PbMenuExportar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuExportar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuExportar.Image = CType(resources.GetObject("PbMenuExportar.Image"), System.Drawing.Image)
        Me.PbMenuExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuExportar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PbMenuExportar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PbMenuExportar.ImageMargins = "5;1;5;5"
        Me.PbMenuExportar.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuExportar.Location = New System.Drawing.Point(96, 0)
        Me.PbMenuExportar.Menu = True
        Me.PbMenuExportar.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PbMenuExportar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuExportar.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuExportar.MenuSidebar = True
        Me.PbMenuExportar.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuExportar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuExportar.MouseInGradient = True
        Me.PbMenuExportar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuExportar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuExportar.Name = "PbMenuExportar"
        Me.PbMenuExportar.ShowDefaultBorder = False
        Me.PbMenuExportar.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuExportar.TabIndex = 444
        Me.PbMenuExportar.TabStop = False
        Me.PbMenuExportar.Text = "&Exportar"
        Me.PbMenuExportar.TextMargins = "16;0;0;0"
        Me.PbMenuExportar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PbMenuExportarExcel
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.SidebarImage = CType(resources.GetObject("PbMenuExportarExcel.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarExcel.Text = "Excel"
        'PbMenuExportarHtml
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.SidebarImage = CType(resources.GetObject("PbMenuExportarHtml.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarHtml.Text = "&Html"
        'PbMenuExportarTXT
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.SidebarImage = CType(resources.GetObject("PbMenuExportarTXT.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExportarTXT.Text = "Texto"
        'GridColumn2
        Me.GridColumn2.Caption = "X"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 52
        'PowerButtonBusca
        Me.PowerButtonBusca.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PowerButtonBusca.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonBusca.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonBusca.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButtonBusca.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonBusca.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonBusca.DisabledGradient = True
        Me.PowerButtonBusca.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonBusca.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonBusca.DisabledImage = CType(resources.GetObject("PowerButtonBusca.DisabledImage"), System.Drawing.Image)
        Me.PowerButtonBusca.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonBusca.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonBusca.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonBusca.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonBusca.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButtonBusca.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonBusca.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButtonBusca.EnableDownProperties = False
        Me.PowerButtonBusca.EnableMouseInProperties = False
        Me.PowerButtonBusca.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButtonBusca.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonBusca.ForeColor = System.Drawing.Color.White
        Me.PowerButtonBusca.Gradient = True
        Me.PowerButtonBusca.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButtonBusca.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButtonBusca.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonBusca.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButtonBusca.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PowerButtonBusca.ImageMargins = "5;5;5;5"
        Me.PowerButtonBusca.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonBusca.Location = New System.Drawing.Point(8, 40)
        Me.PowerButtonBusca.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PowerButtonBusca.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonBusca.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem9})
        Me.PowerButtonBusca.MenuSidebar = True
        Me.PowerButtonBusca.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonBusca.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonBusca.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonBusca.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonBusca.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButtonBusca.Name = "PowerButtonBusca"
        Me.PowerButtonBusca.ShowDefaultBorder = False
        Me.PowerButtonBusca.Size = New System.Drawing.Size(432, 21)
        Me.PowerButtonBusca.TabIndex = 451
        Me.PowerButtonBusca.Text = "Fluxo de caixa"
        Me.PowerButtonBusca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonBusca.TextMargins = "0;0;0;0"
        Me.PowerButtonBusca.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PowerButtonMenuItem9
        Me.PowerButtonMenuItem9.Index = 0
        Me.PowerButtonMenuItem9.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem9.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem9.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem9.Text = "Fechar Conta"
        'PowerButtonInfosExtras
        Me.PowerButtonInfosExtras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonInfosExtras.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PowerButtonInfosExtras.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonInfosExtras.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonInfosExtras.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButtonInfosExtras.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonInfosExtras.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonInfosExtras.DisabledGradient = True
        Me.PowerButtonInfosExtras.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonInfosExtras.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonInfosExtras.DisabledImage = CType(resources.GetObject("PowerButtonInfosExtras.DisabledImage"), System.Drawing.Image)
        Me.PowerButtonInfosExtras.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonInfosExtras.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonInfosExtras.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonInfosExtras.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonInfosExtras.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButtonInfosExtras.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonInfosExtras.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButtonInfosExtras.EnableDownProperties = False
        Me.PowerButtonInfosExtras.EnableMouseInProperties = False
        Me.PowerButtonInfosExtras.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButtonInfosExtras.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonInfosExtras.ForeColor = System.Drawing.Color.White
        Me.PowerButtonInfosExtras.Gradient = True
        Me.PowerButtonInfosExtras.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButtonInfosExtras.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButtonInfosExtras.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonInfosExtras.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButtonInfosExtras.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PowerButtonInfosExtras.ImageMargins = "5;5;5;5"
        Me.PowerButtonInfosExtras.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonInfosExtras.Location = New System.Drawing.Point(666, 40)
        Me.PowerButtonInfosExtras.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PowerButtonInfosExtras.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonInfosExtras.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8})
        Me.PowerButtonInfosExtras.MenuSidebar = True
        Me.PowerButtonInfosExtras.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonInfosExtras.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonInfosExtras.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonInfosExtras.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonInfosExtras.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButtonInfosExtras.Name = "PowerButtonInfosExtras"
        Me.PowerButtonInfosExtras.ShowDefaultBorder = False
        Me.PowerButtonInfosExtras.Size = New System.Drawing.Size(350, 21)
        Me.PowerButtonInfosExtras.TabIndex = 450
        Me.PowerButtonInfosExtras.Text = "Filtros"
        Me.PowerButtonInfosExtras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonInfosExtras.TextMargins = "0;0;0;0"
        Me.PowerButtonInfosExtras.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PowerButtonMenuItem8
        Me.PowerButtonMenuItem8.Index = 0
        Me.PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem8.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem8.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem8.Text = "Fechar Conta"
        'StiOutlookBarInfosProdutos
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookContas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(664, 61)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(352, 667)
        Me.StiOutlookBarInfosProdutos.TabIndex = 449
        'OutlookContas
        Me.OutlookContas.Collapsed = True
        Me.OutlookContas.Controls.Add(Me.StiButton2)
        Me.OutlookContas.Controls.Add(Me.GridControlContas)
        Me.OutlookContas.Controls.Add(Me.txtSaldo)
        Me.OutlookContas.Controls.Add(Me.BtMarcarContas)
        Me.OutlookContas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookContas.Location = New System.Drawing.Point(0, 368)
        Me.OutlookContas.Name = "OutlookContas"
        Me.OutlookContas.Size = New System.Drawing.Size(352, 282)
        Me.OutlookContas.TabIndex = 3
        Me.OutlookContas.Text = "Contas"
        'StiButton2
        Me.StiButton2.BackColor = System.Drawing.Color.Transparent
        Me.StiButton2.Image = Nothing
        Me.StiButton2.Location = New System.Drawing.Point(128, 26)
        Me.StiButton2.Name = "StiButton2"
        Me.StiButton2.Size = New System.Drawing.Size(128, 22)
        Me.StiButton2.TabIndex = 10
        Me.StiButton2.Text = "Calcula saldo para fluxo"
        'GridControlContas
        Me.GridControlContas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlContas.EmbeddedNavigator.Name = ""
        Me.GridControlContas.Location = New System.Drawing.Point(8, 56)
        Me.GridControlContas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlContas.MainView = Me.GridViewContas
        Me.GridControlContas.Name = "GridControlContas"
        Me.GridControlContas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlContas.Size = New System.Drawing.Size(336, 216)
        Me.GridControlContas.TabIndex = 9
        Me.GridControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewContas, Me.GridView1})
        'GridViewContas
        Me.GridViewContas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewContas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewContas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewContas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewContas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewContas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewContas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewContas.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewContas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewContas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewContas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewContas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewContas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewContas.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewContas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewContas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewContas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewContas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewContas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewContas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewContas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewContas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewContas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewContas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewContas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewContas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewContas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewContas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewContas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewContas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewContas.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewContas.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewContas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewContas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewContas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewContas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewContas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewContas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewContas.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewContas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewContas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewContas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewContas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewContas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewContas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewContas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewContas.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.OddRow.Options.UseFont = True
        Me.GridViewContas.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewContas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewContas.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewContas.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewContas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewContas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewContas.Appearance.Row.Options.UseBackColor = True
        Me.GridViewContas.Appearance.Row.Options.UseFont = True
        Me.GridViewContas.Appearance.Row.Options.UseForeColor = True
        Me.GridViewContas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewContas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewContas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewContas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewContas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewContas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewContas.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewContas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewContas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColCodigo, Me.ColNomeConta, Me.ColAgencia, Me.ColunaSaldo, Me.ColCorrente})
        Me.GridViewContas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewContas.GridControl = Me.GridControlContas
        Me.GridViewContas.GroupCount = 1
        Me.GridViewContas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewContas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewContas.GroupRowHeight = 0
        Me.GridViewContas.Name = "GridViewContas"
        Me.GridViewContas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewContas.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewContas.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewContas.OptionsNavigation.UseTabKey = False
        Me.GridViewContas.OptionsPrint.PrintDetails = True
        Me.GridViewContas.OptionsPrint.PrintFilterInfo = True
        Me.GridViewContas.OptionsPrint.PrintPreview = True
        Me.GridViewContas.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewContas.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewContas.OptionsView.ShowFooter = True
        Me.GridViewContas.OptionsView.ShowHorzLines = False
        Me.GridViewContas.OptionsView.ShowIndicator = False
        Me.GridViewContas.PaintStyleName = "Style3D"
        Me.GridViewContas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColAgencia, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNomeConta, DevExpress.Data.ColumnSortOrder.Ascending)})
        'ColMarcar
        Me.ColMarcar.Caption = "X"
        Me.ColMarcar.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 0
        Me.ColMarcar.Width = 43
        'RepositoryItemCheckEdit1
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        'ColCodigo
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
        'ColNomeConta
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
        'ColAgencia
        Me.ColAgencia.Caption = "Ag."
        Me.ColAgencia.FieldName = "Agencia"
        Me.ColAgencia.Name = "ColAgencia"
        Me.ColAgencia.OptionsColumn.AllowEdit = False
        Me.ColAgencia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColAgencia.OptionsColumn.AllowMove = False
        Me.ColAgencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColAgencia.OptionsColumn.ReadOnly = True
        Me.ColAgencia.Width = 57
        'ColunaSaldo
        Me.ColunaSaldo.Caption = "Saldo"
        Me.ColunaSaldo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaSaldo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaSaldo.FieldName = "Saldo"
        Me.ColunaSaldo.Name = "ColunaSaldo"
        Me.ColunaSaldo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaSaldo.OptionsColumn.AllowMove = False
        Me.ColunaSaldo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSaldo.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaSaldo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaSaldo.Visible = True
        Me.ColunaSaldo.VisibleIndex = 2
        Me.ColunaSaldo.Width = 120
        'ColCorrente
        Me.ColCorrente.Caption = "C.C."
        Me.ColCorrente.FieldName = "Conta Corrente"
        Me.ColCorrente.Name = "ColCorrente"
        Me.ColCorrente.Visible = True
        Me.ColCorrente.VisibleIndex = 3
        'GridView1
        Me.GridView1.GridControl = Me.GridControlContas
        Me.GridView1.Name = "GridView1"
        'txtSaldo
        Me.txtSaldo.AcceptsReturn = True
        Me.txtSaldo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSaldo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo.BackColor = System.Drawing.Color.White
        Me.txtSaldo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_do_Painel
        Me.txtSaldo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSaldo.Foco = Controles.TextoNumerico.TipoGotFocus.Sem_Cor
        Me.txtSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldo.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda_R_Simbolo
        Me.txtSaldo.Location = New System.Drawing.Point(262, 28)
        Me.txtSaldo.MaxLength = 10
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(80, 20)
        Me.txtSaldo.TabIndex = 7
        Me.txtSaldo.Text = "1.125,00"
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'BtMarcarContas
        Me.BtMarcarContas.BackColor = System.Drawing.Color.Transparent
        Me.BtMarcarContas.Image = Nothing
        Me.BtMarcarContas.Location = New System.Drawing.Point(8, 26)
        Me.BtMarcarContas.Name = "BtMarcarContas"
        Me.BtMarcarContas.Size = New System.Drawing.Size(112, 22)
        Me.BtMarcarContas.TabIndex = 0
        Me.BtMarcarContas.Text = "Marcar Todas"
        'OutlookPanelLojas
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.btMarcarTodos)
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 72)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(352, 296)
        Me.OutlookPanelLojas.TabIndex = 2
        Me.OutlookPanelLojas.Text = "Lojas"
        'btMarcarTodos
        Me.btMarcarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btMarcarTodos.Image = Nothing
        Me.btMarcarTodos.Location = New System.Drawing.Point(8, 25)
        Me.btMarcarTodos.Name = "btMarcarTodos"
        Me.btMarcarTodos.Size = New System.Drawing.Size(112, 22)
        Me.btMarcarTodos.TabIndex = 0
        Me.btMarcarTodos.Text = "Marcar Todas"
        'GridControlLojas
        Me.GridControlLojas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 52)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridViewLojas
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(336, 236)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLojas, Me.GridView6})
        'GridViewLojas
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
        Me.GridViewLojas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridViewLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewLojas.GridControl = Me.GridControlLojas
        Me.GridViewLojas.GroupCount = 2
        Me.GridViewLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewLojas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewLojas.GroupRowHeight = 0
        Me.GridViewLojas.Name = "GridViewLojas"
        Me.GridViewLojas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewLojas.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewLojas.OptionsNavigation.UseTabKey = False
        Me.GridViewLojas.OptionsPrint.PrintDetails = True
        Me.GridViewLojas.OptionsPrint.PrintFilterInfo = True
        Me.GridViewLojas.OptionsPrint.PrintPreview = True
        Me.GridViewLojas.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewLojas.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewLojas.OptionsView.ShowHorzLines = False
        Me.GridViewLojas.OptionsView.ShowIndicator = False
        Me.GridViewLojas.PaintStyleName = "Style3D"
        Me.GridViewLojas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        'GridColumn1
        Me.GridColumn1.Caption = "X"
        Me.GridColumn1.FieldName = "Marcar"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 105
        'GridColumn3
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
        'GridColumn4
        Me.GridColumn4.Caption = "Loja"
        Me.GridColumn4.FieldName = "Nome Loja"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 513
        'GridColumn5
        Me.GridColumn5.Caption = "Cidade"
        Me.GridColumn5.FieldName = "Cidade"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 55
        'GridColumn6
        Me.GridColumn6.Caption = "UF"
        Me.GridColumn6.FieldName = "Estado"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 24
        'RepositoryItemImageComboBox3
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        'GridView6
        Me.GridView6.GridControl = Me.GridControlLojas
        Me.GridView6.Name = "GridView6"
        'OutlookPanelPeriodo
        Me.OutlookPanelPeriodo.Collapsed = True
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OutlookPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label2)
        Me.OutlookPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OutlookPanelPeriodo.Controls.Add(Me.Label1)
        Me.OutlookPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPeriodo.Name = "OutlookPanelPeriodo"
        Me.OutlookPanelPeriodo.Size = New System.Drawing.Size(352, 72)
        Me.OutlookPanelPeriodo.TabIndex = 0
        Me.OutlookPanelPeriodo.Text = "Período"
        'txtDataFim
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
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.txtDataFim.Properties.Enabled = False
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Size = New System.Drawing.Size(88, 21)
        Me.txtDataFim.TabIndex = 1
        'txtDataInicio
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
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.txtDataInicio.Properties.Enabled = False
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 21)
        Me.txtDataInicio.TabIndex = 0
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(113, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Fim"
        'btFiltrar
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(216, 40)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Início"
        'PanelControl1
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 61)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(432, 667)
        Me.PanelControl1.TabIndex = 448
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(117, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        'PowerButton2
        Me.PowerButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledImage = CType(resources.GetObject("PowerButton2.DisabledImage"), System.Drawing.Image)
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PowerButton2.EnableDownProperties = False
        Me.PowerButton2.EnableMouseInProperties = False
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColorsAndSize
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.CorrectColors
        Me.PowerButton2.ImageMargins = "5;5;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(447, 40)
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(210, 21)
        Me.PowerButton2.TabIndex = 453
        Me.PowerButton2.Text = "Contas atrasadas"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'PowerButtonMenuItem1
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        'PanelControl2
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GridControlContasAtrasadas)
        Me.PanelControl2.Location = New System.Drawing.Point(447, 61)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(210, 667)
        Me.PanelControl2.TabIndex = 452
        Me.PanelControl2.TabStop = True
        Me.PanelControl2.Text = "PanelControl2"
        'GridControlContasAtrasadas
        Me.GridControlContasAtrasadas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlContasAtrasadas.EmbeddedNavigator.Name = ""
        Me.GridControlContasAtrasadas.Location = New System.Drawing.Point(8, 17)
        Me.GridControlContasAtrasadas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlContasAtrasadas.MainView = Me.GridView4
        Me.GridControlContasAtrasadas.Name = "GridControlContasAtrasadas"
        Me.GridControlContasAtrasadas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCalcEdit2})
        Me.GridControlContasAtrasadas.Size = New System.Drawing.Size(192, 639)
        Me.GridControlContasAtrasadas.TabIndex = 0
        Me.GridControlContasAtrasadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4, Me.GridView5})
        'GridView4
        Me.GridView4.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.Empty.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.Options.UseFont = True
        Me.GridView4.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView4.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView4.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView4.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView4.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.GridView4.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView4.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView4.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GridView4.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView4.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView4.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseFont = True
        Me.GridView4.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView4.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView4.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView4.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView4.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView4.Appearance.OddRow.Options.UseFont = True
        Me.GridView4.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView4.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.Preview.Options.UseBackColor = True
        Me.GridView4.Appearance.Preview.Options.UseForeColor = True
        Me.GridView4.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.Row.Options.UseBackColor = True
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Appearance.Row.Options.UseForeColor = True
        Me.GridView4.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView4.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView4.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView4.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView4.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView4.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView4.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView4.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView4.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView4.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView4.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView4.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView4.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.GridView4.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView4.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView4.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView4.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView4.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView4.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView4.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView4.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView4.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView4.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView4.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView4.AppearancePrint.Lines.BackColor = System.Drawing.Color.Transparent
        Me.GridView4.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView4.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView4.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView4.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView4.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView4.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView4.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView4.AppearancePrint.Row.Options.UseFont = True
        Me.GridView4.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9})
        Me.GridView4.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Tag = 0
        Me.GridView4.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView4.GridControl = Me.GridControlContasAtrasadas
        Me.GridView4.GroupRowHeight = 0
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView4.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView4.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView4.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView4.OptionsPrint.PrintDetails = True
        Me.GridView4.OptionsPrint.PrintFilterInfo = True
        Me.GridView4.OptionsPrint.PrintHorzLines = False
        Me.GridView4.OptionsPrint.PrintPreview = True
        Me.GridView4.OptionsPrint.UsePrintStyles = True
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.EnableAppearanceOddRow = True
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowHorzLines = False
        Me.GridView4.OptionsView.ShowIndicator = False
        Me.GridView4.PaintStyleName = "MixedXP"
        'GridColumn8
        Me.GridColumn8.Caption = "Data"
        Me.GridColumn8.FieldName = "Data Vencimento"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn8.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn8.OptionsColumn.AllowMove = False
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.OptionsFilter.AllowFilter = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        Me.GridColumn8.Width = 81
        'GridColumn9
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.Caption = "Valor"
        Me.GridColumn9.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Valor"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn9.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn9.OptionsColumn.AllowMove = False
        Me.GridColumn9.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.OptionsFilter.AllowFilter = False
        Me.GridColumn9.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn9.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 109
        'RepositoryItemCalcEdit1
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemCalcEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemCalcEdit1.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.RepositoryItemCalcEdit1.Mask.EditMask = "{0:n2}"
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemCalcEdit1.ShowCloseButton = True
        Me.RepositoryItemCalcEdit1.ValidateOnEnterKey = True
        'RepositoryItemLookUpEdit2
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Office2003
        Me.RepositoryItemLookUpEdit2.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        'RepositoryItemDateEdit1
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        'RepositoryItemTextEdit1
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        'RepositoryItemCalcEdit2
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        'GridView5
        Me.GridView5.GridControl = Me.GridControlContasAtrasadas
        Me.GridView5.Name = "GridView5"
        'PbAguarde
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StandardStyle
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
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
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromLightToDark
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(317, 349)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.msbsConventional
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csNormal
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 454
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.csStandardOLDBLUE
        'FRM_Fluxo_Caixa
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 748)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PowerButtonBusca)
        Me.Controls.Add(Me.PowerButtonInfosExtras)
        Me.Controls.Add(Me.PbMenuExportar)
        Me.Controls.Add(Me.PbMenuImpressos)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Fluxo_Caixa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Fluxo de Caixa :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditaCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookContas.ResumeLayout(False)
        CType(Me.GridControlContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControlContasAtrasadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
