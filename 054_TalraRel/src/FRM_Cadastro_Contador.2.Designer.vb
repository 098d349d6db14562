Partial Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Nao o modifique usando o editor de codigo.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Contador))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCRCContador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeContador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCod_Contador = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCEP = New Controles.TextoNumerico()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.txtCRC = New Controles.TextoNumerico()
        Me.lblCRC = New System.Windows.Forms.Label()
        Me.txtCPF = New Controles.TextoNumerico()
        Me.lblCPF = New System.Windows.Forms.Label()
        Me.txtEMail = New Controles.TextoNumerico()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.lblDDD = New System.Windows.Forms.Label()
        Me.txtFax = New Controles.TextoNumerico()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.txtNomeContador = New Controles.TextoNumerico()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.txtCRCOriginal = New System.Windows.Forms.Label()
        Me.TTFornecedor = New System.Windows.Forms.ToolTip(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 302)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(538, 200)
        Me.GridControl2.TabIndex = 1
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCRCContador, Me.ColunaNomeContador, Me.ColunaEstado, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaCidade})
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCRCContador, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCRCContador
        '
        Me.ColunaCRCContador.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCRCContador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCRCContador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCRCContador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCRCContador.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCRCContador.FieldName = "CRC"
        Me.ColunaCRCContador.Name = "ColunaCRCContador"
        Me.ColunaCRCContador.OptionsColumn.AllowEdit = False
        Me.ColunaCRCContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCRCContador.OptionsColumn.ReadOnly = True
        Me.ColunaCRCContador.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCRCContador.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCRCContador.Width = 24
        '
        'ColunaNomeContador
        '
        Me.ColunaNomeContador.Caption = "Nome"
        Me.ColunaNomeContador.FieldName = "NomeContador"
        Me.ColunaNomeContador.Name = "ColunaNomeContador"
        Me.ColunaNomeContador.OptionsColumn.AllowEdit = False
        Me.ColunaNomeContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeContador.OptionsColumn.ReadOnly = True
        Me.ColunaNomeContador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeContador.OptionsFilter.AllowFilter = False
        Me.ColunaNomeContador.Visible = True
        Me.ColunaNomeContador.VisibleIndex = 0
        Me.ColunaNomeContador.Width = 203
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
        Me.RepositoryItemImageComboBox1.AutoHeight = false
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
        Me.cBoxPesquisa.Items.AddRange(New Object() {"CRC Contador", "Nome Contador", "UF", "DDD", "Telefone", "Cidade"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(224, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Objeto
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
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
        Me.GroupBox1.Controls.Add(Me.lblCod_Contador)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.txtCNPJ)
        Me.GroupBox1.Controls.Add(Me.txtCRC)
        Me.GroupBox1.Controls.Add(Me.lblCRC)
        Me.GroupBox1.Controls.Add(Me.txtCPF)
        Me.GroupBox1.Controls.Add(Me.lblCPF)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.lblEMail)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblCNPJ)
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.lblFax)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeContador)
        Me.GroupBox1.Controls.Add(Me.lblNome)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(538, 240)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'lblCod_Contador
        '
        Me.lblCod_Contador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCod_Contador.ForeColor = System.Drawing.Color.Navy
        Me.lblCod_Contador.Location = New System.Drawing.Point(64, 16)
        Me.lblCod_Contador.Name = "lblCod_Contador"
        Me.lblCod_Contador.Size = New System.Drawing.Size(43, 12)
        Me.lblCod_Contador.TabIndex = 280
        Me.lblCod_Contador.Text = "12345"
        Me.lblCod_Contador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtCEP.Location = New System.Drawing.Point(16, 173)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(56, 20)
        Me.txtCEP.TabIndex = 9
        Me.txtCEP.Tag = ""
        Me.txtCEP.Text = "12345-678"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtCNPJ.Location = New System.Drawing.Point(363, 173)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(157, 20)
        Me.txtCNPJ.TabIndex = 13
        Me.txtCNPJ.Tag = ""
        Me.txtCNPJ.Text = "11.222.333/0001-44"
        Me.txtCNPJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCRC
        '
        Me.txtCRC.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRC.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCRC.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCRC.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtCRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRC.ForeColor = System.Drawing.Color.Navy
        Me.txtCRC.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCRC.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtCRC.Location = New System.Drawing.Point(16, 51)
        Me.txtCRC.MaxLength = 15
        Me.txtCRC.MostrarMensagem = True
        Me.txtCRC.Name = "txtCRC"
        Me.txtCRC.Size = New System.Drawing.Size(95, 20)
        Me.txtCRC.TabIndex = 0
        Me.txtCRC.Tag = "OBRIGATORIO"
        Me.txtCRC.Text = "X0000000000"
        '
        'lblCRC
        '
        Me.lblCRC.BackColor = System.Drawing.Color.Transparent
        Me.lblCRC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCRC.Location = New System.Drawing.Point(17, 34)
        Me.lblCRC.Name = "lblCRC"
        Me.lblCRC.Size = New System.Drawing.Size(94, 14)
        Me.lblCRC.TabIndex = 278
        Me.lblCRC.Text = "Número CRC"
        Me.lblCRC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtCPF.Location = New System.Drawing.Point(438, 51)
        Me.txtCPF.MaxLength = 14
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(82, 20)
        Me.txtCPF.TabIndex = 2
        Me.txtCPF.Tag = "OBRIGATORIO"
        Me.txtCPF.Text = "123.456.789-00"
        '
        'lblCPF
        '
        Me.lblCPF.BackColor = System.Drawing.Color.Transparent
        Me.lblCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF.Location = New System.Drawing.Point(439, 34)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.Size = New System.Drawing.Size(40, 11)
        Me.lblCPF.TabIndex = 276
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEMail
        '
        Me.txtEMail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEMail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtEMail.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEMail.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.ForeColor = System.Drawing.Color.Navy
        Me.txtEMail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEMail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtEMail.Location = New System.Drawing.Point(17, 213)
        Me.txtEMail.MaxLength = 100
        Me.txtEMail.MostrarMensagem = True
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(504, 20)
        Me.txtEMail.TabIndex = 14
        '
        'lblEMail
        '
        Me.lblEMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMail.Location = New System.Drawing.Point(17, 197)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(88, 12)
        Me.lblEMail.TabIndex = 274
        Me.lblEMail.Text = "E-Mail"
        Me.lblEMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(18, 156)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(40, 11)
        Me.lblCEP.TabIndex = 272
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNPJ
        '
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(363, 156)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(169, 14)
        Me.lblCNPJ.TabIndex = 273
        Me.lblCNPJ.Text = "CNPJ - Escritório Contabilidade"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(304, 131)
        Me.cbCidade.MaxLength = 20
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(216, 20)
        Me.cbCidade.TabIndex = 8
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(304, 117)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 264
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtComplemento.Location = New System.Drawing.Point(368, 91)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(152, 20)
        Me.txtComplemento.TabIndex = 5
        Me.txtComplemento.Tag = ""
        Me.txtComplemento.Text = "CASA DE FUNDO"
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(368, 75)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(80, 14)
        Me.lblComplemento.TabIndex = 263
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtNumero.Location = New System.Drawing.Point(304, 91)
        Me.txtNumero.MaxLength = 6
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 4
        Me.txtNumero.Tag = ""
        Me.txtNumero.Text = "222333"
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(304, 75)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(48, 12)
        Me.lblNumero.TabIndex = 261
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtDDD.Location = New System.Drawing.Point(114, 174)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(32, 20)
        Me.txtDDD.TabIndex = 10
        Me.txtDDD.Tag = ""
        Me.txtDDD.Text = "99"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(114, 158)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtFax.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtFax.Location = New System.Drawing.Point(258, 174)
        Me.txtFax.MaxLength = 8
        Me.txtFax.MostrarMensagem = True
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(72, 20)
        Me.txtFax.TabIndex = 12
        Me.txtFax.Text = "5555-0101"
        '
        'lblFax
        '
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(258, 158)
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
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtTelefone.Location = New System.Drawing.Point(170, 174)
        Me.txtTelefone.MaxLength = 8
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefone.TabIndex = 11
        Me.txtTelefone.Text = "5555-0100"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(170, 158)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(232, 131)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 7
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(232, 115)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtBairro.Location = New System.Drawing.Point(16, 131)
        Me.txtBairro.MaxLength = 50
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(200, 20)
        Me.txtBairro.TabIndex = 6
        Me.txtBairro.Tag = ""
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(16, 115)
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
        Me.lblEndereco.Location = New System.Drawing.Point(16, 75)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 14)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtEndereco.Location = New System.Drawing.Point(16, 91)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(264, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = ""
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'txtNomeContador
        '
        Me.txtNomeContador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeContador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNomeContador.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeContador.Foco = Controles.TextoNumerico.TipoGotFocus.Cor
        Me.txtNomeContador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeContador.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeContador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeContador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman
        Me.txtNomeContador.Location = New System.Drawing.Point(137, 51)
        Me.txtNomeContador.MaxLength = 100
        Me.txtNomeContador.MostrarMensagem = True
        Me.txtNomeContador.Name = "txtNomeContador"
        Me.txtNomeContador.Size = New System.Drawing.Size(264, 20)
        Me.txtNomeContador.TabIndex = 1
        Me.txtNomeContador.Tag = "OBRIGATORIO"
        Me.txtNomeContador.Text = "EXEMPLO CONTABILIDADE LTDA"
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNome.Location = New System.Drawing.Point(137, 35)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(104, 12)
        Me.lblNome.TabIndex = 220
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(452, 16)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(81, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(364, 16)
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
        Me.txtOperador.Location = New System.Drawing.Point(193, 16)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(152, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "FULANO DE TAL"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(137, 16)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCRCOriginal
        '
        Me.txtCRCOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRCOriginal.ForeColor = System.Drawing.Color.Navy
        Me.txtCRCOriginal.Location = New System.Drawing.Point(325, 11)
        Me.txtCRCOriginal.Name = "txtCRCOriginal"
        Me.txtCRCOriginal.Size = New System.Drawing.Size(142, 12)
        Me.txtCRCOriginal.TabIndex = 215
        Me.txtCRCOriginal.Text = "CRC Original"
        Me.txtCRCOriginal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCRCOriginal.Visible = False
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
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
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.btnMenuAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuProximo
        '
        Me.btnMenuProximo.Caption = "&Próximo"
        Me.btnMenuProximo.Id = 22
        Me.btnMenuProximo.ImageIndex = 3
        Me.btnMenuProximo.Name = "btnMenuProximo"
        Me.btnMenuProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(575, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(575, 0)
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
        Me.BarDockControl4.Location = New System.Drawing.Point(575, 37)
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
        Me.RepositoryItemImageEdit1.AutoHeight = false
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = false
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(575, 19)
        Me.lblBarraRodape.TabIndex = 474
        Me.lblBarraRodape.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foc" & _
            "o Busca   "
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(575, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.txtCRCOriginal)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Contador"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "..:: Cadastro Contabilista ::.."
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub
End Class
