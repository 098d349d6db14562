Partial Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Funcionarios))
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoFuncionario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeFuncionario = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHabilitado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaComissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAgente = New Stimulsoft.Controls.StiCheckBox
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox
        Me.lblCidadeAntiga = New System.Windows.Forms.Label
        Me.lblComplemento = New System.Windows.Forms.Label
        Me.txtComplemento = New Controles.TextoNumerico
        Me.lblNumero = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.txtRepique = New Controles.TextoNumerico
        Me.txtNomeFuncionario = New Controles.TextoNumerico
        Me.lblNomeFuncionario = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.lblBairro = New System.Windows.Forms.Label
        Me.lblCodigoFuncionario = New System.Windows.Forms.Label
        Me.chkHabilitado = New Stimulsoft.Controls.StiCheckBox
        Me.txtCodigoFuncionario = New Controles.TextoNumerico
        Me.txtObservacao = New Controles.TextoNumerico
        Me.lblObservacao = New System.Windows.Forms.Label
        Me.txtComissao = New Controles.TextoNumerico
        Me.lblComissao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.txtDDD = New Controles.TextoNumerico
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblDDD = New System.Windows.Forms.Label
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtCEP = New Controles.TextoNumerico
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.lblCEP = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.txtCidade = New Controles.TextoNumerico
        Me.lblCidade = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkTablita = New Stimulsoft.Controls.StiCheckBox
        Me.txtDataDemissao = New Controles.TextoNumerico
        Me.lblDataDemissao = New System.Windows.Forms.Label
        Me.txtDataAdmissao = New Controles.TextoNumerico
        Me.lblDataAdmissao = New System.Windows.Forms.Label
        Me.txtDataNascimento = New Controles.TextoNumerico
        Me.lblDataNascimento = New System.Windows.Forms.Label
        Me.cbMaoTouch = New Stimulsoft.Controls.StiComboBox
        Me.lblMaoTouch = New System.Windows.Forms.Label
        Me.txtSetor = New Controles.TextoNumerico
        Me.lblSetor = New System.Windows.Forms.Label
        Me.txtCarteiraProfissional = New Controles.TextoNumerico
        Me.lblCarteiraProfissional = New System.Windows.Forms.Label
        Me.txtCPF = New Controles.TextoNumerico
        Me.lblCPF = New System.Windows.Forms.Label
        Me.txtRG = New Controles.TextoNumerico
        Me.lblRG = New System.Windows.Forms.Label
        Me.txtCargo = New Controles.TextoNumerico
        Me.lblCargo = New System.Windows.Forms.Label
        Me.StiOutlookBar = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbPerfil = New Stimulsoft.Controls.StiComboBox
        Me.chkPerfil = New Stimulsoft.Controls.StiCheckBox
        Me.DefaultLookAndFeel2 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarManager2 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimirCadastro = New DevExpress.XtraBars.BarButtonItem
        Me.btnDireitosAcesso = New DevExpress.XtraBars.BarButtonItem
        Me.btnTrocaSenha = New DevExpress.XtraBars.BarButtonItem
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiOutlookBar.SuspendLayout()
        Me.OutlookPanelAdicionais.SuspendLayout()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 304)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(538, 192)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoFuncionario, Me.ColunaNomeFuncionario, Me.ColunaHabilitado, Me.ColunaComissao, Me.ColunaDDD, Me.ColunaTelefone})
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
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoFuncionario, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoFuncionario
        '
        Me.ColunaCodigoFuncionario.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoFuncionario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoFuncionario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoFuncionario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoFuncionario.Caption = "Código"
        Me.ColunaCodigoFuncionario.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoFuncionario.FieldName = "Código Funcionário"
        Me.ColunaCodigoFuncionario.Name = "ColunaCodigoFuncionario"
        Me.ColunaCodigoFuncionario.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoFuncionario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCodigoFuncionario.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoFuncionario.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoFuncionario.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoFuncionario.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoFuncionario.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaCodigoFuncionario.Visible = True
        Me.ColunaCodigoFuncionario.VisibleIndex = 0
        Me.ColunaCodigoFuncionario.Width = 62
        '
        'ColunaNomeFuncionario
        '
        Me.ColunaNomeFuncionario.Caption = "Nome"
        Me.ColunaNomeFuncionario.FieldName = "Nome Funcionário"
        Me.ColunaNomeFuncionario.Name = "ColunaNomeFuncionario"
        Me.ColunaNomeFuncionario.OptionsColumn.AllowEdit = False
        Me.ColunaNomeFuncionario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaNomeFuncionario.OptionsColumn.ReadOnly = True
        Me.ColunaNomeFuncionario.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeFuncionario.OptionsFilter.AllowFilter = False
        Me.ColunaNomeFuncionario.Visible = True
        Me.ColunaNomeFuncionario.VisibleIndex = 1
        Me.ColunaNomeFuncionario.Width = 175
        '
        'ColunaHabilitado
        '
        Me.ColunaHabilitado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaHabilitado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaHabilitado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaHabilitado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaHabilitado.Caption = "Habilitado"
        Me.ColunaHabilitado.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaHabilitado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaHabilitado.FieldName = "Habilitado"
        Me.ColunaHabilitado.Name = "ColunaHabilitado"
        Me.ColunaHabilitado.OptionsColumn.AllowEdit = False
        Me.ColunaHabilitado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaHabilitado.OptionsColumn.ReadOnly = True
        Me.ColunaHabilitado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaHabilitado.OptionsFilter.AllowFilter = False
        Me.ColunaHabilitado.Visible = True
        Me.ColunaHabilitado.VisibleIndex = 2
        '
        'ColunaComissao
        '
        Me.ColunaComissao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaComissao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaComissao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaComissao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaComissao.Caption = "Comissão"
        Me.ColunaComissao.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaComissao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaComissao.FieldName = "Comissão"
        Me.ColunaComissao.Name = "ColunaComissao"
        Me.ColunaComissao.OptionsColumn.AllowEdit = False
        Me.ColunaComissao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaComissao.OptionsColumn.ReadOnly = True
        Me.ColunaComissao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaComissao.OptionsFilter.AllowFilter = False
        Me.ColunaComissao.Visible = True
        Me.ColunaComissao.VisibleIndex = 3
        Me.ColunaComissao.Width = 72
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
        Me.ColunaDDD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDDD.OptionsFilter.AllowFilter = False
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 4
        Me.ColunaDDD.Width = 51
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 5
        Me.ColunaTelefone.Width = 101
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
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código Funcionário", "Nome Funcionário", "Comissão", "DDD", "Telefone"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(224, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 22)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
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
        Me.panelDadosProduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(558, 504)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 248)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAgente)
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidadeAntiga)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.txtRepique)
        Me.GroupBox1.Controls.Add(Me.txtNomeFuncionario)
        Me.GroupBox1.Controls.Add(Me.lblNomeFuncionario)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblCodigoFuncionario)
        Me.GroupBox1.Controls.Add(Me.chkHabilitado)
        Me.GroupBox1.Controls.Add(Me.txtCodigoFuncionario)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.Controls.Add(Me.txtComissao)
        Me.GroupBox1.Controls.Add(Me.lblComissao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(535, 248)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'chkAgente
        '
        Me.chkAgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgente.ForeColor = System.Drawing.Color.Navy
        Me.chkAgente.Image = Nothing
        Me.chkAgente.Location = New System.Drawing.Point(176, 66)
        Me.chkAgente.Name = "chkAgente"
        Me.chkAgente.Size = New System.Drawing.Size(72, 19)
        Me.chkAgente.TabIndex = 267
        Me.chkAgente.Text = "Agente"
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(288, 136)
        Me.cbCidade.MaxLength = 20
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(232, 20)
        Me.cbCidade.TabIndex = 8
        '
        'lblCidadeAntiga
        '
        Me.lblCidadeAntiga.BackColor = System.Drawing.Color.Transparent
        Me.lblCidadeAntiga.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidadeAntiga.ForeColor = System.Drawing.Color.Red
        Me.lblCidadeAntiga.Location = New System.Drawing.Point(392, 160)
        Me.lblCidadeAntiga.Name = "lblCidadeAntiga"
        Me.lblCidadeAntiga.Size = New System.Drawing.Size(104, 13)
        Me.lblCidadeAntiga.TabIndex = 266
        Me.lblCidadeAntiga.Text = "Cidade a Corrigir"
        Me.lblCidadeAntiga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(352, 80)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(80, 14)
        Me.lblComplemento.TabIndex = 265
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtComplemento.Location = New System.Drawing.Point(352, 96)
        Me.txtComplemento.MaxLength = 100
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(168, 20)
        Me.txtComplemento.TabIndex = 5
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = "FUNDOS"
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(288, 80)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(72, 12)
        Me.lblNumero.TabIndex = 263
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNumero.Location = New System.Drawing.Point(288, 96)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 4
        Me.txtNumero.Tag = "OBRIGATORIO"
        Me.txtNumero.Text = "222"
        '
        'txtRepique
        '
        Me.txtRepique.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRepique.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtRepique.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRepique.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtRepique.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepique.ForeColor = System.Drawing.Color.Navy
        Me.txtRepique.Formatacao = Controles.TextoNumerico.TipoFormatacao.Financeiro
        Me.txtRepique.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtRepique.Location = New System.Drawing.Point(184, 176)
        Me.txtRepique.MaxLength = 8
        Me.txtRepique.MostrarMensagem = True
        Me.txtRepique.Name = "txtRepique"
        Me.txtRepique.Size = New System.Drawing.Size(72, 20)
        Me.txtRepique.TabIndex = 11
        Me.txtRepique.Text = "80,00"
        '
        'txtNomeFuncionario
        '
        Me.txtNomeFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtNomeFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNomeFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtNomeFuncionario.Location = New System.Drawing.Point(288, 56)
        Me.txtNomeFuncionario.MaxLength = 100
        Me.txtNomeFuncionario.MostrarMensagem = True
        Me.txtNomeFuncionario.Name = "txtNomeFuncionario"
        Me.txtNomeFuncionario.Size = New System.Drawing.Size(232, 20)
        Me.txtNomeFuncionario.TabIndex = 2
        Me.txtNomeFuncionario.Text = "EMPRESA MODELO LTDA"
        '
        'lblNomeFuncionario
        '
        Me.lblNomeFuncionario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFuncionario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeFuncionario.Location = New System.Drawing.Point(288, 40)
        Me.lblNomeFuncionario.Name = "lblNomeFuncionario"
        Me.lblNomeFuncionario.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeFuncionario.TabIndex = 220
        Me.lblNomeFuncionario.Text = "Nome"
        Me.lblNomeFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(448, 16)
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
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(360, 16)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(91, 14)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(16, 120)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoFuncionario
        '
        Me.lblCodigoFuncionario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoFuncionario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoFuncionario.Location = New System.Drawing.Point(16, 40)
        Me.lblCodigoFuncionario.Name = "lblCodigoFuncionario"
        Me.lblCodigoFuncionario.Size = New System.Drawing.Size(104, 14)
        Me.lblCodigoFuncionario.TabIndex = 95
        Me.lblCodigoFuncionario.Text = "Código Funcionário"
        Me.lblCodigoFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHabilitado
        '
        Me.chkHabilitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHabilitado.ForeColor = System.Drawing.Color.Navy
        Me.chkHabilitado.Image = Nothing
        Me.chkHabilitado.Location = New System.Drawing.Point(176, 41)
        Me.chkHabilitado.Name = "chkHabilitado"
        Me.chkHabilitado.Size = New System.Drawing.Size(72, 19)
        Me.chkHabilitado.TabIndex = 1
        Me.chkHabilitado.Text = "Habilitado"
        '
        'txtCodigoFuncionario
        '
        Me.txtCodigoFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFuncionario.BackColor = System.Drawing.Color.White
        Me.txtCodigoFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCodigoFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCodigoFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCodigoFuncionario.Location = New System.Drawing.Point(16, 56)
        Me.txtCodigoFuncionario.MaxLength = 4
        Me.txtCodigoFuncionario.MostrarMensagem = True
        Me.txtCodigoFuncionario.Name = "txtCodigoFuncionario"
        Me.txtCodigoFuncionario.ReadOnly = True
        Me.txtCodigoFuncionario.Size = New System.Drawing.Size(104, 20)
        Me.txtCodigoFuncionario.TabIndex = 0
        Me.txtCodigoFuncionario.Text = "1"
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtObservacao.Location = New System.Drawing.Point(16, 216)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(504, 20)
        Me.txtObservacao.TabIndex = 15
        Me.txtObservacao.Text = "OSANCKJSDHJSDHF"
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(16, 200)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 14)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComissao
        '
        Me.txtComissao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtComissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComissao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComissao.ForeColor = System.Drawing.Color.Navy
        Me.txtComissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Financeiro
        Me.txtComissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtComissao.Location = New System.Drawing.Point(104, 176)
        Me.txtComissao.MaxLength = 8
        Me.txtComissao.MostrarMensagem = True
        Me.txtComissao.Name = "txtComissao"
        Me.txtComissao.Size = New System.Drawing.Size(64, 20)
        Me.txtComissao.TabIndex = 10
        Me.txtComissao.Text = "80,00"
        '
        'lblComissao
        '
        Me.lblComissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComissao.Location = New System.Drawing.Point(104, 160)
        Me.lblComissao.Name = "lblComissao"
        Me.lblComissao.Size = New System.Drawing.Size(80, 12)
        Me.lblComissao.TabIndex = 255
        Me.lblComissao.Text = "Comissão [%]"
        Me.lblComissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(128, 16)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CARLOS MENDES"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(72, 16)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(56, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDDD.Location = New System.Drawing.Point(288, 176)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(24, 20)
        Me.txtDDD.TabIndex = 12
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtTelefone.Location = New System.Drawing.Point(320, 176)
        Me.txtTelefone.MaxLength = 10
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(64, 20)
        Me.txtTelefone.TabIndex = 13
        Me.txtTelefone.Text = "5555-0100"
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(288, 160)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(320, 160)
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
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CepCpfCnpj
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCEP.Location = New System.Drawing.Point(16, 176)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(72, 20)
        Me.txtCEP.TabIndex = 9
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "12345-678"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(208, 136)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(45, 20)
        Me.cbEstado.TabIndex = 7
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(16, 160)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(208, 120)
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
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCidade.Location = New System.Drawing.Point(392, 176)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(128, 20)
        Me.txtCidade.TabIndex = 14
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "RIBEIRÃO PRETO"
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(288, 120)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(104, 12)
        Me.lblCidade.TabIndex = 226
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtBairro.Location = New System.Drawing.Point(16, 136)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(184, 20)
        Me.txtBairro.TabIndex = 6
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "JARDIM DAS ACÁCIAS"
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(16, 80)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 13)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtEndereco.Location = New System.Drawing.Point(16, 96)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(240, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA DAS PALMEIRAS 100"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(192, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 14)
        Me.Label2.TabIndex = 261
        Me.Label2.Text = "Repique [%]"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTablita
        '
        Me.chkTablita.BackColor = System.Drawing.Color.Transparent
        Me.chkTablita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTablita.ForeColor = System.Drawing.Color.Navy
        Me.chkTablita.Image = Nothing
        Me.chkTablita.Location = New System.Drawing.Point(8, 424)
        Me.chkTablita.Name = "chkTablita"
        Me.chkTablita.Size = New System.Drawing.Size(168, 19)
        Me.chkTablita.TabIndex = 11
        Me.chkTablita.Text = "Usar Controle deTablita"
        Me.chkTablita.UseVisualStyleBackColor = False
        '
        'txtDataDemissao
        '
        Me.txtDataDemissao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataDemissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDataDemissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataDemissao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataDemissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDemissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataDemissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataDemissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDataDemissao.Location = New System.Drawing.Point(96, 322)
        Me.txtDataDemissao.MaxLength = 10
        Me.txtDataDemissao.MostrarMensagem = True
        Me.txtDataDemissao.Name = "txtDataDemissao"
        Me.txtDataDemissao.Size = New System.Drawing.Size(72, 20)
        Me.txtDataDemissao.TabIndex = 8
        Me.txtDataDemissao.Text = "10/10/2005"
        Me.txtDataDemissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataDemissao
        '
        Me.lblDataDemissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataDemissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataDemissao.Location = New System.Drawing.Point(96, 306)
        Me.lblDataDemissao.Name = "lblDataDemissao"
        Me.lblDataDemissao.Size = New System.Drawing.Size(64, 12)
        Me.lblDataDemissao.TabIndex = 272
        Me.lblDataDemissao.Text = "Demissão"
        Me.lblDataDemissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAdmissao
        '
        Me.txtDataAdmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAdmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDataAdmissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataAdmissao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAdmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAdmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataAdmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDataAdmissao.Location = New System.Drawing.Point(8, 322)
        Me.txtDataAdmissao.MaxLength = 10
        Me.txtDataAdmissao.MostrarMensagem = True
        Me.txtDataAdmissao.Name = "txtDataAdmissao"
        Me.txtDataAdmissao.Size = New System.Drawing.Size(72, 20)
        Me.txtDataAdmissao.TabIndex = 7
        Me.txtDataAdmissao.Text = "10/10/2005"
        Me.txtDataAdmissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataAdmissao
        '
        Me.lblDataAdmissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAdmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAdmissao.Location = New System.Drawing.Point(8, 306)
        Me.lblDataAdmissao.Name = "lblDataAdmissao"
        Me.lblDataAdmissao.Size = New System.Drawing.Size(72, 12)
        Me.lblDataAdmissao.TabIndex = 270
        Me.lblDataAdmissao.Text = "Admissão"
        Me.lblDataAdmissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataNascimento
        '
        Me.txtDataNascimento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataNascimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtDataNascimento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataNascimento.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtDataNascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataNascimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataNascimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataNascimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtDataNascimento.Location = New System.Drawing.Point(8, 282)
        Me.txtDataNascimento.MaxLength = 10
        Me.txtDataNascimento.MostrarMensagem = True
        Me.txtDataNascimento.Name = "txtDataNascimento"
        Me.txtDataNascimento.Size = New System.Drawing.Size(72, 20)
        Me.txtDataNascimento.TabIndex = 6
        Me.txtDataNascimento.Text = "10/10/2005"
        Me.txtDataNascimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(8, 266)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(80, 12)
        Me.lblDataNascimento.TabIndex = 268
        Me.lblDataNascimento.Text = "Nascimento"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMaoTouch
        '
        Me.cbMaoTouch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.cbMaoTouch.Items.AddRange(New Object() {"DESTRO", "CANHOTO"})
        Me.cbMaoTouch.Location = New System.Drawing.Point(8, 240)
        Me.cbMaoTouch.MaxLength = 2
        Me.cbMaoTouch.Name = "cbMaoTouch"
        Me.cbMaoTouch.Size = New System.Drawing.Size(160, 22)
        Me.cbMaoTouch.TabIndex = 5
        '
        'lblMaoTouch
        '
        Me.lblMaoTouch.BackColor = System.Drawing.Color.Transparent
        Me.lblMaoTouch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaoTouch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaoTouch.Location = New System.Drawing.Point(8, 224)
        Me.lblMaoTouch.Name = "lblMaoTouch"
        Me.lblMaoTouch.Size = New System.Drawing.Size(104, 12)
        Me.lblMaoTouch.TabIndex = 266
        Me.lblMaoTouch.Text = "Lateralidade"
        Me.lblMaoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetor
        '
        Me.txtSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtSetor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtSetor.Location = New System.Drawing.Point(8, 200)
        Me.txtSetor.MaxLength = 50
        Me.txtSetor.MostrarMensagem = True
        Me.txtSetor.Name = "txtSetor"
        Me.txtSetor.Size = New System.Drawing.Size(160, 20)
        Me.txtSetor.TabIndex = 4
        Me.txtSetor.Text = "GERENTE"
        '
        'lblSetor
        '
        Me.lblSetor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetor.Location = New System.Drawing.Point(8, 184)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(72, 12)
        Me.lblSetor.TabIndex = 263
        Me.lblSetor.Text = "Setor"
        Me.lblSetor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCarteiraProfissional
        '
        Me.txtCarteiraProfissional.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCarteiraProfissional.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCarteiraProfissional.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCarteiraProfissional.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCarteiraProfissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCarteiraProfissional.ForeColor = System.Drawing.Color.Navy
        Me.txtCarteiraProfissional.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCarteiraProfissional.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCarteiraProfissional.Location = New System.Drawing.Point(8, 120)
        Me.txtCarteiraProfissional.MaxLength = 50
        Me.txtCarteiraProfissional.MostrarMensagem = True
        Me.txtCarteiraProfissional.Name = "txtCarteiraProfissional"
        Me.txtCarteiraProfissional.Size = New System.Drawing.Size(160, 20)
        Me.txtCarteiraProfissional.TabIndex = 2
        '
        'lblCarteiraProfissional
        '
        Me.lblCarteiraProfissional.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarteiraProfissional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCarteiraProfissional.Location = New System.Drawing.Point(8, 104)
        Me.lblCarteiraProfissional.Name = "lblCarteiraProfissional"
        Me.lblCarteiraProfissional.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCarteiraProfissional.Size = New System.Drawing.Size(120, 12)
        Me.lblCarteiraProfissional.TabIndex = 261
        Me.lblCarteiraProfissional.Text = "Carteira Profissional"
        Me.lblCarteiraProfissional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCPF.Location = New System.Drawing.Point(8, 40)
        Me.txtCPF.MaxLength = 20
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(160, 20)
        Me.txtCPF.TabIndex = 0
        Me.txtCPF.Text = "123.456.789-09"
        '
        'lblCPF
        '
        Me.lblCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF.Location = New System.Drawing.Point(8, 24)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPF.Size = New System.Drawing.Size(104, 12)
        Me.lblCPF.TabIndex = 251
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRG
        '
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtRG.Location = New System.Drawing.Point(8, 80)
        Me.txtRG.MaxLength = 20
        Me.txtRG.MostrarMensagem = True
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(160, 20)
        Me.txtRG.TabIndex = 1
        Me.txtRG.Text = "12.345.678-9"
        '
        'lblRG
        '
        Me.lblRG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRG.Location = New System.Drawing.Point(8, 64)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRG.Size = New System.Drawing.Size(104, 12)
        Me.lblRG.TabIndex = 250
        Me.lblRG.Text = "RG"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCargo
        '
        Me.txtCargo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCargo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrão
        Me.txtCargo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCargo.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCargo.ForeColor = System.Drawing.Color.Navy
        Me.txtCargo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCargo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtCargo.Location = New System.Drawing.Point(8, 160)
        Me.txtCargo.MaxLength = 50
        Me.txtCargo.MostrarMensagem = True
        Me.txtCargo.Name = "txtCargo"
        Me.txtCargo.Size = New System.Drawing.Size(160, 20)
        Me.txtCargo.TabIndex = 3
        Me.txtCargo.Text = "GERENTE"
        '
        'lblCargo
        '
        Me.lblCargo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCargo.Location = New System.Drawing.Point(8, 144)
        Me.lblCargo.Name = "lblCargo"
        Me.lblCargo.Size = New System.Drawing.Size(72, 14)
        Me.lblCargo.TabIndex = 247
        Me.lblCargo.Text = "Cargo"
        Me.lblCargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiOutlookBar
        '
        Me.StiOutlookBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBar.AutoScroll = True
        Me.StiOutlookBar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBar.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBar.Location = New System.Drawing.Point(580, 40)
        Me.StiOutlookBar.Name = "StiOutlookBar"
        Me.StiOutlookBar.Size = New System.Drawing.Size(204, 504)
        Me.StiOutlookBar.TabIndex = 1
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = True
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCargo)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCarteiraProfissional)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCarteiraProfissional)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCargo)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblSetor)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtSetor)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCPF)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCPF)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtRG)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblRG)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDataAdmissao)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDataAdmissao)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDataDemissao)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDataDemissao)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblMaoTouch)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbMaoTouch)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDataNascimento)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDataNascimento)
        Me.OutlookPanelAdicionais.Controls.Add(Me.chkTablita)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label1)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbPerfil)
        Me.OutlookPanelAdicionais.Controls.Add(Me.chkPerfil)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 453)
        Me.OutlookPanelAdicionais.TabIndex = 0
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 12)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Membro de Perfil"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerfil
        '
        Me.cbPerfil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerfil.ForeColor = System.Drawing.Color.Navy
        Me.cbPerfil.Location = New System.Drawing.Point(8, 392)
        Me.cbPerfil.MaxLength = 2
        Me.cbPerfil.Name = "cbPerfil"
        Me.cbPerfil.Size = New System.Drawing.Size(160, 22)
        Me.cbPerfil.TabIndex = 10
        '
        'chkPerfil
        '
        Me.chkPerfil.BackColor = System.Drawing.Color.Transparent
        Me.chkPerfil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerfil.ForeColor = System.Drawing.Color.Navy
        Me.chkPerfil.Image = Nothing
        Me.chkPerfil.Location = New System.Drawing.Point(8, 352)
        Me.chkPerfil.Name = "chkPerfil"
        Me.chkPerfil.Size = New System.Drawing.Size(144, 19)
        Me.chkPerfil.TabIndex = 9
        Me.chkPerfil.Text = "Perfil"
        Me.chkPerfil.UseVisualStyleBackColor = False
        '
        'DefaultLookAndFeel2
        '
        Me.DefaultLookAndFeel2.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'BarManager2
        '
        Me.BarManager2.AllowShowToolbarsPopup = False
        Me.BarManager2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.BarManager2.DockControls.Add(Me.BarDockControl5)
        Me.BarManager2.DockControls.Add(Me.BarDockControl6)
        Me.BarManager2.DockControls.Add(Me.BarDockControl7)
        Me.BarManager2.DockControls.Add(Me.BarDockControl8)
        Me.BarManager2.Form = Me
        Me.BarManager2.Images = Me.ImageList2
        Me.BarManager2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem2, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.btnMenuImprimirCadastro, Me.btnDireitosAcesso, Me.btnTrocaSenha})
        Me.BarManager2.LargeImages = Me.ImageList2
        Me.BarManager2.MaxItemId = 33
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDireitosAcesso), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTrocaSenha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "&Operações"
        Me.BarSubItem2.Id = 0
        Me.BarSubItem2.ImageIndex = 2
        Me.BarSubItem2.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.BarSubItem2.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.BarSubItem2.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.BarSubItem2.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BarSubItem2.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.BarSubItem2.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.BarSubItem2.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.BarSubItem2.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.BarSubItem2.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.BarSubItem2.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BarSubItem2.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BarSubItem2.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BarSubItem2.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.BarSubItem2.LargeImageIndex = 0
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirCadastro)})
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.BarSubItem2.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.BarSubItem2.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.BarSubItem2.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'btnMenuImprimirCadastro
        '
        Me.btnMenuImprimirCadastro.Caption = "Imprimir cadastro"
        Me.btnMenuImprimirCadastro.Id = 30
        Me.btnMenuImprimirCadastro.Name = "btnMenuImprimirCadastro"
        '
        'btnDireitosAcesso
        '
        Me.btnDireitosAcesso.Caption = "&Direitos de Acesso"
        Me.btnDireitosAcesso.Id = 31
        Me.btnDireitosAcesso.ImageIndex = 4
        Me.btnDireitosAcesso.Name = "btnDireitosAcesso"
        Me.btnDireitosAcesso.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnTrocaSenha
        '
        Me.btnTrocaSenha.Caption = "Troca de senha"
        Me.btnTrocaSenha.Id = 32
        Me.btnTrocaSenha.ImageIndex = 5
        Me.btnTrocaSenha.Name = "btnTrocaSenha"
        Me.btnTrocaSenha.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl5.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl5.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl6.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl6.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl7.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl8.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl8.Size = New System.Drawing.Size(0, 531)
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.ImageList2.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.ImageList2.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.ImageList2.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        Me.ImageList2.Images.SetKeyName(4, "PowerButtonDireitosAcesso.Image.gif")
        Me.ImageList2.Images.SetKeyName(5, "PowerButtonTrocaSenha.Image.gif")
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 547)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(794, 22)
        Me.lblRodaPe.TabIndex = 491
        Me.lblRodaPe.Text = " F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Fo" & _
            "co Busca   |   F9 - Troca Senha   |   F11 - Direitos de Acesso   "
        '
        'FRM_Cadastro_Funcionarios
        '
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.StiOutlookBar)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl7)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl6)
        Me.Controls.Add(Me.BarDockControl5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Funcionarios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Funcionários"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StiOutlookBar.ResumeLayout(False)
        Me.OutlookPanelAdicionais.ResumeLayout(False)
        Me.OutlookPanelAdicionais.PerformLayout()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
