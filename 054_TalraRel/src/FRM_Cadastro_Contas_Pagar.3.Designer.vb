Partial Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Contas_Pagar))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoPgto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNControle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCredor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPlano1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPlano2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDtVcto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaHistorico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.lbla = New System.Windows.Forms.Label()
        Me.txtBuscaRapida2 = New Controles.TextoNumerico()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkInvestimento = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumeroControle = New System.Windows.Forms.Label()
        Me.txtDataRegistro = New System.Windows.Forms.Label()
        Me.txtDataVcto = New Controles.TextoNumerico()
        Me.lblDataRegistro2 = New System.Windows.Forms.Label()
        Me.txtCodigoBarras = New Controles.TextoNumerico()
        Me.txtDocumento = New Controles.TextoNumerico()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.txtCredor = New Controles.TextoNumerico()
        Me.lblCredor = New System.Windows.Forms.Label()
        Me.lblDataEmissao = New System.Windows.Forms.Label()
        Me.txtDataEmissao = New Controles.TextoNumerico()
        Me.lblPlanoContas2 = New System.Windows.Forms.Label()
        Me.lblNumeroControle2 = New System.Windows.Forms.Label()
        Me.txtPlanoContas1 = New Controles.TextoNumerico()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador2 = New System.Windows.Forms.Label()
        Me.txtPlanoContas2 = New Controles.TextoNumerico()
        Me.txtBanco = New Controles.TextoNumerico()
        Me.lblBanco = New System.Windows.Forms.Label()
        Me.txtValor = New Controles.TextoNumerico()
        Me.lblValor = New System.Windows.Forms.Label()
        Me.lblPlanoContas1 = New System.Windows.Forms.Label()
        Me.lblCodigoBarras = New System.Windows.Forms.Label()
        Me.lblDataVcto = New System.Windows.Forms.Label()
        Me.txtHistorico = New Controles.TextoNumerico()
        Me.lblHistorico = New System.Windows.Forms.Label()
        Me.chkFrete = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoContaPagamento = New Controles.TextoNumerico()
        Me.txtContaPagamento = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEmissaoPagamento = New Controles.TextoNumerico()
        Me.txtDataPagamento = New Controles.TextoNumerico()
        Me.txtCheque = New Controles.TextoNumerico()
        Me.txtValorPagamento = New Controles.TextoNumerico()
        Me.lblEmissaoPgto2 = New System.Windows.Forms.Label()
        Me.lblCheque2 = New System.Windows.Forms.Label()
        Me.lblValorPagamento2 = New System.Windows.Forms.Label()
        Me.lblDataPgto2 = New System.Windows.Forms.Label()
        Me.OutlookBar1 = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelSintegra = New Stimulsoft.Controls.StiOutlookPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOutras = New Controles.TextoNumerico()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtIsenta = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbModalidade = New Stimulsoft.Controls.StiComboBox()
        Me.txtBaseCalculo = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCFOP = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSubserieNF = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSerieNF = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtModeloNF = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUF = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIE = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValorICMS = New Controles.TextoNumerico()
        Me.OutlookPanelPagamento = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkPagamento = New DevExpress.XtraEditors.CheckEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCriaOutraIgual = New DevExpress.XtraBars.BarButtonItem()
        Me.cboPagamento = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEfetuaPgto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaPgto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookBar1.SuspendLayout()
        Me.OutlookPanelSintegra.SuspendLayout()
        Me.OutlookPanelPagamento.SuspendLayout()
        CType(Me.chkPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(10, 352)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(539, 212)
        Me.GridControl2.TabIndex = 2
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoPgto, Me.ColunaNControle, Me.ColunaCredor, Me.ColunaPlano1, Me.ColunaPlano2, Me.ColunaValor, Me.ColunaDtVcto, Me.ColunaHistorico})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaNControle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoPgto
        '
        Me.ColunaCodigoPgto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoPgto.Caption = "Pg"
        Me.ColunaCodigoPgto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoPgto.FieldName = "Pagamento"
        Me.ColunaCodigoPgto.Name = "ColunaCodigoPgto"
        Me.ColunaCodigoPgto.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoPgto.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoPgto.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoPgto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCodigoPgto.Visible = True
        Me.ColunaCodigoPgto.VisibleIndex = 0
        Me.ColunaCodigoPgto.Width = 29
        '
        'ColunaNControle
        '
        Me.ColunaNControle.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNControle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNControle.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNControle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNControle.Caption = "Ctrl"
        Me.ColunaNControle.FieldName = "N Controle"
        Me.ColunaNControle.Name = "ColunaNControle"
        Me.ColunaNControle.OptionsColumn.AllowEdit = False
        Me.ColunaNControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNControle.OptionsColumn.ReadOnly = True
        Me.ColunaNControle.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNControle.OptionsFilter.AllowFilter = False
        Me.ColunaNControle.Visible = True
        Me.ColunaNControle.VisibleIndex = 1
        Me.ColunaNControle.Width = 60
        '
        'ColunaCredor
        '
        Me.ColunaCredor.Caption = "Credor"
        Me.ColunaCredor.FieldName = "Credor"
        Me.ColunaCredor.Name = "ColunaCredor"
        Me.ColunaCredor.OptionsColumn.AllowEdit = False
        Me.ColunaCredor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCredor.OptionsColumn.ReadOnly = True
        Me.ColunaCredor.Visible = True
        Me.ColunaCredor.VisibleIndex = 2
        Me.ColunaCredor.Width = 115
        '
        'ColunaPlano1
        '
        Me.ColunaPlano1.Caption = "Plano 1"
        Me.ColunaPlano1.FieldName = "Plano de Contas"
        Me.ColunaPlano1.Name = "ColunaPlano1"
        Me.ColunaPlano1.OptionsColumn.AllowEdit = False
        Me.ColunaPlano1.OptionsColumn.ReadOnly = True
        Me.ColunaPlano1.Visible = True
        Me.ColunaPlano1.VisibleIndex = 4
        Me.ColunaPlano1.Width = 94
        '
        'ColunaPlano2
        '
        Me.ColunaPlano2.Caption = "Plano 2"
        Me.ColunaPlano2.FieldName = "Plano de Contas2"
        Me.ColunaPlano2.Name = "ColunaPlano2"
        Me.ColunaPlano2.OptionsColumn.AllowEdit = False
        Me.ColunaPlano2.OptionsColumn.ReadOnly = True
        Me.ColunaPlano2.Visible = True
        Me.ColunaPlano2.VisibleIndex = 5
        Me.ColunaPlano2.Width = 96
        '
        'ColunaValor
        '
        Me.ColunaValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.Caption = "Valor"
        Me.ColunaValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ColunaValor.FieldName = "Valor"
        Me.ColunaValor.Name = "ColunaValor"
        Me.ColunaValor.OptionsColumn.AllowEdit = False
        Me.ColunaValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValor.OptionsColumn.ReadOnly = True
        Me.ColunaValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.ColunaValor.Visible = True
        Me.ColunaValor.VisibleIndex = 3
        Me.ColunaValor.Width = 66
        '
        'ColunaDtVcto
        '
        Me.ColunaDtVcto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDtVcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDtVcto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDtVcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDtVcto.Caption = "Vencimento"
        Me.ColunaDtVcto.DisplayFormat.FormatString = "d"
        Me.ColunaDtVcto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDtVcto.FieldName = "Data Vencimento"
        Me.ColunaDtVcto.Name = "ColunaDtVcto"
        Me.ColunaDtVcto.OptionsColumn.AllowEdit = False
        Me.ColunaDtVcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDtVcto.OptionsColumn.ReadOnly = True
        Me.ColunaDtVcto.Visible = True
        Me.ColunaDtVcto.VisibleIndex = 6
        Me.ColunaDtVcto.Width = 77
        '
        'ColunaHistorico
        '
        Me.ColunaHistorico.Caption = "Histórico"
        Me.ColunaHistorico.FieldName = "Histórico1"
        Me.ColunaHistorico.Name = "ColunaHistorico"
        Me.ColunaHistorico.OptionsColumn.AllowEdit = False
        Me.ColunaHistorico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHistorico.OptionsColumn.ReadOnly = True
        Me.ColunaHistorico.Width = 225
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
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(472, 17)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 4
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Nº Controle", "Credor", "Valor", "Data Vencimento", "Histórico", "Nº Documento"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(232, 18)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 2
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Conteudo
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 18)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(80, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(416, 17)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'lbla
        '
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(106, 17)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(12, 20)
        Me.lbla.TabIndex = 96
        Me.lbla.Text = "à"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuscaRapida2
        '
        Me.txtBuscaRapida2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBuscaRapida2.Enabled = False
        Me.txtBuscaRapida2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Conteudo
        Me.txtBuscaRapida2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida2.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
        Me.txtBuscaRapida2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida2.Location = New System.Drawing.Point(128, 18)
        Me.txtBuscaRapida2.MaxLength = 10
        Me.txtBuscaRapida2.MostrarMensagem = True
        Me.txtBuscaRapida2.Name = "txtBuscaRapida2"
        Me.txtBuscaRapida2.Size = New System.Drawing.Size(80, 21)
        Me.txtBuscaRapida2.TabIndex = 1
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(8, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(560, 574)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.Controls.Add(Me.lbla)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkInvestimento)
        Me.GroupBox1.Controls.Add(Me.txtNumeroControle)
        Me.GroupBox1.Controls.Add(Me.txtDataRegistro)
        Me.GroupBox1.Controls.Add(Me.txtDataVcto)
        Me.GroupBox1.Controls.Add(Me.lblDataRegistro2)
        Me.GroupBox1.Controls.Add(Me.txtCodigoBarras)
        Me.GroupBox1.Controls.Add(Me.txtDocumento)
        Me.GroupBox1.Controls.Add(Me.lblDocumento)
        Me.GroupBox1.Controls.Add(Me.txtCredor)
        Me.GroupBox1.Controls.Add(Me.lblCredor)
        Me.GroupBox1.Controls.Add(Me.lblDataEmissao)
        Me.GroupBox1.Controls.Add(Me.txtDataEmissao)
        Me.GroupBox1.Controls.Add(Me.lblPlanoContas2)
        Me.GroupBox1.Controls.Add(Me.lblNumeroControle2)
        Me.GroupBox1.Controls.Add(Me.txtPlanoContas1)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador2)
        Me.GroupBox1.Controls.Add(Me.txtPlanoContas2)
        Me.GroupBox1.Controls.Add(Me.txtBanco)
        Me.GroupBox1.Controls.Add(Me.lblBanco)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Controls.Add(Me.lblValor)
        Me.GroupBox1.Controls.Add(Me.lblPlanoContas1)
        Me.GroupBox1.Controls.Add(Me.lblCodigoBarras)
        Me.GroupBox1.Controls.Add(Me.lblDataVcto)
        Me.GroupBox1.Controls.Add(Me.txtHistorico)
        Me.GroupBox1.Controls.Add(Me.lblHistorico)
        Me.GroupBox1.Controls.Add(Me.chkFrete)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'chkInvestimento
        '
        Me.chkInvestimento.Location = New System.Drawing.Point(109, 129)
        Me.chkInvestimento.Name = "chkInvestimento"
        Me.chkInvestimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkInvestimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkInvestimento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkInvestimento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkInvestimento.Properties.Caption = "Investimento"
        Me.chkInvestimento.Size = New System.Drawing.Size(88, 19)
        Me.chkInvestimento.TabIndex = 4
        '
        'txtNumeroControle
        '
        Me.txtNumeroControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroControle.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroControle.Location = New System.Drawing.Point(96, 48)
        Me.txtNumeroControle.Name = "txtNumeroControle"
        Me.txtNumeroControle.Size = New System.Drawing.Size(96, 12)
        Me.txtNumeroControle.TabIndex = 218
        Me.txtNumeroControle.Text = "1234"
        Me.txtNumeroControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataRegistro
        '
        Me.txtDataRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataRegistro.ForeColor = System.Drawing.Color.Navy
        Me.txtDataRegistro.Location = New System.Drawing.Point(96, 24)
        Me.txtDataRegistro.Name = "txtDataRegistro"
        Me.txtDataRegistro.Size = New System.Drawing.Size(80, 12)
        Me.txtDataRegistro.TabIndex = 215
        Me.txtDataRegistro.Text = "10/06/2005"
        Me.txtDataRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataVcto
        '
        Me.txtDataVcto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVcto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDataVcto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVcto.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtDataVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVcto.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVcto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataVcto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataVcto.Location = New System.Drawing.Point(288, 88)
        Me.txtDataVcto.MaxLength = 10
        Me.txtDataVcto.MostrarMensagem = True
        Me.txtDataVcto.Name = "txtDataVcto"
        Me.txtDataVcto.Size = New System.Drawing.Size(96, 20)
        Me.txtDataVcto.TabIndex = 1
        Me.txtDataVcto.Tag = "OBRIGATORIO"
        Me.txtDataVcto.Text = "11/11/2005"
        '
        'lblDataRegistro2
        '
        Me.lblDataRegistro2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataRegistro2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataRegistro2.Location = New System.Drawing.Point(16, 24)
        Me.lblDataRegistro2.Name = "lblDataRegistro2"
        Me.lblDataRegistro2.Size = New System.Drawing.Size(80, 14)
        Me.lblDataRegistro2.TabIndex = 167
        Me.lblDataRegistro2.Text = "Data Registro :"
        Me.lblDataRegistro2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCodigoBarras.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBarras.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBarras.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtCodigoBarras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoBarras.Location = New System.Drawing.Point(16, 168)
        Me.txtCodigoBarras.MaxLength = 50
        Me.txtCodigoBarras.MostrarMensagem = True
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(232, 20)
        Me.txtCodigoBarras.TabIndex = 7
        Me.txtCodigoBarras.Tag = "OBRIGATORIO"
        Me.txtCodigoBarras.Text = "987.654.321./001450-0464"
        '
        'txtDocumento
        '
        Me.txtDocumento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDocumento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDocumento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.ForeColor = System.Drawing.Color.Navy
        Me.txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtDocumento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDocumento.Location = New System.Drawing.Point(288, 168)
        Me.txtDocumento.MaxLength = 50
        Me.txtDocumento.MostrarMensagem = True
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(232, 20)
        Me.txtDocumento.TabIndex = 8
        Me.txtDocumento.Tag = "OBRIGATORIO"
        Me.txtDocumento.Text = "123.455.789/001"
        '
        'lblDocumento
        '
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumento.Location = New System.Drawing.Point(288, 152)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(80, 12)
        Me.lblDocumento.TabIndex = 158
        Me.lblDocumento.Text = "Nº Documento"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCredor
        '
        Me.txtCredor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCredor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCredor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCredor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCredor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredor.ForeColor = System.Drawing.Color.Navy
        Me.txtCredor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtCredor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCredor.Location = New System.Drawing.Point(16, 88)
        Me.txtCredor.MaxLength = 100
        Me.txtCredor.MostrarMensagem = True
        Me.txtCredor.Name = "txtCredor"
        Me.txtCredor.Size = New System.Drawing.Size(232, 20)
        Me.txtCredor.TabIndex = 0
        Me.txtCredor.Tag = "OBRIGATORIO"
        Me.txtCredor.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblCredor
        '
        Me.lblCredor.BackColor = System.Drawing.Color.Transparent
        Me.lblCredor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCredor.Location = New System.Drawing.Point(16, 72)
        Me.lblCredor.Name = "lblCredor"
        Me.lblCredor.Size = New System.Drawing.Size(72, 12)
        Me.lblCredor.TabIndex = 156
        Me.lblCredor.Text = "Credor"
        Me.lblCredor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataEmissao
        '
        Me.lblDataEmissao.BackColor = System.Drawing.Color.Transparent
        Me.lblDataEmissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataEmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataEmissao.Location = New System.Drawing.Point(424, 72)
        Me.lblDataEmissao.Name = "lblDataEmissao"
        Me.lblDataEmissao.Size = New System.Drawing.Size(80, 12)
        Me.lblDataEmissao.TabIndex = 154
        Me.lblDataEmissao.Text = "Data Emissão"
        Me.lblDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataEmissao.Location = New System.Drawing.Point(424, 88)
        Me.txtDataEmissao.MaxLength = 10
        Me.txtDataEmissao.MostrarMensagem = True
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Size = New System.Drawing.Size(96, 20)
        Me.txtDataEmissao.TabIndex = 2
        Me.txtDataEmissao.Tag = "OBRIGATORIO"
        Me.txtDataEmissao.Text = "10/10/2005"
        '
        'lblPlanoContas2
        '
        Me.lblPlanoContas2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas2.Location = New System.Drawing.Point(288, 192)
        Me.lblPlanoContas2.Name = "lblPlanoContas2"
        Me.lblPlanoContas2.Size = New System.Drawing.Size(104, 12)
        Me.lblPlanoContas2.TabIndex = 140
        Me.lblPlanoContas2.Text = "Plano de Contas 2"
        Me.lblPlanoContas2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumeroControle2
        '
        Me.lblNumeroControle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroControle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumeroControle2.Location = New System.Drawing.Point(16, 48)
        Me.lblNumeroControle2.Name = "lblNumeroControle2"
        Me.lblNumeroControle2.Size = New System.Drawing.Size(104, 12)
        Me.lblNumeroControle2.TabIndex = 95
        Me.lblNumeroControle2.Text = "Nº Controle :"
        Me.lblNumeroControle2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas1
        '
        Me.txtPlanoContas1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPlanoContas1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtPlanoContas1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtPlanoContas1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPlanoContas1.Location = New System.Drawing.Point(16, 208)
        Me.txtPlanoContas1.MaxLength = 100
        Me.txtPlanoContas1.MostrarMensagem = True
        Me.txtPlanoContas1.Name = "txtPlanoContas1"
        Me.txtPlanoContas1.ReadOnly = True
        Me.txtPlanoContas1.Size = New System.Drawing.Size(232, 20)
        Me.txtPlanoContas1.TabIndex = 9
        Me.txtPlanoContas1.Tag = "OBRIGATORIO"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(384, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(288, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 14)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização :"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(352, 48)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(160, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CARLOS PEREIRA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador2
        '
        Me.lblOperador2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador2.Location = New System.Drawing.Point(288, 48)
        Me.lblOperador2.Name = "lblOperador2"
        Me.lblOperador2.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador2.TabIndex = 213
        Me.lblOperador2.Text = "Operador :"
        Me.lblOperador2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas2
        '
        Me.txtPlanoContas2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPlanoContas2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtPlanoContas2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtPlanoContas2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPlanoContas2.Location = New System.Drawing.Point(288, 208)
        Me.txtPlanoContas2.MaxLength = 100
        Me.txtPlanoContas2.MostrarMensagem = True
        Me.txtPlanoContas2.Name = "txtPlanoContas2"
        Me.txtPlanoContas2.ReadOnly = True
        Me.txtPlanoContas2.Size = New System.Drawing.Size(232, 20)
        Me.txtPlanoContas2.TabIndex = 10
        Me.txtPlanoContas2.Tag = "OBRIGATORIO"
        '
        'txtBanco
        '
        Me.txtBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBanco.Location = New System.Drawing.Point(288, 128)
        Me.txtBanco.MaxLength = 50
        Me.txtBanco.MostrarMensagem = True
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.Size = New System.Drawing.Size(232, 20)
        Me.txtBanco.TabIndex = 6
        Me.txtBanco.Text = "BANCO BRASIL"
        '
        'lblBanco
        '
        Me.lblBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBanco.Location = New System.Drawing.Point(288, 112)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(112, 14)
        Me.lblBanco.TabIndex = 181
        Me.lblBanco.Text = "Banco p/ Pagto"
        Me.lblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValor
        '
        Me.txtValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.ForeColor = System.Drawing.Color.Navy
        Me.txtValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValor.Location = New System.Drawing.Point(16, 128)
        Me.txtValor.MaxLength = 10
        Me.txtValor.MostrarMensagem = True
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(80, 20)
        Me.txtValor.TabIndex = 3
        Me.txtValor.Tag = "OBRIGATORIO"
        Me.txtValor.Text = "22.000,00"
        '
        'lblValor
        '
        Me.lblValor.BackColor = System.Drawing.Color.Transparent
        Me.lblValor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValor.Location = New System.Drawing.Point(16, 112)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 12)
        Me.lblValor.TabIndex = 179
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlanoContas1
        '
        Me.lblPlanoContas1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas1.Location = New System.Drawing.Point(16, 192)
        Me.lblPlanoContas1.Name = "lblPlanoContas1"
        Me.lblPlanoContas1.Size = New System.Drawing.Size(104, 12)
        Me.lblPlanoContas1.TabIndex = 176
        Me.lblPlanoContas1.Text = "Plano de Contas 1"
        Me.lblPlanoContas1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBarras.Location = New System.Drawing.Point(16, 152)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(104, 14)
        Me.lblCodigoBarras.TabIndex = 174
        Me.lblCodigoBarras.Text = "Código de Barras"
        Me.lblCodigoBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataVcto
        '
        Me.lblDataVcto.BackColor = System.Drawing.Color.Transparent
        Me.lblDataVcto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataVcto.Location = New System.Drawing.Point(288, 72)
        Me.lblDataVcto.Name = "lblDataVcto"
        Me.lblDataVcto.Size = New System.Drawing.Size(96, 12)
        Me.lblDataVcto.TabIndex = 171
        Me.lblDataVcto.Text = "Data Vencimento"
        Me.lblDataVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico
        '
        Me.txtHistorico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtHistorico.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtHistorico.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtHistorico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtHistorico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtHistorico.Location = New System.Drawing.Point(16, 248)
        Me.txtHistorico.MaxLength = 100
        Me.txtHistorico.MostrarMensagem = True
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.Size = New System.Drawing.Size(504, 20)
        Me.txtHistorico.TabIndex = 11
        '
        'lblHistorico
        '
        Me.lblHistorico.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico.Location = New System.Drawing.Point(16, 232)
        Me.lblHistorico.Name = "lblHistorico"
        Me.lblHistorico.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico.TabIndex = 151
        Me.lblHistorico.Text = "Histórico 1"
        Me.lblHistorico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFrete
        '
        Me.chkFrete.Location = New System.Drawing.Point(202, 129)
        Me.chkFrete.Name = "chkFrete"
        Me.chkFrete.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFrete.Properties.Appearance.Options.UseForeColor = True
        Me.chkFrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkFrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFrete.Properties.Caption = "Frete"
        Me.chkFrete.Size = New System.Drawing.Size(61, 19)
        Me.chkFrete.TabIndex = 5
        Me.chkFrete.ToolTip = "Conhecimento de Frete."
        '
        'txtCodigoContaPagamento
        '
        Me.txtCodigoContaPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoContaPagamento.BackColor = System.Drawing.Color.White
        Me.txtCodigoContaPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCodigoContaPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoContaPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCodigoContaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoContaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoContaPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroSimples
        Me.txtCodigoContaPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoContaPagamento.Location = New System.Drawing.Point(8, 227)
        Me.txtCodigoContaPagamento.MaxLength = 4
        Me.txtCodigoContaPagamento.MostrarMensagem = True
        Me.txtCodigoContaPagamento.Name = "txtCodigoContaPagamento"
        Me.txtCodigoContaPagamento.ReadOnly = True
        Me.txtCodigoContaPagamento.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoContaPagamento.TabIndex = 5
        Me.txtCodigoContaPagamento.TabStop = False
        Me.txtCodigoContaPagamento.Text = "1"
        '
        'txtContaPagamento
        '
        Me.txtContaPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaPagamento.BackColor = System.Drawing.Color.White
        Me.txtContaPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtContaPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtContaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtContaPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtContaPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContaPagamento.Location = New System.Drawing.Point(56, 227)
        Me.txtContaPagamento.MaxLength = 100
        Me.txtContaPagamento.MostrarMensagem = True
        Me.txtContaPagamento.Name = "txtContaPagamento"
        Me.txtContaPagamento.ReadOnly = True
        Me.txtContaPagamento.Size = New System.Drawing.Size(128, 20)
        Me.txtContaPagamento.TabIndex = 6
        Me.txtContaPagamento.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 12)
        Me.Label1.TabIndex = 209
        Me.Label1.Text = "Conta Usada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmissaoPagamento
        '
        Me.txtEmissaoPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmissaoPagamento.BackColor = System.Drawing.Color.White
        Me.txtEmissaoPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtEmissaoPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmissaoPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtEmissaoPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmissaoPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtEmissaoPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtEmissaoPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEmissaoPagamento.Location = New System.Drawing.Point(8, 107)
        Me.txtEmissaoPagamento.MaxLength = 10
        Me.txtEmissaoPagamento.MostrarMensagem = True
        Me.txtEmissaoPagamento.Name = "txtEmissaoPagamento"
        Me.txtEmissaoPagamento.ReadOnly = True
        Me.txtEmissaoPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtEmissaoPagamento.TabIndex = 2
        Me.txtEmissaoPagamento.TabStop = False
        Me.txtEmissaoPagamento.Tag = "OBRIGATORIO"
        '
        'txtDataPagamento
        '
        Me.txtDataPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataPagamento.BackColor = System.Drawing.Color.White
        Me.txtDataPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDataPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtDataPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtDataPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDataPagamento.Location = New System.Drawing.Point(8, 67)
        Me.txtDataPagamento.MaxLength = 10
        Me.txtDataPagamento.MostrarMensagem = True
        Me.txtDataPagamento.Name = "txtDataPagamento"
        Me.txtDataPagamento.ReadOnly = True
        Me.txtDataPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtDataPagamento.TabIndex = 1
        Me.txtDataPagamento.TabStop = False
        Me.txtDataPagamento.Tag = "OBRIGATORIO"
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.BackColor = System.Drawing.Color.White
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCheque.Location = New System.Drawing.Point(8, 147)
        Me.txtCheque.MaxLength = 50
        Me.txtCheque.MostrarMensagem = True
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.ReadOnly = True
        Me.txtCheque.Size = New System.Drawing.Size(104, 20)
        Me.txtCheque.TabIndex = 3
        Me.txtCheque.TabStop = False
        '
        'txtValorPagamento
        '
        Me.txtValorPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.BackColor = System.Drawing.Color.White
        Me.txtValorPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtValorPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtValorPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtValorPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValorPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValorPagamento.Location = New System.Drawing.Point(8, 187)
        Me.txtValorPagamento.MaxLength = 8
        Me.txtValorPagamento.MostrarMensagem = True
        Me.txtValorPagamento.Name = "txtValorPagamento"
        Me.txtValorPagamento.ReadOnly = True
        Me.txtValorPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtValorPagamento.TabIndex = 4
        Me.txtValorPagamento.TabStop = False
        Me.txtValorPagamento.Tag = "OBRIGATORIO"
        '
        'lblEmissaoPgto2
        '
        Me.lblEmissaoPgto2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmissaoPgto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmissaoPgto2.Location = New System.Drawing.Point(8, 91)
        Me.lblEmissaoPgto2.Name = "lblEmissaoPgto2"
        Me.lblEmissaoPgto2.Size = New System.Drawing.Size(112, 14)
        Me.lblEmissaoPgto2.TabIndex = 192
        Me.lblEmissaoPgto2.Text = "Emissão Pagamento"
        Me.lblEmissaoPgto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCheque2
        '
        Me.lblCheque2.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheque2.Location = New System.Drawing.Point(8, 131)
        Me.lblCheque2.Name = "lblCheque2"
        Me.lblCheque2.Size = New System.Drawing.Size(80, 14)
        Me.lblCheque2.TabIndex = 189
        Me.lblCheque2.Text = "Nº Cheque"
        Me.lblCheque2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorPagamento2
        '
        Me.lblValorPagamento2.BackColor = System.Drawing.Color.Transparent
        Me.lblValorPagamento2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPagamento2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorPagamento2.Location = New System.Drawing.Point(8, 171)
        Me.lblValorPagamento2.Name = "lblValorPagamento2"
        Me.lblValorPagamento2.Size = New System.Drawing.Size(112, 14)
        Me.lblValorPagamento2.TabIndex = 187
        Me.lblValorPagamento2.Text = "Valor Pagamento"
        Me.lblValorPagamento2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataPgto2
        '
        Me.lblDataPgto2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPgto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataPgto2.Location = New System.Drawing.Point(8, 51)
        Me.lblDataPgto2.Name = "lblDataPgto2"
        Me.lblDataPgto2.Size = New System.Drawing.Size(104, 14)
        Me.lblDataPgto2.TabIndex = 184
        Me.lblDataPgto2.Text = "Data Pagamento"
        Me.lblDataPgto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookBar1
        '
        Me.OutlookBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutlookBar1.AutoScroll = True
        Me.OutlookBar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutlookBar1.Controls.Add(Me.OutlookPanelSintegra)
        Me.OutlookBar1.Controls.Add(Me.OutlookPanelPagamento)
        Me.OutlookBar1.Location = New System.Drawing.Point(578, 40)
        Me.OutlookBar1.Name = "OutlookBar1"
        Me.OutlookBar1.Size = New System.Drawing.Size(208, 573)
        Me.OutlookBar1.TabIndex = 1
        '
        'OutlookPanelSintegra
        '
        Me.OutlookPanelSintegra.Collapsed = True
        Me.OutlookPanelSintegra.Controls.Add(Me.Label13)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtOutras)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label11)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIsenta)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label12)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label10)
        Me.OutlookPanelSintegra.Controls.Add(Me.cbModalidade)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtBaseCalculo)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label9)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCFOP)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label8)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtSubserieNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label7)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtSerieNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label6)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtModeloNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label5)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtUF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label4)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIE)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label3)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label2)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtValorICMS)
        Me.OutlookPanelSintegra.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSintegra.Location = New System.Drawing.Point(0, 257)
        Me.OutlookPanelSintegra.Name = "OutlookPanelSintegra"
        Me.OutlookPanelSintegra.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelSintegra.Size = New System.Drawing.Size(206, 314)
        Me.OutlookPanelSintegra.TabIndex = 1
        Me.OutlookPanelSintegra.Text = "Sintegra"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(128, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 12)
        Me.Label13.TabIndex = 236
        Me.Label13.Text = "Valor ICMS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutras
        '
        Me.txtOutras.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOutras.BackColor = System.Drawing.Color.White
        Me.txtOutras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtOutras.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOutras.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtOutras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutras.ForeColor = System.Drawing.Color.Navy
        Me.txtOutras.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtOutras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtOutras.Location = New System.Drawing.Point(127, 244)
        Me.txtOutras.MaxLength = 10
        Me.txtOutras.MostrarMensagem = True
        Me.txtOutras.Name = "txtOutras"
        Me.txtOutras.Size = New System.Drawing.Size(56, 20)
        Me.txtOutras.TabIndex = 10
        Me.txtOutras.Tag = "OBRIGATORIO"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(127, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 12)
        Me.Label11.TabIndex = 234
        Me.Label11.Text = "Outras"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIsenta
        '
        Me.txtIsenta.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIsenta.BackColor = System.Drawing.Color.White
        Me.txtIsenta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtIsenta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIsenta.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtIsenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsenta.ForeColor = System.Drawing.Color.Navy
        Me.txtIsenta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtIsenta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIsenta.Location = New System.Drawing.Point(7, 244)
        Me.txtIsenta.MaxLength = 10
        Me.txtIsenta.MostrarMensagem = True
        Me.txtIsenta.Name = "txtIsenta"
        Me.txtIsenta.Size = New System.Drawing.Size(104, 20)
        Me.txtIsenta.TabIndex = 9
        Me.txtIsenta.Tag = "OBRIGATORIO"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(7, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 12)
        Me.Label12.TabIndex = 233
        Me.Label12.Text = "Isenta ou não-Trib."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 268)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 12)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "Modalidade"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModalidade
        '
        Me.cbModalidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModalidade.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me.cbModalidade.ForeColor = System.Drawing.Color.Navy
        Me.cbModalidade.Items.AddRange(New Object() {"", "0 - OUTROS", "1 - CIF", "2 - FOB"})
        Me.cbModalidade.Location = New System.Drawing.Point(8, 284)
        Me.cbModalidade.Name = "cbModalidade"
        Me.cbModalidade.Size = New System.Drawing.Size(104, 20)
        Me.cbModalidade.TabIndex = 11
        '
        'txtBaseCalculo
        '
        Me.txtBaseCalculo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBaseCalculo.BackColor = System.Drawing.Color.White
        Me.txtBaseCalculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBaseCalculo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalculo.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtBaseCalculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseCalculo.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseCalculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtBaseCalculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBaseCalculo.Location = New System.Drawing.Point(8, 204)
        Me.txtBaseCalculo.MaxLength = 10
        Me.txtBaseCalculo.MostrarMensagem = True
        Me.txtBaseCalculo.Name = "txtBaseCalculo"
        Me.txtBaseCalculo.Size = New System.Drawing.Size(104, 20)
        Me.txtBaseCalculo.TabIndex = 7
        Me.txtBaseCalculo.Tag = "OBRIGATORIO"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 228
        Me.Label9.Text = "Base Calculo ICMS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCFOP
        '
        Me.txtCFOP.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCFOP.BackColor = System.Drawing.Color.White
        Me.txtCFOP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCFOP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCFOP.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCFOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFOP.ForeColor = System.Drawing.Color.Navy
        Me.txtCFOP.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroSimples
        Me.txtCFOP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCFOP.Location = New System.Drawing.Point(128, 164)
        Me.txtCFOP.MaxLength = 4
        Me.txtCFOP.MostrarMensagem = True
        Me.txtCFOP.Name = "txtCFOP"
        Me.txtCFOP.ReadOnly = True
        Me.txtCFOP.Size = New System.Drawing.Size(56, 20)
        Me.txtCFOP.TabIndex = 6
        Me.txtCFOP.Tag = "OBRIGATORIO"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(128, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 12)
        Me.Label8.TabIndex = 226
        Me.Label8.Text = "CFOP"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubserieNF
        '
        Me.txtSubserieNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSubserieNF.BackColor = System.Drawing.Color.White
        Me.txtSubserieNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSubserieNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubserieNF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtSubserieNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubserieNF.ForeColor = System.Drawing.Color.Navy
        Me.txtSubserieNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtSubserieNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSubserieNF.Location = New System.Drawing.Point(8, 164)
        Me.txtSubserieNF.MaxLength = 2
        Me.txtSubserieNF.MostrarMensagem = True
        Me.txtSubserieNF.Name = "txtSubserieNF"
        Me.txtSubserieNF.Size = New System.Drawing.Size(104, 20)
        Me.txtSubserieNF.TabIndex = 5
        Me.txtSubserieNF.Tag = "OBRIGATORIO"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 224
        Me.Label7.Text = "Subsérie"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSerieNF
        '
        Me.txtSerieNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSerieNF.BackColor = System.Drawing.Color.White
        Me.txtSerieNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSerieNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtSerieNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieNF.ForeColor = System.Drawing.Color.Navy
        Me.txtSerieNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtSerieNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSerieNF.Location = New System.Drawing.Point(128, 124)
        Me.txtSerieNF.MaxLength = 1
        Me.txtSerieNF.MostrarMensagem = True
        Me.txtSerieNF.Name = "txtSerieNF"
        Me.txtSerieNF.Size = New System.Drawing.Size(56, 20)
        Me.txtSerieNF.TabIndex = 4
        Me.txtSerieNF.Tag = "OBRIGATORIO"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(128, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 222
        Me.Label6.Text = "Série"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModeloNF
        '
        Me.txtModeloNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtModeloNF.BackColor = System.Drawing.Color.White
        Me.txtModeloNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtModeloNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtModeloNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloNF.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroSimples
        Me.txtModeloNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtModeloNF.Location = New System.Drawing.Point(8, 124)
        Me.txtModeloNF.MaxLength = 2
        Me.txtModeloNF.MostrarMensagem = True
        Me.txtModeloNF.Name = "txtModeloNF"
        Me.txtModeloNF.Size = New System.Drawing.Size(104, 20)
        Me.txtModeloNF.TabIndex = 3
        Me.txtModeloNF.Tag = "OBRIGATORIO"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 12)
        Me.Label5.TabIndex = 220
        Me.Label5.Text = "Modelo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUF
        '
        Me.txtUF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUF.BackColor = System.Drawing.Color.White
        Me.txtUF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtUF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtUF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUF.ForeColor = System.Drawing.Color.Navy
        Me.txtUF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtUF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtUF.Location = New System.Drawing.Point(128, 84)
        Me.txtUF.MaxLength = 2
        Me.txtUF.MostrarMensagem = True
        Me.txtUF.Name = "txtUF"
        Me.txtUF.ReadOnly = True
        Me.txtUF.Size = New System.Drawing.Size(56, 20)
        Me.txtUF.TabIndex = 2
        Me.txtUF.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(128, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 12)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "UF"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIE.BackColor = System.Drawing.Color.White
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.SoNumero
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIE.Location = New System.Drawing.Point(8, 84)
        Me.txtIE.MaxLength = 15
        Me.txtIE.MostrarMensagem = True
        Me.txtIE.Name = "txtIE"
        Me.txtIE.ReadOnly = True
        Me.txtIE.Size = New System.Drawing.Size(104, 20)
        Me.txtIE.TabIndex = 1
        Me.txtIE.Tag = "OBRIGATORIO"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = "IE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCNPJ.Location = New System.Drawing.Point(8, 44)
        Me.txtCNPJ.MaxLength = 18
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.ReadOnly = True
        Me.txtCNPJ.Size = New System.Drawing.Size(104, 20)
        Me.txtCNPJ.TabIndex = 0
        Me.txtCNPJ.Tag = "OBRIGATORIO"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 12)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "CNPJ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMS
        '
        Me.txtValorICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtValorICMS.BackColor = System.Drawing.Color.White
        Me.txtValorICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtValorICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrao
        Me.txtValorICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValorICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValorICMS.Location = New System.Drawing.Point(128, 204)
        Me.txtValorICMS.MaxLength = 10
        Me.txtValorICMS.MostrarMensagem = True
        Me.txtValorICMS.Name = "txtValorICMS"
        Me.txtValorICMS.Size = New System.Drawing.Size(56, 20)
        Me.txtValorICMS.TabIndex = 8
        Me.txtValorICMS.Tag = "OBRIGATORIO"
        '
        'OutlookPanelPagamento
        '
        Me.OutlookPanelPagamento.Collapsed = True
        Me.OutlookPanelPagamento.Controls.Add(Me.txtDataPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtCheque)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblCheque2)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblValorPagamento2)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtEmissaoPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblEmissaoPgto2)
        Me.OutlookPanelPagamento.Controls.Add(Me.Label1)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtCodigoContaPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.chkPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblDataPgto2)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtValorPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtContaPagamento)
        Me.OutlookPanelPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPagamento.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPagamento.Name = "OutlookPanelPagamento"
        Me.OutlookPanelPagamento.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelPagamento.Size = New System.Drawing.Size(206, 257)
        Me.OutlookPanelPagamento.TabIndex = 0
        Me.OutlookPanelPagamento.Text = "Pagamento"
        '
        'chkPagamento
        '
        Me.chkPagamento.Location = New System.Drawing.Point(8, 28)
        Me.chkPagamento.Name = "chkPagamento"
        Me.chkPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkPagamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPagamento.Properties.Appearance.Options.UseFont = True
        Me.chkPagamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkPagamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkPagamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPagamento.Properties.Caption = "Pago"
        Me.chkPagamento.Properties.ReadOnly = True
        Me.chkPagamento.Size = New System.Drawing.Size(58, 19)
        Me.chkPagamento.TabIndex = 0
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.cboPagamento, Me.btnMenuEfetuaPgto, Me.btnMenuCancelaPgto, Me.btnMenuCriaOutraIgual})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 35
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.cboPagamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCriaOutraIgual)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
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
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnMenuCriaOutraIgual
        '
        Me.btnMenuCriaOutraIgual.Caption = "Lançar Contas Iguais"
        Me.btnMenuCriaOutraIgual.Id = 34
        Me.btnMenuCriaOutraIgual.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuCriaOutraIgual.Name = "btnMenuCriaOutraIgual"
        '
        'cboPagamento
        '
        Me.cboPagamento.Caption = "Pagamen&to"
        Me.cboPagamento.Id = 31
        Me.cboPagamento.ImageIndex = 4
        Me.cboPagamento.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEfetuaPgto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaPgto)})
        Me.cboPagamento.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboPagamento.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboPagamento.Name = "cboPagamento"
        Me.cboPagamento.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEfetuaPgto
        '
        Me.btnMenuEfetuaPgto.Caption = "Efetua Pagamento"
        Me.btnMenuEfetuaPgto.Id = 32
        Me.btnMenuEfetuaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuEfetuaPgto.Name = "btnMenuEfetuaPgto"
        '
        'btnMenuCancelaPgto
        '
        Me.btnMenuCancelaPgto.Caption = "Cancela Pagamento"
        Me.btnMenuCancelaPgto.Id = 33
        Me.btnMenuCancelaPgto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuCancelaPgto.Name = "btnMenuCancelaPgto"
        '
        'btnAnterior
        '
        Me.btnAnterior.Caption = "Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 3
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnProximo
        '
        Me.btnProximo.Caption = "Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 1
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.barDockControlTop.Size = New System.Drawing.Size(794, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 639)
        Me.barDockControlBottom.Size = New System.Drawing.Size(794, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 602)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(794, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 602)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(4, "PowerButtonPagamento.Image.gif")
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodaPe.Location = New System.Drawing.Point(-1, 620)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(796, 22)
        Me.lblRodaPe.TabIndex = 487
        Me.lblRodaPe.Text = " F2 - Pesquisa (Credor, Plano de Contas 1 e 2)   |   F3 - Inserir   |   F4 - Canc" & _
            "elar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca "
        '
        'FRM_Cadastro_Contas_Pagar
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 639)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.OutlookBar1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Contas_Pagar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Contas a Pagar"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookBar1.ResumeLayout(False)
        Me.OutlookPanelSintegra.ResumeLayout(False)
        Me.OutlookPanelSintegra.PerformLayout()
        Me.OutlookPanelPagamento.ResumeLayout(False)
        Me.OutlookPanelPagamento.PerformLayout()
        CType(Me.chkPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
