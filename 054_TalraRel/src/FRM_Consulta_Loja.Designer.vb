<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Consulta_Loja
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Consulta_Loja))
        Me.btTodos = New Stimulsoft.Controls.StiButton()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridConsulta = New DevExpress.XtraGrid.GridControl()
        Me.GridLojas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaModelo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaArea = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GBox1 = New System.Windows.Forms.GroupBox()
        Me.cbTipoBusca = New Stimulsoft.Controls.StiComboBox()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BbVisualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.BbFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btTodos
        '
        Me.btTodos.BackColor = System.Drawing.Color.Transparent
        Me.btTodos.Image = Nothing
        Me.btTodos.Location = New System.Drawing.Point(664, 16)
        Me.btTodos.Name = "btTodos"
        Me.btTodos.Size = New System.Drawing.Size(48, 24)
        Me.btTodos.TabIndex = 3
        Me.btTodos.Text = "Todos"
        Me.btTodos.UseVisualStyleBackColor = False
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(8, 16)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(432, 23)
        Me.txtBuscaRapida.TabIndex = 0
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(608, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 24)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GridConsulta)
        Me.PanelControl2.Controls.Add(Me.GBox1)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(744, 380)
        Me.PanelControl2.TabIndex = 0
        '
        'GridConsulta
        '
        Me.GridConsulta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridConsulta.Location = New System.Drawing.Point(8, 62)
        Me.GridConsulta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridConsulta.MainView = Me.GridLojas
        Me.GridConsulta.Name = "GridConsulta"
        Me.GridConsulta.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit3})
        Me.GridConsulta.Size = New System.Drawing.Size(728, 308)
        Me.GridConsulta.TabIndex = 5
        Me.GridConsulta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridLojas, Me.GridView3})
        '
        'GridLojas
        '
        Me.GridLojas.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridLojas.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridLojas.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridLojas.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridLojas.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridLojas.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridLojas.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridLojas.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridLojas.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridLojas.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridLojas.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridLojas.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridLojas.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.Empty.Options.UseBackColor = True
        Me.GridLojas.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridLojas.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridLojas.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridLojas.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridLojas.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridLojas.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridLojas.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridLojas.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridLojas.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridLojas.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridLojas.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridLojas.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridLojas.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridLojas.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridLojas.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridLojas.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridLojas.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridLojas.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridLojas.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridLojas.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridLojas.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridLojas.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridLojas.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridLojas.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridLojas.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridLojas.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridLojas.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridLojas.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridLojas.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridLojas.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridLojas.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridLojas.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridLojas.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridLojas.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridLojas.Appearance.GroupRow.Options.UseFont = True
        Me.GridLojas.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridLojas.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridLojas.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridLojas.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridLojas.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridLojas.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridLojas.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridLojas.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridLojas.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridLojas.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridLojas.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridLojas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridLojas.Appearance.OddRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.OddRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridLojas.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridLojas.Appearance.Preview.Options.UseBackColor = True
        Me.GridLojas.Appearance.Preview.Options.UseForeColor = True
        Me.GridLojas.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridLojas.Appearance.Row.Options.UseBackColor = True
        Me.GridLojas.Appearance.Row.Options.UseForeColor = True
        Me.GridLojas.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridLojas.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridLojas.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridLojas.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridLojas.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridLojas.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridLojas.Appearance.VertLine.Options.UseBackColor = True
        Me.GridLojas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridLojas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoProduto, Me.ColunaNomeProduto, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaEstado, Me.ColunaCidade, Me.ColunaModelo, Me.ColunaArea})
        Me.GridLojas.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridLojas.GridControl = Me.GridConsulta
        Me.GridLojas.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridLojas.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridLojas.GroupRowHeight = 0
        Me.GridLojas.Name = "GridLojas"
        Me.GridLojas.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridLojas.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.GridLojas.OptionsHint.ShowColumnHeaderHints = False
        Me.GridLojas.OptionsMenu.EnableFooterMenu = False
        Me.GridLojas.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridLojas.OptionsNavigation.UseTabKey = False
        Me.GridLojas.OptionsPrint.PrintDetails = True
        Me.GridLojas.OptionsPrint.PrintFilterInfo = True
        Me.GridLojas.OptionsPrint.PrintPreview = True
        Me.GridLojas.OptionsView.EnableAppearanceEvenRow = True
        Me.GridLojas.OptionsView.EnableAppearanceOddRow = True
        Me.GridLojas.OptionsView.ShowFooter = True
        Me.GridLojas.OptionsView.ShowGroupPanel = False
        Me.GridLojas.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridLojas.OptionsView.ShowIndicator = False
        Me.GridLojas.PaintStyleName = "MixedXP"
        Me.GridLojas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoProduto
        '
        Me.ColunaCodigoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaCodigoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoProduto.Caption = "Cód."
        Me.ColunaCodigoProduto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoProduto.FieldName = "CODIGO"
        Me.ColunaCodigoProduto.Name = "ColunaCodigoProduto"
        Me.ColunaCodigoProduto.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowMove = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoProduto.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoProduto.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoProduto.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoProduto.Visible = True
        Me.ColunaCodigoProduto.VisibleIndex = 0
        Me.ColunaCodigoProduto.Width = 79
        '
        'ColunaNomeProduto
        '
        Me.ColunaNomeProduto.Caption = "Nome"
        Me.ColunaNomeProduto.FieldName = "NOME"
        Me.ColunaNomeProduto.Name = "ColunaNomeProduto"
        Me.ColunaNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColunaNomeProduto.OptionsColumn.AllowMove = False
        Me.ColunaNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColunaNomeProduto.OptionsFilter.AllowFilter = False
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 1
        Me.ColunaNomeProduto.Width = 359
        '
        'ColunaDDD
        '
        Me.ColunaDDD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.Caption = "DDD"
        Me.ColunaDDD.FieldName = "DDD"
        Me.ColunaDDD.Name = "ColunaDDD"
        Me.ColunaDDD.OptionsColumn.AllowEdit = False
        Me.ColunaDDD.OptionsColumn.AllowMove = False
        Me.ColunaDDD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.OptionsFilter.AllowFilter = False
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 2
        Me.ColunaDDD.Width = 51
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.AllowMove = False
        Me.ColunaTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 3
        Me.ColunaTelefone.Width = 145
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.OptionsColumn.AllowEdit = False
        Me.ColunaEstado.OptionsColumn.AllowMove = False
        Me.ColunaEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEstado.OptionsColumn.ReadOnly = True
        Me.ColunaEstado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaEstado.OptionsFilter.AllowFilter = False
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 4
        Me.ColunaEstado.Width = 46
        '
        'ColunaCidade
        '
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 5
        Me.ColunaCidade.Width = 194
        '
        'ColunaModelo
        '
        Me.ColunaModelo.Caption = "Modelo"
        Me.ColunaModelo.FieldName = "MODELO"
        Me.ColunaModelo.Name = "ColunaModelo"
        Me.ColunaModelo.Visible = True
        Me.ColunaModelo.VisibleIndex = 6
        Me.ColunaModelo.Width = 154
        '
        'ColunaArea
        '
        Me.ColunaArea.Caption = "Área"
        Me.ColunaArea.FieldName = "AREA"
        Me.ColunaArea.Name = "ColunaArea"
        Me.ColunaArea.Visible = True
        Me.ColunaArea.VisibleIndex = 7
        Me.ColunaArea.Width = 168
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.RepositoryItemCheckEdit3.ValueGrayed = False
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridConsulta
        Me.GridView3.Name = "GridView3"
        '
        'GBox1
        '
        Me.GBox1.Controls.Add(Me.txtBuscaRapida)
        Me.GBox1.Controls.Add(Me.cbTipoBusca)
        Me.GBox1.Controls.Add(Me.btTodos)
        Me.GBox1.Controls.Add(Me.btFiltrar)
        Me.GBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBox1.Location = New System.Drawing.Point(8, 8)
        Me.GBox1.Name = "GBox1"
        Me.GBox1.Size = New System.Drawing.Size(728, 48)
        Me.GBox1.TabIndex = 0
        Me.GBox1.TabStop = False
        Me.GBox1.Text = " Busca"
        '
        'cbTipoBusca
        '
        Me.cbTipoBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoBusca.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoBusca.Items.AddRange(New Object() {"Código Loja", "Nome Loja", "Modelo", "Área", "UF", "DDD", "Telefone", "Cidade"})
        Me.cbTipoBusca.Location = New System.Drawing.Point(456, 16)
        Me.cbTipoBusca.Name = "cbTipoBusca"
        Me.cbTipoBusca.Size = New System.Drawing.Size(144, 24)
        Me.cbTipoBusca.TabIndex = 1
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem2, Me.BbVisualizar, Me.BbFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BbFim)})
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
        Me.BarSubItem2.ImageIndex = 0
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BbVisualizar)})
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(153, 187, 234)
        Me.BarSubItem2.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.BarSubItem2.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.BarSubItem2.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BbVisualizar
        '
        Me.BbVisualizar.Caption = "Visualizar"
        Me.BbVisualizar.Id = 22
        Me.BbVisualizar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BbVisualizar.Name = "BbVisualizar"
        '
        'BbFim
        '
        Me.BbFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BbFim.Caption = "&Fim"
        Me.BbFim.Id = 18
        Me.BbFim.ImageIndex = 1
        Me.BbFim.Name = "BbFim"
        Me.BbFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(762, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 432)
        Me.barDockControlBottom.Size = New System.Drawing.Size(762, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 395)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(762, 37)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 395)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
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
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'FRM_Consulta_Loja
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(762, 432)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Consulta_Loja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Consulta de Lojas ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox1.ResumeLayout(False)
        Me.GBox1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbTipoBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BbVisualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BbFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents GridConsulta As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridLojas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaModelo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaArea As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
