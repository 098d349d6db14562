<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Gera_Remessa_Debito_Automatico
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents txtNSA As Controles.TextoNumerico
    Friend WithEvents lblNSA As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Gera_Remessa_Debito_Automatico))
        Me.txtNSA = New Controles.TextoNumerico()
        Me.lblNSA = New System.Windows.Forms.Label()
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.gridFaturas = New DevExpress.XtraGrid.GridControl()
        Me.gvFaturas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorBruto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValorTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoTaxa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPeriodo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVencimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAgencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColContaCorrente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEmailLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColReceberEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupDadosRemessa = New System.Windows.Forms.GroupBox()
        Me.txtNomeBanco = New Controles.TextoNumerico()
        Me.btnProcurar = New System.Windows.Forms.Button()
        Me.txtDiretorioDestinoRemessa = New Controles.TextoNumerico()
        Me.lblDiretorioDestinoRemessa = New System.Windows.Forms.Label()
        Me.lblDigitoConvenio = New System.Windows.Forms.Label()
        Me.txtDigitoConvenio = New Controles.TextoNumerico()
        Me.txtCodigoConvenio = New Controles.TextoNumerico()
        Me.lblCodigoConvenio = New System.Windows.Forms.Label()
        Me.lblBanco = New System.Windows.Forms.Label()
        Me.txtCodigoBanco = New Controles.TextoNumerico()
        Me.lblCodigoBanco = New System.Windows.Forms.Label()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuGeraFaturaRoyalty = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuPesquisarContaFinanceira = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeraArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConsultarRemessasGeradas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        Me.colNumeroDocumento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.panelDataGrid.SuspendLayout()
        CType(Me.gridFaturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFaturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDadosRemessa.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNSA
        '
        Me.txtNSA.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNSA.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNSA.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNSA.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNSA.ForeColor = System.Drawing.Color.Navy
        Me.txtNSA.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNSA.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNSA.Location = New System.Drawing.Point(19, 47)
        Me.txtNSA.MaxLength = 100
        Me.txtNSA.MostrarMensagem = True
        Me.txtNSA.Name = "txtNSA"
        Me.txtNSA.ReadOnly = True
        Me.txtNSA.Size = New System.Drawing.Size(46, 20)
        Me.txtNSA.TabIndex = 0
        Me.txtNSA.Tag = ""
        '
        'lblNSA
        '
        Me.lblNSA.BackColor = System.Drawing.Color.Transparent
        Me.lblNSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNSA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNSA.Location = New System.Drawing.Point(16, 24)
        Me.lblNSA.Name = "lblNSA"
        Me.lblNSA.Size = New System.Drawing.Size(195, 20)
        Me.lblNSA.TabIndex = 222
        Me.lblNSA.Text = "Número Sequencial do Arquivo (NSA)"
        Me.lblNSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.gridFaturas)
        Me.panelDataGrid.Controls.Add(Me.groupDadosRemessa)
        Me.panelDataGrid.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panelDataGrid.Location = New System.Drawing.Point(0, 45)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(815, 494)
        Me.panelDataGrid.TabIndex = 0
        Me.panelDataGrid.TabStop = True
        '
        'gridFaturas
        '
        Me.gridFaturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridFaturas.Location = New System.Drawing.Point(11, 147)
        Me.gridFaturas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridFaturas.MainView = Me.gvFaturas
        Me.gridFaturas.Name = "gridFaturas"
        Me.gridFaturas.Size = New System.Drawing.Size(795, 342)
        Me.gridFaturas.TabIndex = 5
        Me.gridFaturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFaturas, Me.GridView7})
        '
        'gvFaturas
        '
        Me.gvFaturas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.gvFaturas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.Empty.Options.UseBackColor = True
        Me.gvFaturas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.gvFaturas.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.EvenRow.Options.UseFont = True
        Me.gvFaturas.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.gvFaturas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.gvFaturas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.gvFaturas.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.gvFaturas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.gvFaturas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvFaturas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.gvFaturas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.gvFaturas.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFaturas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseFont = True
        Me.gvFaturas.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.gvFaturas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.gvFaturas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFaturas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.gvFaturas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.gvFaturas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.gvFaturas.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvFaturas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvFaturas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.OddRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.OddRow.Options.UseFont = True
        Me.gvFaturas.Appearance.OddRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.gvFaturas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.gvFaturas.Appearance.Preview.Options.UseBackColor = True
        Me.gvFaturas.Appearance.Preview.Options.UseForeColor = True
        Me.gvFaturas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFaturas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvFaturas.Appearance.Row.Options.UseBackColor = True
        Me.gvFaturas.Appearance.Row.Options.UseFont = True
        Me.gvFaturas.Appearance.Row.Options.UseForeColor = True
        Me.gvFaturas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvFaturas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.gvFaturas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvFaturas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvFaturas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFaturas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.gvFaturas.Appearance.VertLine.Options.UseBackColor = True
        Me.gvFaturas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvFaturas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUF, Me.colLoja, Me.colValorBruto, Me.colValorTaxa, Me.colTipoTaxa, Me.colPeriodo, Me.colVencimento, Me.CodigoLoja, Me.ID, Me.ColAgencia, Me.ColContaCorrente, Me.ColEmailLoja, Me.ColReceberEmail, Me.colNumeroDocumento})
        Me.gvFaturas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvFaturas.GridControl = Me.gridFaturas
        Me.gvFaturas.GroupCount = 1
        Me.gvFaturas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvFaturas.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvFaturas.GroupRowHeight = 0
        Me.gvFaturas.Name = "gvFaturas"
        Me.gvFaturas.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvFaturas.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvFaturas.OptionsBehavior.Editable = False
        Me.gvFaturas.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvFaturas.OptionsNavigation.UseTabKey = False
        Me.gvFaturas.OptionsPrint.PrintDetails = True
        Me.gvFaturas.OptionsPrint.PrintFilterInfo = True
        Me.gvFaturas.OptionsPrint.PrintPreview = True
        Me.gvFaturas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFaturas.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFaturas.OptionsSelection.MultiSelect = True
        Me.gvFaturas.OptionsView.EnableAppearanceOddRow = True
        Me.gvFaturas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFaturas.OptionsView.ShowIndicator = False
        Me.gvFaturas.PaintStyleName = "Style3D"
        Me.gvFaturas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colUF, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colUF
        '
        Me.colUF.Caption = "UF"
        Me.colUF.FieldName = "UF"
        Me.colUF.Name = "colUF"
        Me.colUF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colUF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colUF.OptionsColumn.ReadOnly = True
        Me.colUF.Visible = True
        Me.colUF.VisibleIndex = 4
        Me.colUF.Width = 25
        '
        'colLoja
        '
        Me.colLoja.Caption = "Loja"
        Me.colLoja.FieldName = "NomeLoja"
        Me.colLoja.Name = "colLoja"
        Me.colLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLoja.OptionsColumn.ReadOnly = True
        Me.colLoja.Visible = True
        Me.colLoja.VisibleIndex = 0
        Me.colLoja.Width = 300
        '
        'colValorBruto
        '
        Me.colValorBruto.AppearanceHeader.Options.UseTextOptions = True
        Me.colValorBruto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValorBruto.Caption = "Valor Bruto"
        Me.colValorBruto.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorBruto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colValorBruto.FieldName = "ValorBruto"
        Me.colValorBruto.Name = "colValorBruto"
        Me.colValorBruto.Visible = True
        Me.colValorBruto.VisibleIndex = 1
        Me.colValorBruto.Width = 90
        '
        'colValorTaxa
        '
        Me.colValorTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.colValorTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValorTaxa.Caption = "Valor Taxa"
        Me.colValorTaxa.DisplayFormat.FormatString = "{0:n2}"
        Me.colValorTaxa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colValorTaxa.FieldName = "ValorTaxa"
        Me.colValorTaxa.Name = "colValorTaxa"
        Me.colValorTaxa.Visible = True
        Me.colValorTaxa.VisibleIndex = 2
        Me.colValorTaxa.Width = 90
        '
        'colTipoTaxa
        '
        Me.colTipoTaxa.AppearanceCell.Options.UseTextOptions = True
        Me.colTipoTaxa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTipoTaxa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colTipoTaxa.AppearanceHeader.Options.UseTextOptions = True
        Me.colTipoTaxa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTipoTaxa.Caption = "Taxa"
        Me.colTipoTaxa.FieldName = "TipoTaxa"
        Me.colTipoTaxa.Name = "colTipoTaxa"
        Me.colTipoTaxa.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colTipoTaxa.Visible = True
        Me.colTipoTaxa.VisibleIndex = 3
        Me.colTipoTaxa.Width = 80
        '
        'colPeriodo
        '
        Me.colPeriodo.AppearanceCell.Options.UseTextOptions = True
        Me.colPeriodo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPeriodo.AppearanceHeader.Options.UseTextOptions = True
        Me.colPeriodo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPeriodo.Caption = "Período"
        Me.colPeriodo.FieldName = "Periodo"
        Me.colPeriodo.Name = "colPeriodo"
        Me.colPeriodo.Visible = True
        Me.colPeriodo.VisibleIndex = 4
        Me.colPeriodo.Width = 135
        '
        'colVencimento
        '
        Me.colVencimento.AppearanceCell.Options.UseTextOptions = True
        Me.colVencimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVencimento.AppearanceHeader.Options.UseTextOptions = True
        Me.colVencimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVencimento.Caption = "Vencimento"
        Me.colVencimento.FieldName = "DataVencimento"
        Me.colVencimento.Name = "colVencimento"
        Me.colVencimento.Visible = True
        Me.colVencimento.VisibleIndex = 5
        Me.colVencimento.Width = 98
        '
        'CodigoLoja
        '
        Me.CodigoLoja.Caption = "CodigoLoja"
        Me.CodigoLoja.FieldName = "CodigoLoja"
        Me.CodigoLoja.Name = "CodigoLoja"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.FieldName = "ID"
        Me.ID.Name = "ID"
        '
        'ColAgencia
        '
        Me.ColAgencia.Caption = "Agencia"
        Me.ColAgencia.FieldName = "Agencia"
        Me.ColAgencia.Name = "ColAgencia"
        '
        'ColContaCorrente
        '
        Me.ColContaCorrente.Caption = "Conta Corrente"
        Me.ColContaCorrente.FieldName = "ContaCorrente"
        Me.ColContaCorrente.Name = "ColContaCorrente"
        '
        'ColEmailLoja
        '
        Me.ColEmailLoja.Caption = "Email Loja"
        Me.ColEmailLoja.FieldName = "EmailLoja"
        Me.ColEmailLoja.Name = "ColEmailLoja"
        '
        'ColReceberEmail
        '
        Me.ColReceberEmail.Caption = "ReceberEmail"
        Me.ColReceberEmail.FieldName = "ReceberEmail"
        Me.ColReceberEmail.Name = "ColReceberEmail"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.gridFaturas
        Me.GridView7.Name = "GridView7"
        '
        'groupDadosRemessa
        '
        Me.groupDadosRemessa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupDadosRemessa.Controls.Add(Me.txtNomeBanco)
        Me.groupDadosRemessa.Controls.Add(Me.btnProcurar)
        Me.groupDadosRemessa.Controls.Add(Me.txtDiretorioDestinoRemessa)
        Me.groupDadosRemessa.Controls.Add(Me.lblDiretorioDestinoRemessa)
        Me.groupDadosRemessa.Controls.Add(Me.lblDigitoConvenio)
        Me.groupDadosRemessa.Controls.Add(Me.txtDigitoConvenio)
        Me.groupDadosRemessa.Controls.Add(Me.txtCodigoConvenio)
        Me.groupDadosRemessa.Controls.Add(Me.lblCodigoConvenio)
        Me.groupDadosRemessa.Controls.Add(Me.lblBanco)
        Me.groupDadosRemessa.Controls.Add(Me.txtCodigoBanco)
        Me.groupDadosRemessa.Controls.Add(Me.lblCodigoBanco)
        Me.groupDadosRemessa.Controls.Add(Me.txtNSA)
        Me.groupDadosRemessa.Controls.Add(Me.lblNSA)
        Me.groupDadosRemessa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.groupDadosRemessa.Location = New System.Drawing.Point(11, 8)
        Me.groupDadosRemessa.Name = "groupDadosRemessa"
        Me.groupDadosRemessa.Size = New System.Drawing.Size(795, 133)
        Me.groupDadosRemessa.TabIndex = 0
        Me.groupDadosRemessa.TabStop = False
        Me.groupDadosRemessa.Text = "Dados Remessa"
        '
        'txtNomeBanco
        '
        Me.txtNomeBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeBanco.BackColor = System.Drawing.Color.White
        Me.txtNomeBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeBanco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNomeBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeBanco.Location = New System.Drawing.Point(89, 101)
        Me.txtNomeBanco.MaxLength = 100
        Me.txtNomeBanco.MostrarMensagem = True
        Me.txtNomeBanco.Name = "txtNomeBanco"
        Me.txtNomeBanco.ReadOnly = True
        Me.txtNomeBanco.Size = New System.Drawing.Size(266, 20)
        Me.txtNomeBanco.TabIndex = 297
        Me.txtNomeBanco.Tag = "OBRIGATORIO"
        '
        'btnProcurar
        '
        Me.btnProcurar.Location = New System.Drawing.Point(710, 45)
        Me.btnProcurar.Name = "btnProcurar"
        Me.btnProcurar.Size = New System.Drawing.Size(75, 23)
        Me.btnProcurar.TabIndex = 296
        Me.btnProcurar.Text = "Procurar"
        Me.btnProcurar.UseVisualStyleBackColor = True
        '
        'txtDiretorioDestinoRemessa
        '
        Me.txtDiretorioDestinoRemessa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDiretorioDestinoRemessa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDiretorioDestinoRemessa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDiretorioDestinoRemessa.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDiretorioDestinoRemessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiretorioDestinoRemessa.ForeColor = System.Drawing.Color.Navy
        Me.txtDiretorioDestinoRemessa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtDiretorioDestinoRemessa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDiretorioDestinoRemessa.Location = New System.Drawing.Point(361, 47)
        Me.txtDiretorioDestinoRemessa.MaxLength = 100
        Me.txtDiretorioDestinoRemessa.MostrarMensagem = True
        Me.txtDiretorioDestinoRemessa.Name = "txtDiretorioDestinoRemessa"
        Me.txtDiretorioDestinoRemessa.ReadOnly = True
        Me.txtDiretorioDestinoRemessa.Size = New System.Drawing.Size(341, 20)
        Me.txtDiretorioDestinoRemessa.TabIndex = 294
        Me.txtDiretorioDestinoRemessa.Tag = ""
        '
        'lblDiretorioDestinoRemessa
        '
        Me.lblDiretorioDestinoRemessa.BackColor = System.Drawing.Color.Transparent
        Me.lblDiretorioDestinoRemessa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiretorioDestinoRemessa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiretorioDestinoRemessa.Location = New System.Drawing.Point(358, 28)
        Me.lblDiretorioDestinoRemessa.Name = "lblDiretorioDestinoRemessa"
        Me.lblDiretorioDestinoRemessa.Size = New System.Drawing.Size(135, 20)
        Me.lblDiretorioDestinoRemessa.TabIndex = 295
        Me.lblDiretorioDestinoRemessa.Text = "Diretório Destino Remessa"
        Me.lblDiretorioDestinoRemessa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDigitoConvenio
        '
        Me.lblDigitoConvenio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigitoConvenio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitoConvenio.Location = New System.Drawing.Point(512, 85)
        Me.lblDigitoConvenio.Name = "lblDigitoConvenio"
        Me.lblDigitoConvenio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDigitoConvenio.Size = New System.Drawing.Size(36, 13)
        Me.lblDigitoConvenio.TabIndex = 293
        Me.lblDigitoConvenio.Text = "Dígito"
        Me.lblDigitoConvenio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoConvenio
        '
        Me.txtDigitoConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDigitoConvenio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDigitoConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtDigitoConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDigitoConvenio.Location = New System.Drawing.Point(515, 102)
        Me.txtDigitoConvenio.MaxLength = 1
        Me.txtDigitoConvenio.MostrarMensagem = True
        Me.txtDigitoConvenio.Name = "txtDigitoConvenio"
        Me.txtDigitoConvenio.ReadOnly = True
        Me.txtDigitoConvenio.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoConvenio.TabIndex = 292
        '
        'txtCodigoConvenio
        '
        Me.txtCodigoConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConvenio.BackColor = System.Drawing.Color.White
        Me.txtCodigoConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoConvenio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCodigoConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoConvenio.Location = New System.Drawing.Point(361, 102)
        Me.txtCodigoConvenio.MaxLength = 100
        Me.txtCodigoConvenio.MostrarMensagem = True
        Me.txtCodigoConvenio.Name = "txtCodigoConvenio"
        Me.txtCodigoConvenio.ReadOnly = True
        Me.txtCodigoConvenio.Size = New System.Drawing.Size(148, 20)
        Me.txtCodigoConvenio.TabIndex = 290
        Me.txtCodigoConvenio.Tag = "OBRIGATORIO"
        '
        'lblCodigoConvenio
        '
        Me.lblCodigoConvenio.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoConvenio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConvenio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoConvenio.Location = New System.Drawing.Point(358, 86)
        Me.lblCodigoConvenio.Name = "lblCodigoConvenio"
        Me.lblCodigoConvenio.Size = New System.Drawing.Size(93, 12)
        Me.lblCodigoConvenio.TabIndex = 291
        Me.lblCodigoConvenio.Text = "Código Convênio"
        Me.lblCodigoConvenio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBanco
        '
        Me.lblBanco.BackColor = System.Drawing.Color.Transparent
        Me.lblBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBanco.Location = New System.Drawing.Point(86, 82)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(64, 20)
        Me.lblBanco.TabIndex = 228
        Me.lblBanco.Text = "Banco"
        Me.lblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtCodigoBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoBanco.Location = New System.Drawing.Point(19, 101)
        Me.txtCodigoBanco.MaxLength = 100
        Me.txtCodigoBanco.MostrarMensagem = True
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.ReadOnly = True
        Me.txtCodigoBanco.Size = New System.Drawing.Size(61, 20)
        Me.txtCodigoBanco.TabIndex = 223
        Me.txtCodigoBanco.Tag = ""
        '
        'lblCodigoBanco
        '
        Me.lblCodigoBanco.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBanco.Location = New System.Drawing.Point(16, 82)
        Me.lblCodigoBanco.Name = "lblCodigoBanco"
        Me.lblCodigoBanco.Size = New System.Drawing.Size(64, 20)
        Me.lblCodigoBanco.TabIndex = 224
        Me.lblCodigoBanco.Text = "Cód. Banco"
        Me.lblCodigoBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuGeraFaturaRoyalty, Me.btnGeraArquivo, Me.btnMenuExcluir, Me.btnMenuPesquisarContaFinanceira, Me.btnConsultarRemessasGeradas})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 40
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(192, 0, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGeraFaturaRoyalty), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPesquisarContaFinanceira), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGeraArquivo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConsultarRemessasGeradas)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuGeraFaturaRoyalty
        '
        Me.btnMenuGeraFaturaRoyalty.Caption = "Gerar Fatura Royalty"
        Me.btnMenuGeraFaturaRoyalty.Id = 35
        Me.btnMenuGeraFaturaRoyalty.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuGeraFaturaRoyalty.Name = "btnMenuGeraFaturaRoyalty"
        '
        'btnMenuPesquisarContaFinanceira
        '
        Me.btnMenuPesquisarContaFinanceira.Caption = "Pesquisar Conta"
        Me.btnMenuPesquisarContaFinanceira.Id = 38
        Me.btnMenuPesquisarContaFinanceira.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuPesquisarContaFinanceira.Name = "btnMenuPesquisarContaFinanceira"
        '
        'btnGeraArquivo
        '
        Me.btnGeraArquivo.Caption = "Gerar Arquivo"
        Me.btnGeraArquivo.Id = 36
        Me.btnGeraArquivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnGeraArquivo.Name = "btnGeraArquivo"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Excluir"
        Me.btnMenuExcluir.Id = 37
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnConsultarRemessasGeradas
        '
        Me.btnConsultarRemessasGeradas.Caption = "Consultar Remessas Geradas"
        Me.btnConsultarRemessasGeradas.Id = 39
        Me.btnConsultarRemessasGeradas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnConsultarRemessasGeradas.Name = "btnConsultarRemessasGeradas"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(815, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(815, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(815, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 545)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(815, 22)
        Me.lblRodaPe.TabIndex = 487
        Me.lblRodaPe.Text = "    F1 - Gerar Fatura Royalty   |   F2 - Pesquisar Conta   |   F3 - Gerar Arquivo   |   Delete - Excluir   |   F7 - Consultar Remessas Geradas"
        '
        'colNumeroDocumento
        '
        Me.colNumeroDocumento.Caption = "Numero Documento"
        Me.colNumeroDocumento.FieldName = "NumeroDocumento"
        Me.colNumeroDocumento.Name = "colNumeroDocumento"
        '
        'FRM_Gera_Remessa_Debito_Automatico
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(815, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Gera_Remessa_Debito_Automatico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Geração de Remessa de Débito Automático"
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.gridFaturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFaturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDadosRemessa.ResumeLayout(False)
        Me.groupDadosRemessa.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblBanco As System.Windows.Forms.Label
    Friend WithEvents txtCodigoBanco As Controles.TextoNumerico
    Friend WithEvents lblCodigoBanco As System.Windows.Forms.Label
    Friend WithEvents lblDigitoConvenio As System.Windows.Forms.Label
    Friend WithEvents txtDigitoConvenio As Controles.TextoNumerico
    Friend WithEvents txtCodigoConvenio As Controles.TextoNumerico
    Friend WithEvents lblCodigoConvenio As System.Windows.Forms.Label
    Friend WithEvents btnMenuGeraFaturaRoyalty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGeraArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridFaturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFaturas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValorBruto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValorTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodigoLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents btnProcurar As Button
    Friend WithEvents txtDiretorioDestinoRemessa As Controles.TextoNumerico
    Friend WithEvents lblDiretorioDestinoRemessa As Label
    Friend WithEvents txtNomeBanco As Controles.TextoNumerico
    Friend WithEvents btnMenuPesquisarContaFinanceira As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ColAgencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColContaCorrente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEmailLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceberEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnConsultarRemessasGeradas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colNumeroDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents groupDadosRemessa As GroupBox
End Class
