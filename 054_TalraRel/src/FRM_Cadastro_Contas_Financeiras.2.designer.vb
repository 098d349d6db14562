Partial Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Contas_Financeiras))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_Codigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Conta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Agencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDVAgencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_NomeAgencia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_ContaCorrente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDVContaCorrente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNomeFavorecido = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCpfCnpf = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColLimite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIdContaFinanceira = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNomeBanco = New Controles.TextoNumerico()
        Me.txtCodigoBanco = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCpfCnpj = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNomeFavorecido = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDigitoVerificadorContaCorrente = New Controles.TextoNumerico()
        Me.lblDigitoVerificadorAgencia = New System.Windows.Forms.Label()
        Me.txtDigitoVerificadorAgencia = New Controles.TextoNumerico()
        Me.groupDebitoAutomatico = New System.Windows.Forms.GroupBox()
        Me.lblDigitoConvenio = New System.Windows.Forms.Label()
        Me.txtDigitoConvenio = New Controles.TextoNumerico()
        Me.txtCodigoConvenio = New Controles.TextoNumerico()
        Me.lblCodigoConvenio = New System.Windows.Forms.Label()
        Me.ckbHabilitado = New Stimulsoft.Controls.StiCheckBox()
        Me.txtLimite = New Controles.TextoNumerico()
        Me.lblLimite = New System.Windows.Forms.Label()
        Me.txtContaCorrente = New Controles.TextoNumerico()
        Me.lblContaCorrente = New System.Windows.Forms.Label()
        Me.chkContaCaixa = New Stimulsoft.Controls.StiCheckBox()
        Me.lblNomeAgencia = New System.Windows.Forms.Label()
        Me.txtNomeAgencia = New Controles.TextoNumerico()
        Me.txtCodAgencia = New Controles.TextoNumerico()
        Me.lblCodAgencia = New System.Windows.Forms.Label()
        Me.lblNomeConta = New System.Windows.Forms.Label()
        Me.txtNomeConta = New Controles.TextoNumerico()
        Me.txtCodigoConta = New Controles.TextoNumerico()
        Me.lblCodigoConta = New System.Windows.Forms.Label()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.groupDebitoAutomatico.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 303)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(610, 198)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Codigo, Me.Col_Conta, Me.Col_Agencia, Me.ColDVAgencia, Me.Col_NomeAgencia, Me.Col_ContaCorrente, Me.ColDVContaCorrente, Me.ColNomeFavorecido, Me.ColCpfCnpf, Me.ColLimite, Me.ColIdContaFinanceira})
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
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Codigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Codigo
        '
        Me.Col_Codigo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.Caption = "Código Banco"
        Me.Col_Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Codigo.FieldName = "Código Conta"
        Me.Col_Codigo.Name = "Col_Codigo"
        Me.Col_Codigo.OptionsColumn.AllowEdit = False
        Me.Col_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Codigo.OptionsColumn.ReadOnly = True
        Me.Col_Codigo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Codigo.OptionsFilter.AllowFilter = False
        Me.Col_Codigo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.Col_Codigo.Visible = True
        Me.Col_Codigo.VisibleIndex = 0
        Me.Col_Codigo.Width = 52
        '
        'Col_Conta
        '
        Me.Col_Conta.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Conta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Conta.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Conta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Conta.Caption = "Nome Banco"
        Me.Col_Conta.FieldName = "Nome Conta"
        Me.Col_Conta.Name = "Col_Conta"
        Me.Col_Conta.OptionsColumn.AllowEdit = False
        Me.Col_Conta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Conta.OptionsColumn.ReadOnly = True
        Me.Col_Conta.OptionsFilter.AllowAutoFilter = False
        Me.Col_Conta.OptionsFilter.AllowFilter = False
        Me.Col_Conta.Visible = True
        Me.Col_Conta.VisibleIndex = 1
        Me.Col_Conta.Width = 99
        '
        'Col_Agencia
        '
        Me.Col_Agencia.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Agencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Agencia.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Agencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Agencia.Caption = "Agencia"
        Me.Col_Agencia.FieldName = "Agencia"
        Me.Col_Agencia.Name = "Col_Agencia"
        Me.Col_Agencia.OptionsColumn.AllowEdit = False
        Me.Col_Agencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Agencia.OptionsColumn.ReadOnly = True
        Me.Col_Agencia.OptionsFilter.AllowAutoFilter = False
        Me.Col_Agencia.OptionsFilter.AllowFilter = False
        Me.Col_Agencia.Visible = True
        Me.Col_Agencia.VisibleIndex = 2
        Me.Col_Agencia.Width = 45
        '
        'ColDVAgencia
        '
        Me.ColDVAgencia.AppearanceCell.Options.UseTextOptions = True
        Me.ColDVAgencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDVAgencia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDVAgencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDVAgencia.Caption = "DV"
        Me.ColDVAgencia.FieldName = "DigitoVerificadorAgencia"
        Me.ColDVAgencia.Name = "ColDVAgencia"
        Me.ColDVAgencia.OptionsColumn.AllowEdit = False
        Me.ColDVAgencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDVAgencia.OptionsColumn.ReadOnly = True
        Me.ColDVAgencia.OptionsFilter.AllowAutoFilter = False
        Me.ColDVAgencia.OptionsFilter.AllowFilter = False
        Me.ColDVAgencia.Visible = True
        Me.ColDVAgencia.VisibleIndex = 3
        Me.ColDVAgencia.Width = 25
        '
        'Col_NomeAgencia
        '
        Me.Col_NomeAgencia.Caption = "Nome Agencia"
        Me.Col_NomeAgencia.FieldName = "Nome Agencia"
        Me.Col_NomeAgencia.Name = "Col_NomeAgencia"
        Me.Col_NomeAgencia.OptionsColumn.AllowEdit = False
        Me.Col_NomeAgencia.OptionsColumn.ReadOnly = True
        Me.Col_NomeAgencia.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomeAgencia.OptionsFilter.AllowFilter = False
        Me.Col_NomeAgencia.Visible = True
        Me.Col_NomeAgencia.VisibleIndex = 4
        Me.Col_NomeAgencia.Width = 96
        '
        'Col_ContaCorrente
        '
        Me.Col_ContaCorrente.AppearanceCell.Options.UseTextOptions = True
        Me.Col_ContaCorrente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_ContaCorrente.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_ContaCorrente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_ContaCorrente.Caption = "CC"
        Me.Col_ContaCorrente.FieldName = "Conta Corrente"
        Me.Col_ContaCorrente.Name = "Col_ContaCorrente"
        Me.Col_ContaCorrente.OptionsColumn.AllowEdit = False
        Me.Col_ContaCorrente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_ContaCorrente.OptionsColumn.ReadOnly = True
        Me.Col_ContaCorrente.OptionsFilter.AllowAutoFilter = False
        Me.Col_ContaCorrente.OptionsFilter.AllowFilter = False
        Me.Col_ContaCorrente.Visible = True
        Me.Col_ContaCorrente.VisibleIndex = 5
        Me.Col_ContaCorrente.Width = 50
        '
        'ColDVContaCorrente
        '
        Me.ColDVContaCorrente.AppearanceCell.Options.UseTextOptions = True
        Me.ColDVContaCorrente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDVContaCorrente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDVContaCorrente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDVContaCorrente.Caption = "DV"
        Me.ColDVContaCorrente.FieldName = "DigitoVerificadorContaCorrente"
        Me.ColDVContaCorrente.Name = "ColDVContaCorrente"
        Me.ColDVContaCorrente.OptionsColumn.AllowEdit = False
        Me.ColDVContaCorrente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDVContaCorrente.OptionsColumn.ReadOnly = True
        Me.ColDVContaCorrente.OptionsFilter.AllowAutoFilter = False
        Me.ColDVContaCorrente.OptionsFilter.AllowFilter = False
        Me.ColDVContaCorrente.Visible = True
        Me.ColDVContaCorrente.VisibleIndex = 6
        Me.ColDVContaCorrente.Width = 26
        '
        'ColNomeFavorecido
        '
        Me.ColNomeFavorecido.AppearanceCell.Options.UseTextOptions = True
        Me.ColNomeFavorecido.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeFavorecido.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNomeFavorecido.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNomeFavorecido.Caption = "Nome Favorecido"
        Me.ColNomeFavorecido.FieldName = "NomeFavorecido"
        Me.ColNomeFavorecido.Name = "ColNomeFavorecido"
        Me.ColNomeFavorecido.OptionsColumn.AllowEdit = False
        Me.ColNomeFavorecido.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNomeFavorecido.OptionsColumn.ReadOnly = True
        Me.ColNomeFavorecido.OptionsFilter.AllowAutoFilter = False
        Me.ColNomeFavorecido.OptionsFilter.AllowFilter = False
        Me.ColNomeFavorecido.Visible = True
        Me.ColNomeFavorecido.VisibleIndex = 7
        Me.ColNomeFavorecido.Width = 100
        '
        'ColCpfCnpf
        '
        Me.ColCpfCnpf.AppearanceCell.Options.UseTextOptions = True
        Me.ColCpfCnpf.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCpfCnpf.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCpfCnpf.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCpfCnpf.Caption = "CPF/CNPJ"
        Me.ColCpfCnpf.FieldName = "CpfCnpj"
        Me.ColCpfCnpf.Name = "ColCpfCnpf"
        Me.ColCpfCnpf.OptionsColumn.AllowEdit = False
        Me.ColCpfCnpf.OptionsColumn.AllowSize = False
        Me.ColCpfCnpf.OptionsColumn.ReadOnly = True
        Me.ColCpfCnpf.OptionsFilter.AllowAutoFilter = False
        Me.ColCpfCnpf.OptionsFilter.AllowFilter = False
        Me.ColCpfCnpf.Visible = True
        Me.ColCpfCnpf.VisibleIndex = 8
        Me.ColCpfCnpf.Width = 60
        '
        'ColLimite
        '
        Me.ColLimite.AppearanceCell.Options.UseTextOptions = True
        Me.ColLimite.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColLimite.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLimite.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColLimite.Caption = "Limite"
        Me.ColLimite.DisplayFormat.FormatString = "###,##0.00"
        Me.ColLimite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColLimite.FieldName = "Limite"
        Me.ColLimite.Name = "ColLimite"
        Me.ColLimite.OptionsColumn.AllowEdit = False
        Me.ColLimite.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLimite.OptionsColumn.ReadOnly = True
        Me.ColLimite.OptionsFilter.AllowAutoFilter = False
        Me.ColLimite.OptionsFilter.AllowFilter = False
        Me.ColLimite.Visible = True
        Me.ColLimite.VisibleIndex = 9
        Me.ColLimite.Width = 55
        '
        'ColIdContaFinanceira
        '
        Me.ColIdContaFinanceira.Caption = "Id"
        Me.ColIdContaFinanceira.FieldName = "IdContaFinanceira"
        Me.ColIdContaFinanceira.Name = "ColIdContaFinanceira"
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
        Me.btRestaurar.Location = New System.Drawing.Point(520, 16)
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
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Agencia", "Código Conta", "Conta Corrente", "Limite", "Nome Agencia", "Nome Conta"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(240, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(184, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.CorPadrao
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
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
        Me.btFiltrar.Location = New System.Drawing.Point(456, 16)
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
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 42)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(630, 513)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 49)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNomeBanco)
        Me.GroupBox1.Controls.Add(Me.txtCodigoBanco)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCpfCnpj)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNomeFavorecido)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDigitoVerificadorContaCorrente)
        Me.GroupBox1.Controls.Add(Me.lblDigitoVerificadorAgencia)
        Me.GroupBox1.Controls.Add(Me.txtDigitoVerificadorAgencia)
        Me.GroupBox1.Controls.Add(Me.groupDebitoAutomatico)
        Me.GroupBox1.Controls.Add(Me.txtLimite)
        Me.GroupBox1.Controls.Add(Me.lblLimite)
        Me.GroupBox1.Controls.Add(Me.txtContaCorrente)
        Me.GroupBox1.Controls.Add(Me.lblContaCorrente)
        Me.GroupBox1.Controls.Add(Me.chkContaCaixa)
        Me.GroupBox1.Controls.Add(Me.lblNomeAgencia)
        Me.GroupBox1.Controls.Add(Me.txtNomeAgencia)
        Me.GroupBox1.Controls.Add(Me.txtCodAgencia)
        Me.GroupBox1.Controls.Add(Me.lblCodAgencia)
        Me.GroupBox1.Controls.Add(Me.lblNomeConta)
        Me.GroupBox1.Controls.Add(Me.txtNomeConta)
        Me.GroupBox1.Controls.Add(Me.txtCodigoConta)
        Me.GroupBox1.Controls.Add(Me.lblCodigoConta)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 236)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(371, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 14)
        Me.Label1.TabIndex = 309
        Me.Label1.Text = "Nome Banco"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeBanco
        '
        Me.txtNomeBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtNomeBanco.Enabled = False
        Me.txtNomeBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeBanco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeBanco.Location = New System.Drawing.Point(371, 64)
        Me.txtNomeBanco.MaxLength = 100
        Me.txtNomeBanco.MostrarMensagem = True
        Me.txtNomeBanco.Name = "txtNomeBanco"
        Me.txtNomeBanco.Size = New System.Drawing.Size(233, 20)
        Me.txtNomeBanco.TabIndex = 3
        Me.txtNomeBanco.Tag = "OBRIGATORIO"
        Me.txtNomeBanco.Text = "SANTANDER"
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.BackColor = System.Drawing.Color.White
        Me.txtCodigoBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtCodigoBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCodigoBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigoBanco.Location = New System.Drawing.Point(290, 64)
        Me.txtCodigoBanco.MaxLength = 8
        Me.txtCodigoBanco.MostrarMensagem = True
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.ReadOnly = True
        Me.txtCodigoBanco.Size = New System.Drawing.Size(75, 20)
        Me.txtCodigoBanco.TabIndex = 2
        Me.txtCodigoBanco.Text = "033"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(287, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 16)
        Me.Label5.TabIndex = 308
        Me.Label5.Text = "Código Banco"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(290, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 15)
        Me.Label4.TabIndex = 305
        Me.Label4.Text = "CPF/CNPJ Favorecido"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCpfCnpj
        '
        Me.txtCpfCnpj.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCpfCnpj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCpfCnpj.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtCpfCnpj.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCpfCnpj.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCpfCnpj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpfCnpj.ForeColor = System.Drawing.Color.Navy
        Me.txtCpfCnpj.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtCpfCnpj.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCpfCnpj.Location = New System.Drawing.Point(290, 151)
        Me.txtCpfCnpj.MaxLength = 18
        Me.txtCpfCnpj.MostrarMensagem = True
        Me.txtCpfCnpj.Name = "txtCpfCnpj"
        Me.txtCpfCnpj.Size = New System.Drawing.Size(149, 20)
        Me.txtCpfCnpj.TabIndex = 10
        Me.txtCpfCnpj.Tag = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 13)
        Me.Label3.TabIndex = 303
        Me.Label3.Text = "Nome Favorecido"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeFavorecido
        '
        Me.txtNomeFavorecido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFavorecido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeFavorecido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtNomeFavorecido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFavorecido.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeFavorecido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFavorecido.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeFavorecido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeFavorecido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeFavorecido.Location = New System.Drawing.Point(16, 151)
        Me.txtNomeFavorecido.MaxLength = 100
        Me.txtNomeFavorecido.MostrarMensagem = True
        Me.txtNomeFavorecido.Name = "txtNomeFavorecido"
        Me.txtNomeFavorecido.Size = New System.Drawing.Size(268, 20)
        Me.txtNomeFavorecido.TabIndex = 9
        Me.txtNomeFavorecido.Tag = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(568, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 301
        Me.Label2.Text = "Dígito"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoVerificadorContaCorrente
        '
        Me.txtDigitoVerificadorContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoVerificadorContaCorrente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDigitoVerificadorContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtDigitoVerificadorContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoVerificadorContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDigitoVerificadorContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoVerificadorContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoVerificadorContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtDigitoVerificadorContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDigitoVerificadorContaCorrente.Location = New System.Drawing.Point(571, 109)
        Me.txtDigitoVerificadorContaCorrente.MaxLength = 1
        Me.txtDigitoVerificadorContaCorrente.MostrarMensagem = True
        Me.txtDigitoVerificadorContaCorrente.Name = "txtDigitoVerificadorContaCorrente"
        Me.txtDigitoVerificadorContaCorrente.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoVerificadorContaCorrente.TabIndex = 8
        Me.txtDigitoVerificadorContaCorrente.Text = "9"
        '
        'lblDigitoVerificadorAgencia
        '
        Me.lblDigitoVerificadorAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigitoVerificadorAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitoVerificadorAgencia.Location = New System.Drawing.Point(403, 92)
        Me.lblDigitoVerificadorAgencia.Name = "lblDigitoVerificadorAgencia"
        Me.lblDigitoVerificadorAgencia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDigitoVerificadorAgencia.Size = New System.Drawing.Size(36, 13)
        Me.lblDigitoVerificadorAgencia.TabIndex = 299
        Me.lblDigitoVerificadorAgencia.Text = "Dígito"
        Me.lblDigitoVerificadorAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoVerificadorAgencia
        '
        Me.txtDigitoVerificadorAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoVerificadorAgencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDigitoVerificadorAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtDigitoVerificadorAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoVerificadorAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDigitoVerificadorAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoVerificadorAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoVerificadorAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtDigitoVerificadorAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDigitoVerificadorAgencia.Location = New System.Drawing.Point(406, 109)
        Me.txtDigitoVerificadorAgencia.MaxLength = 1
        Me.txtDigitoVerificadorAgencia.MostrarMensagem = True
        Me.txtDigitoVerificadorAgencia.Name = "txtDigitoVerificadorAgencia"
        Me.txtDigitoVerificadorAgencia.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoVerificadorAgencia.TabIndex = 6
        Me.txtDigitoVerificadorAgencia.Text = "1"
        '
        'groupDebitoAutomatico
        '
        Me.groupDebitoAutomatico.Controls.Add(Me.lblDigitoConvenio)
        Me.groupDebitoAutomatico.Controls.Add(Me.txtDigitoConvenio)
        Me.groupDebitoAutomatico.Controls.Add(Me.txtCodigoConvenio)
        Me.groupDebitoAutomatico.Controls.Add(Me.lblCodigoConvenio)
        Me.groupDebitoAutomatico.Controls.Add(Me.ckbHabilitado)
        Me.groupDebitoAutomatico.ForeColor = System.Drawing.Color.RoyalBlue
        Me.groupDebitoAutomatico.Location = New System.Drawing.Point(126, 177)
        Me.groupDebitoAutomatico.Name = "groupDebitoAutomatico"
        Me.groupDebitoAutomatico.Size = New System.Drawing.Size(478, 52)
        Me.groupDebitoAutomatico.TabIndex = 12
        Me.groupDebitoAutomatico.TabStop = False
        Me.groupDebitoAutomatico.Text = "Débito Automático"
        '
        'lblDigitoConvenio
        '
        Me.lblDigitoConvenio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigitoConvenio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDigitoConvenio.Location = New System.Drawing.Point(320, 8)
        Me.lblDigitoConvenio.Name = "lblDigitoConvenio"
        Me.lblDigitoConvenio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDigitoConvenio.Size = New System.Drawing.Size(36, 14)
        Me.lblDigitoConvenio.TabIndex = 289
        Me.lblDigitoConvenio.Text = "Dígito"
        Me.lblDigitoConvenio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitoConvenio
        '
        Me.txtDigitoConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoConvenio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDigitoConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtDigitoConvenio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitoConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDigitoConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitoConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitoConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtDigitoConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDigitoConvenio.Location = New System.Drawing.Point(323, 25)
        Me.txtDigitoConvenio.MaxLength = 1
        Me.txtDigitoConvenio.MostrarMensagem = True
        Me.txtDigitoConvenio.Name = "txtDigitoConvenio"
        Me.txtDigitoConvenio.Size = New System.Drawing.Size(33, 20)
        Me.txtDigitoConvenio.TabIndex = 2
        '
        'txtCodigoConvenio
        '
        Me.txtCodigoConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConvenio.BackColor = System.Drawing.Color.White
        Me.txtCodigoConvenio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtCodigoConvenio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtCodigoConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigoConvenio.Location = New System.Drawing.Point(164, 25)
        Me.txtCodigoConvenio.MaxLength = 20
        Me.txtCodigoConvenio.MostrarMensagem = True
        Me.txtCodigoConvenio.Name = "txtCodigoConvenio"
        Me.txtCodigoConvenio.Size = New System.Drawing.Size(153, 20)
        Me.txtCodigoConvenio.TabIndex = 1
        Me.txtCodigoConvenio.Tag = "OBRIGATORIO"
        Me.txtCodigoConvenio.Text = "12345678"
        '
        'lblCodigoConvenio
        '
        Me.lblCodigoConvenio.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoConvenio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConvenio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoConvenio.Location = New System.Drawing.Point(164, 9)
        Me.lblCodigoConvenio.Name = "lblCodigoConvenio"
        Me.lblCodigoConvenio.Size = New System.Drawing.Size(93, 13)
        Me.lblCodigoConvenio.TabIndex = 158
        Me.lblCodigoConvenio.Text = "Código Convênio"
        Me.lblCodigoConvenio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckbHabilitado
        '
        Me.ckbHabilitado.BackColor = System.Drawing.Color.Transparent
        Me.ckbHabilitado.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ckbHabilitado.ForeColor = System.Drawing.Color.Navy
        Me.ckbHabilitado.Image = Nothing
        Me.ckbHabilitado.Location = New System.Drawing.Point(18, 20)
        Me.ckbHabilitado.Name = "ckbHabilitado"
        Me.ckbHabilitado.Size = New System.Drawing.Size(80, 24)
        Me.ckbHabilitado.TabIndex = 0
        Me.ckbHabilitado.Text = "Habilitado"
        Me.ckbHabilitado.UseVisualStyleBackColor = False
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.De_2_Casas_Decimais
        Me.txtLimite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtLimite.Location = New System.Drawing.Point(16, 202)
        Me.txtLimite.MaxLength = 12
        Me.txtLimite.MostrarMensagem = True
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.Size = New System.Drawing.Size(104, 20)
        Me.txtLimite.TabIndex = 11
        Me.txtLimite.Tag = "OBRIGATORIO"
        Me.txtLimite.Text = "1000,00"
        '
        'lblLimite
        '
        Me.lblLimite.BackColor = System.Drawing.Color.Transparent
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimite.Location = New System.Drawing.Point(16, 186)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(96, 13)
        Me.lblLimite.TabIndex = 266
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtContaCorrente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtContaCorrente.Location = New System.Drawing.Point(449, 109)
        Me.txtContaCorrente.MaxLength = 13
        Me.txtContaCorrente.MostrarMensagem = True
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(119, 20)
        Me.txtContaCorrente.TabIndex = 7
        Me.txtContaCorrente.Tag = ""
        Me.txtContaCorrente.Text = "62456"
        '
        'lblContaCorrente
        '
        Me.lblContaCorrente.BackColor = System.Drawing.Color.Transparent
        Me.lblContaCorrente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaCorrente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContaCorrente.Location = New System.Drawing.Point(449, 92)
        Me.lblContaCorrente.Name = "lblContaCorrente"
        Me.lblContaCorrente.Size = New System.Drawing.Size(84, 14)
        Me.lblContaCorrente.TabIndex = 264
        Me.lblContaCorrente.Text = "Conta Corrente"
        Me.lblContaCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkContaCaixa
        '
        Me.chkContaCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContaCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkContaCaixa.Image = Nothing
        Me.chkContaCaixa.Location = New System.Drawing.Point(218, 24)
        Me.chkContaCaixa.Name = "chkContaCaixa"
        Me.chkContaCaixa.Size = New System.Drawing.Size(96, 19)
        Me.chkContaCaixa.TabIndex = 6
        Me.chkContaCaixa.Text = "Conta Caixa"
        Me.chkContaCaixa.Visible = False
        '
        'lblNomeAgencia
        '
        Me.lblNomeAgencia.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeAgencia.Location = New System.Drawing.Point(16, 92)
        Me.lblNomeAgencia.Name = "lblNomeAgencia"
        Me.lblNomeAgencia.Size = New System.Drawing.Size(106, 13)
        Me.lblNomeAgencia.TabIndex = 261
        Me.lblNomeAgencia.Text = "Nome Agência"
        Me.lblNomeAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeAgencia
        '
        Me.txtNomeAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAgencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtNomeAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeAgencia.Location = New System.Drawing.Point(16, 109)
        Me.txtNomeAgencia.MaxLength = 100
        Me.txtNomeAgencia.MostrarMensagem = True
        Me.txtNomeAgencia.Name = "txtNomeAgencia"
        Me.txtNomeAgencia.Size = New System.Drawing.Size(268, 20)
        Me.txtNomeAgencia.TabIndex = 4
        Me.txtNomeAgencia.Tag = ""
        Me.txtNomeAgencia.Text = "TREZE DE MAIO"
        '
        'txtCodAgencia
        '
        Me.txtCodAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodAgencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtCodAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf_Cnpj
        Me.txtCodAgencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodAgencia.Location = New System.Drawing.Point(290, 109)
        Me.txtCodAgencia.MaxLength = 10
        Me.txtCodAgencia.MostrarMensagem = True
        Me.txtCodAgencia.Name = "txtCodAgencia"
        Me.txtCodAgencia.Size = New System.Drawing.Size(110, 20)
        Me.txtCodAgencia.TabIndex = 5
        Me.txtCodAgencia.Tag = "OBRIGATORIO"
        Me.txtCodAgencia.Text = "0125"
        '
        'lblCodAgencia
        '
        Me.lblCodAgencia.BackColor = System.Drawing.Color.Transparent
        Me.lblCodAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodAgencia.Location = New System.Drawing.Point(287, 92)
        Me.lblCodAgencia.Name = "lblCodAgencia"
        Me.lblCodAgencia.Size = New System.Drawing.Size(80, 14)
        Me.lblCodAgencia.TabIndex = 224
        Me.lblCodAgencia.Text = "Cód. Agência"
        Me.lblCodAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeConta
        '
        Me.lblNomeConta.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeConta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeConta.Location = New System.Drawing.Point(67, 47)
        Me.lblNomeConta.Name = "lblNomeConta"
        Me.lblNomeConta.Size = New System.Drawing.Size(72, 14)
        Me.lblNomeConta.TabIndex = 222
        Me.lblNomeConta.Text = "Nome Conta"
        Me.lblNomeConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeConta
        '
        Me.txtNomeConta.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeConta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeConta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtNomeConta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeConta.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeConta.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeConta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeConta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeConta.Location = New System.Drawing.Point(67, 64)
        Me.txtNomeConta.MaxLength = 100
        Me.txtNomeConta.MostrarMensagem = True
        Me.txtNomeConta.Name = "txtNomeConta"
        Me.txtNomeConta.Size = New System.Drawing.Size(217, 20)
        Me.txtNomeConta.TabIndex = 1
        Me.txtNomeConta.Tag = "OBRIGATORIO"
        Me.txtNomeConta.Text = "CONTA CAIXA"
        '
        'txtCodigoConta
        '
        Me.txtCodigoConta.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConta.BackColor = System.Drawing.Color.White
        Me.txtCodigoConta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoConta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CorPadrao
        Me.txtCodigoConta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConta.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoConta.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoConta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCodigoConta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigoConta.Location = New System.Drawing.Point(16, 64)
        Me.txtCodigoConta.MaxLength = 8
        Me.txtCodigoConta.MostrarMensagem = True
        Me.txtCodigoConta.Name = "txtCodigoConta"
        Me.txtCodigoConta.Size = New System.Drawing.Size(45, 20)
        Me.txtCodigoConta.TabIndex = 0
        Me.txtCodigoConta.Text = "1"
        '
        'lblCodigoConta
        '
        Me.lblCodigoConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoConta.Location = New System.Drawing.Point(16, 47)
        Me.lblCodigoConta.Name = "lblCodigoConta"
        Me.lblCodigoConta.Size = New System.Drawing.Size(45, 14)
        Me.lblCodigoConta.TabIndex = 220
        Me.lblCodigoConta.Text = "Código"
        Me.lblCodigoConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(408, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(75, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(320, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 24)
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
        Me.lblOperador.Location = New System.Drawing.Point(16, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 30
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa)})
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
        Me.barDockControlTop.Size = New System.Drawing.Size(650, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 583)
        Me.barDockControlBottom.Size = New System.Drawing.Size(650, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 546)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(650, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 546)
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
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 561)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(650, 22)
        Me.lblRodaPe.TabIndex = 486
        Me.lblRodaPe.Text = " F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Fo" & _
            "co Busca   |  F2 (Código Banco) - Pesquisa"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Contas_Financeiras
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(650, 583)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Contas_Financeiras"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Contas Financeiras"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.groupDebitoAutomatico.ResumeLayout(False)
        Me.groupDebitoAutomatico.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
