Partial Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Fornecedor))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoCodigoFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeFornecedor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtComplemento = New Controles.TextoNumerico
        Me.lblComplemento = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.lblNumero = New System.Windows.Forms.Label
        Me.txtContato = New Controles.TextoNumerico
        Me.lblContato = New System.Windows.Forms.Label
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblDDD = New System.Windows.Forms.Label
        Me.txtFax = New Controles.TextoNumerico
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtCEP = New Controles.TextoNumerico
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.lblCEP = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.txtCidade = New Controles.TextoNumerico
        Me.lblCidadeAntiga = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.txtNomeFornecedor = New Controles.TextoNumerico
        Me.lblNomeFornecedor = New System.Windows.Forms.Label
        Me.txtCodigoFornecedor = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.lblCodigoFornecedor = New System.Windows.Forms.Label
        Me.txtObservacao = New Controles.TextoNumerico
        Me.lblObservacao = New System.Windows.Forms.Label
        Me.txtDDI = New Controles.TextoNumerico
        Me.lblDDI = New System.Windows.Forms.Label
        Me.txtPais = New Controles.TextoNumerico
        Me.lblPais = New System.Windows.Forms.Label
        Me.chkMalaDireta = New Stimulsoft.Controls.StiCheckBox
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtIE = New Controles.TextoNumerico
        Me.lblIE = New System.Windows.Forms.Label
        Me.lblWWW = New System.Windows.Forms.Label
        Me.txtEmail = New Controles.TextoNumerico
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtWWW = New Controles.TextoNumerico
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtPlano1 = New Controles.TextoNumerico
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPlano2 = New Controles.TextoNumerico
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkPR = New Stimulsoft.Controls.StiCheckBox
        Me.txtNomeOriginal = New System.Windows.Forms.Label
        Me.TTFornecedor = New System.Windows.Forms.ToolTip(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelAdicionais.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 302)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(538, 200)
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
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoCodigoFornecedor, Me.ColunaNomeFornecedor, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaEstado, Me.ColunaCidade})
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoCodigoFornecedor, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoCodigoFornecedor
        '
        Me.ColunaCodigoCodigoFornecedor.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoCodigoFornecedor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoCodigoFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoCodigoFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoCodigoFornecedor.Caption = "Código"
        Me.ColunaCodigoCodigoFornecedor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoCodigoFornecedor.FieldName = "Código Fornecedor"
        Me.ColunaCodigoCodigoFornecedor.Name = "ColunaCodigoCodigoFornecedor"
        Me.ColunaCodigoCodigoFornecedor.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoCodigoFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCodigoFornecedor.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoCodigoFornecedor.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoCodigoFornecedor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCodigoCodigoFornecedor.Width = 24
        '
        'ColunaNomeFornecedor
        '
        Me.ColunaNomeFornecedor.Caption = "Nome"
        Me.ColunaNomeFornecedor.FieldName = "Nome Fornecedor"
        Me.ColunaNomeFornecedor.Name = "ColunaNomeFornecedor"
        Me.ColunaNomeFornecedor.OptionsColumn.AllowEdit = False
        Me.ColunaNomeFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeFornecedor.OptionsColumn.ReadOnly = True
        Me.ColunaNomeFornecedor.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeFornecedor.OptionsFilter.AllowFilter = False
        Me.ColunaNomeFornecedor.Visible = True
        Me.ColunaNomeFornecedor.VisibleIndex = 0
        Me.ColunaNomeFornecedor.Width = 203
        '
        'ColunaDDD
        '
        Me.ColunaDDD.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.Caption = "DDD"
        Me.ColunaDDD.FieldName = "DDD"
        Me.ColunaDDD.Name = "ColunaDDD"
        Me.ColunaDDD.OptionsColumn.AllowEdit = False
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 2
        Me.ColunaDDD.Width = 61
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 3
        Me.ColunaTelefone.Width = 103
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaEstado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.OptionsColumn.AllowEdit = False
        Me.ColunaEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEstado.OptionsColumn.ReadOnly = True
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 1
        Me.ColunaEstado.Width = 61
        '
        'ColunaCidade
        '
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.DisplayFormat.FormatString = "d"
        Me.ColunaCidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.OptionsColumn.AllowEdit = False
        Me.ColunaCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCidade.OptionsColumn.ReadOnly = True
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 4
        Me.ColunaCidade.Width = 141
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
        Me.btRestaurar.Location = New System.Drawing.Point(472, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código Fornecedor", "Nome Fornecedor", "UF", "DDD", "Telefone", "Cidade"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(224, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Nao
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(408, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 36)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(558, 510)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(538, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtContato)
        Me.GroupBox1.Controls.Add(Me.lblContato)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.lblFax)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidadeAntiga)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeFornecedor)
        Me.GroupBox1.Controls.Add(Me.lblNomeFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtCodigoFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.lblCodigoFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(538, 240)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(304, 128)
        Me.cbCidade.MaxLength = 20
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(216, 20)
        Me.cbCidade.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(304, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 264
        Me.Label1.Text = "Cidade"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtComplemento.Location = New System.Drawing.Point(368, 88)
        Me.txtComplemento.MaxLength = 100
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(152, 20)
        Me.txtComplemento.TabIndex = 6
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = "CASA DE FUNDO"
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(368, 72)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(80, 14)
        Me.lblComplemento.TabIndex = 263
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtNumero.Location = New System.Drawing.Point(304, 88)
        Me.txtNumero.MaxLength = 9
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 5
        Me.txtNumero.Tag = "OBRIGATORIO"
        Me.txtNumero.Text = "222"
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(304, 72)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(48, 12)
        Me.lblNumero.TabIndex = 261
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContato
        '
        Me.txtContato.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtContato.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContato.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.ForeColor = System.Drawing.Color.Navy
        Me.txtContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtContato.Location = New System.Drawing.Point(16, 168)
        Me.txtContato.MaxLength = 50
        Me.txtContato.MostrarMensagem = True
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(264, 20)
        Me.txtContato.TabIndex = 10
        Me.txtContato.Text = "JOSÉ DA SILVA"
        '
        'lblContato
        '
        Me.lblContato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContato.Location = New System.Drawing.Point(16, 152)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.Size = New System.Drawing.Size(128, 12)
        Me.lblContato.TabIndex = 247
        Me.lblContato.Text = "Contato"
        Me.lblContato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtDDD.Location = New System.Drawing.Point(304, 48)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(32, 20)
        Me.txtDDD.TabIndex = 1
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(304, 32)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtFax.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtFax.Location = New System.Drawing.Point(448, 48)
        Me.txtFax.MaxLength = 50
        Me.txtFax.MostrarMensagem = True
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(72, 20)
        Me.txtFax.TabIndex = 3
        Me.txtFax.Text = "3000-0002"
        '
        'lblFax
        '
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(448, 32)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.Size = New System.Drawing.Size(32, 12)
        Me.lblFax.TabIndex = 238
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtTelefone.Location = New System.Drawing.Point(360, 48)
        Me.txtTelefone.MaxLength = 10
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefone.TabIndex = 2
        Me.txtTelefone.Text = "3000-0001"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(360, 32)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cep
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtCEP.Location = New System.Drawing.Point(304, 168)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(56, 20)
        Me.txtCEP.TabIndex = 11
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "00000-000"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(232, 128)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 8
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(304, 152)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(40, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(232, 112)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtCidade.Location = New System.Drawing.Point(368, 168)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(152, 20)
        Me.txtCidade.TabIndex = 12
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "RIBEIRÃO PRETO"
        '
        'lblCidadeAntiga
        '
        Me.lblCidadeAntiga.BackColor = System.Drawing.Color.Transparent
        Me.lblCidadeAntiga.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidadeAntiga.ForeColor = System.Drawing.Color.Red
        Me.lblCidadeAntiga.Location = New System.Drawing.Point(368, 152)
        Me.lblCidadeAntiga.Name = "lblCidadeAntiga"
        Me.lblCidadeAntiga.Size = New System.Drawing.Size(96, 13)
        Me.lblCidadeAntiga.TabIndex = 226
        Me.lblCidadeAntiga.Text = "Cidade a Corrigir"
        Me.lblCidadeAntiga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtBairro.Location = New System.Drawing.Point(16, 128)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(200, 20)
        Me.txtBairro.TabIndex = 7
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "CENTRO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(16, 112)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(16, 72)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 14)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtEndereco.Location = New System.Drawing.Point(16, 88)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(264, 20)
        Me.txtEndereco.TabIndex = 4
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'txtNomeFornecedor
        '
        Me.txtNomeFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNomeFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtNomeFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtNomeFornecedor.Location = New System.Drawing.Point(16, 48)
        Me.txtNomeFornecedor.MaxLength = 100
        Me.txtNomeFornecedor.MostrarMensagem = True
        Me.txtNomeFornecedor.Name = "txtNomeFornecedor"
        Me.txtNomeFornecedor.Size = New System.Drawing.Size(264, 20)
        Me.txtNomeFornecedor.TabIndex = 0
        Me.txtNomeFornecedor.Text = "FORNECEDOR EXEMPLO LTDA"
        '
        'lblNomeFornecedor
        '
        Me.lblNomeFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeFornecedor.Location = New System.Drawing.Point(16, 32)
        Me.lblNomeFornecedor.Name = "lblNomeFornecedor"
        Me.lblNomeFornecedor.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeFornecedor.TabIndex = 220
        Me.lblNomeFornecedor.Text = "Nome"
        Me.lblNomeFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoFornecedor
        '
        Me.txtCodigoFornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFornecedor.Location = New System.Drawing.Point(112, 12)
        Me.txtCodigoFornecedor.Name = "txtCodigoFornecedor"
        Me.txtCodigoFornecedor.Size = New System.Drawing.Size(48, 12)
        Me.txtCodigoFornecedor.TabIndex = 218
        Me.txtCodigoFornecedor.Text = "123"
        Me.txtCodigoFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(451, 12)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(85, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(360, 12)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 14)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(216, 12)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(138, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "MARIA SOUZA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(160, 12)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoFornecedor
        '
        Me.lblCodigoFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoFornecedor.Location = New System.Drawing.Point(72, 12)
        Me.lblCodigoFornecedor.Name = "lblCodigoFornecedor"
        Me.lblCodigoFornecedor.Size = New System.Drawing.Size(48, 14)
        Me.lblCodigoFornecedor.TabIndex = 95
        Me.lblCodigoFornecedor.Text = "Código"
        Me.lblCodigoFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtObservacao.Location = New System.Drawing.Point(16, 208)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(504, 20)
        Me.txtObservacao.TabIndex = 13
        Me.txtObservacao.Text = "OSANCKJSDHJSDHF"
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(16, 192)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 14)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDI
        '
        Me.txtDDI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtDDI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDI.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtDDI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDI.ForeColor = System.Drawing.Color.Navy
        Me.txtDDI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtDDI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtDDI.Location = New System.Drawing.Point(8, 204)
        Me.txtDDI.MaxLength = 2
        Me.txtDDI.MostrarMensagem = True
        Me.txtDDI.Name = "txtDDI"
        Me.txtDDI.Size = New System.Drawing.Size(32, 20)
        Me.txtDDI.TabIndex = 5
        Me.txtDDI.Tag = "OBRIGATORIO"
        Me.txtDDI.Text = "55"
        Me.txtDDI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDDI
        '
        Me.lblDDI.BackColor = System.Drawing.Color.Transparent
        Me.lblDDI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDI.Location = New System.Drawing.Point(8, 188)
        Me.lblDDI.Name = "lblDDI"
        Me.lblDDI.Size = New System.Drawing.Size(24, 12)
        Me.lblDDI.TabIndex = 239
        Me.lblDDI.Text = "DDI"
        Me.lblDDI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPais
        '
        Me.txtPais.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPais.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPais.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.ForeColor = System.Drawing.Color.Navy
        Me.txtPais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtPais.Location = New System.Drawing.Point(48, 204)
        Me.txtPais.MaxLength = 100
        Me.txtPais.MostrarMensagem = True
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(128, 20)
        Me.txtPais.TabIndex = 6
        Me.txtPais.Tag = "OBRIGATORIO"
        Me.txtPais.Text = "BRASIL"
        '
        'lblPais
        '
        Me.lblPais.BackColor = System.Drawing.Color.Transparent
        Me.lblPais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPais.Location = New System.Drawing.Point(48, 188)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(72, 12)
        Me.lblPais.TabIndex = 233
        Me.lblPais.Text = "País"
        Me.lblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMalaDireta
        '
        Me.chkMalaDireta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMalaDireta.ForeColor = System.Drawing.Color.Navy
        Me.chkMalaDireta.Image = Nothing
        Me.chkMalaDireta.Location = New System.Drawing.Point(8, 315)
        Me.chkMalaDireta.Name = "chkMalaDireta"
        Me.chkMalaDireta.Size = New System.Drawing.Size(104, 19)
        Me.chkMalaDireta.TabIndex = 9
        Me.chkMalaDireta.Text = "Mala Direta"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cnpj
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtCNPJ.Location = New System.Drawing.Point(56, 84)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(120, 20)
        Me.txtCNPJ.TabIndex = 2
        Me.txtCNPJ.Tag = ""
        Me.txtCNPJ.Text = "00.000.000/0001-00"
        Me.TTFornecedor.SetToolTip(Me.txtCNPJ, "Para informar o CPF, é necessário informar fornecedor como Produto Rutar, PR.")
        '
        'lblCNPJ
        '
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(9, 69)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNPJ.Size = New System.Drawing.Size(104, 12)
        Me.lblCNPJ.TabIndex = 251
        Me.lblCNPJ.Text = "CNPJ / CPF"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtIE.Location = New System.Drawing.Point(8, 44)
        Me.txtIE.MaxLength = 20
        Me.txtIE.MostrarMensagem = True
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(120, 20)
        Me.txtIE.TabIndex = 0
        Me.txtIE.Text = "00.000.000/0001-00"
        '
        'lblIE
        '
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(8, 28)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIE.Size = New System.Drawing.Size(104, 12)
        Me.lblIE.TabIndex = 250
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWWW
        '
        Me.lblWWW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWWW.Location = New System.Drawing.Point(8, 108)
        Me.lblWWW.Name = "lblWWW"
        Me.lblWWW.Size = New System.Drawing.Size(40, 12)
        Me.lblWWW.TabIndex = 257
        Me.lblWWW.Text = "Home Page"
        Me.lblWWW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtEmail.Location = New System.Drawing.Point(8, 164)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(168, 20)
        Me.txtEmail.TabIndex = 4
        Me.txtEmail.Text = "contato@fornecedor.example"
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(8, 148)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(40, 12)
        Me.lblEmail.TabIndex = 255
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWWW
        '
        Me.txtWWW.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtWWW.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtWWW.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWW.ForeColor = System.Drawing.Color.Navy
        Me.txtWWW.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtWWW.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtWWW.Location = New System.Drawing.Point(8, 124)
        Me.txtWWW.MaxLength = 100
        Me.txtWWW.MostrarMensagem = True
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Size = New System.Drawing.Size(168, 20)
        Me.txtWWW.TabIndex = 3
        Me.txtWWW.Text = "www.fornecedor.example"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(579, 36)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(204, 510)
        Me.StiOutlookBarInfosProdutos.TabIndex = 1
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = True
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtPlano1)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label22)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtPlano2)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label24)
        Me.OutlookPanelAdicionais.Controls.Add(Me.chkPR)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblWWW)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtWWW)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.chkMalaDireta)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDDI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDDI)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 344)
        Me.OutlookPanelAdicionais.TabIndex = 0
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'txtPlano1
        '
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtPlano1.Location = New System.Drawing.Point(8, 248)
        Me.txtPlano1.MaxLength = 10
        Me.txtPlano1.MostrarMensagem = True
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(168, 21)
        Me.txtPlano1.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(8, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 261
        Me.Label22.Text = "Plano 1"
        '
        'txtPlano2
        '
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NormalHighlight
        Me.txtPlano2.Location = New System.Drawing.Point(8, 288)
        Me.txtPlano2.MaxLength = 10
        Me.txtPlano2.MostrarMensagem = True
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(168, 21)
        Me.txtPlano2.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(8, 272)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 260
        Me.Label24.Text = "Plano 2"
        '
        'chkPR
        '
        Me.chkPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPR.ForeColor = System.Drawing.Color.Navy
        Me.chkPR.Image = Nothing
        Me.chkPR.Location = New System.Drawing.Point(16, 83)
        Me.chkPR.Name = "chkPR"
        Me.chkPR.Size = New System.Drawing.Size(38, 19)
        Me.chkPR.TabIndex = 1
        Me.chkPR.Tag = ""
        Me.chkPR.Text = "PR"
        Me.TTFornecedor.SetToolTip(Me.chkPR, "Define o Fornecedor como sendo um Produto Rural.")
        '
        'txtNomeOriginal
        '
        Me.txtNomeOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeOriginal.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeOriginal.Location = New System.Drawing.Point(488, 13)
        Me.txtNomeOriginal.Name = "txtNomeOriginal"
        Me.txtNomeOriginal.Size = New System.Drawing.Size(184, 12)
        Me.txtNomeOriginal.TabIndex = 215
        Me.txtNomeOriginal.Text = "FORNECEDOR ORIGINAL"
        Me.txtNomeOriginal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNomeOriginal.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuFim, Me.btnMenuNovo, Me.btnMenuAnterior, Me.btnMenuProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 27
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 20
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        Me.btnMenuNovo.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Id = 23
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 24
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 25
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Pesquisa"
        Me.btnMenuFocoPesquisa.Id = 26
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnMenuAnterior
        '
        Me.btnMenuAnterior.Caption = "&Anterior"
        Me.btnMenuAnterior.Id = 21
        Me.btnMenuAnterior.ImageIndex = 2
        Me.btnMenuAnterior.Name = "btnMenuAnterior"
        Me.btnMenuAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuProximo
        '
        Me.btnMenuProximo.Caption = "&Próximo"
        Me.btnMenuProximo.Id = 22
        Me.btnMenuProximo.ImageIndex = 3
        Me.btnMenuProximo.Name = "btnMenuProximo"
        Me.btnMenuProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 474
        Me.lblBarraRodape.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Bus" & _
            "ca   "
        '
        'FRM_Cadastro_Fornecedor
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.txtNomeOriginal)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Fornecedor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Fornecedores"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelAdicionais.ResumeLayout(False)
        Me.OutlookPanelAdicionais.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
