Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoCompra.Location = New System.Drawing.Point(8, 120)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Size = New System.Drawing.Size(112, 12)
        Me.lblPrecoCompra.TabIndex = 9
        Me.lblPrecoCompra.Text = "Custo (Un. Compra)"
        Me.lblPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLocalImpressao
        '
        Me.cbLocalImpressao.BackColor = System.Drawing.Color.White
        Me.cbLocalImpressao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocalImpressao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocalImpressao.ForeColor = System.Drawing.Color.Navy
        Me.cbLocalImpressao.Items.AddRange(New Object() {"NENHUM", "COZINHA", "BAR", "COPA", "COPA 2", "COPA 3", "COPA 4", "COPA 5", "COPA 6", "COPA 7", "COPA 8", "COPA 9", "COPA 10"})
        Me.cbLocalImpressao.Location = New System.Drawing.Point(252, 136)
        Me.cbLocalImpressao.Name = "cbLocalImpressao"
        Me.cbLocalImpressao.Size = New System.Drawing.Size(216, 21)
        Me.cbLocalImpressao.TabIndex = 9
        '
        'lblLocalImpressao
        '
        Me.lblLocalImpressao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLocalImpressao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalImpressao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLocalImpressao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLocalImpressao.Location = New System.Drawing.Point(252, 120)
        Me.lblLocalImpressao.Name = "lblLocalImpressao"
        Me.lblLocalImpressao.Size = New System.Drawing.Size(98, 16)
        Me.lblLocalImpressao.TabIndex = 11
        Me.lblLocalImpressao.Text = "Local Impressão"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoProduto.Location = New System.Drawing.Point(8, 56)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.MostrarMensagem = True
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.ReadOnly = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(123, 20)
        Me.txtCodigoProduto.TabIndex = 1
        Me.txtCodigoProduto.Text = "15363"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(252, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Custo (Un S.)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipController1.SetToolTip(Me.Label3, "Custo (Un Saída)")
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl2.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl2.Location = New System.Drawing.Point(10, 273)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(482, 226)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.TabStop = False
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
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
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoProduto, Me.ColunaNomeProduto, Me.ColunaGrupo, Me.ColunaSubgrupo, Me.ColunaEstoque, Me.ColunaPreco})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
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
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoProduto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoProduto
        '
        Me.ColunaCodigoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoProduto.Caption = "Código"
        Me.ColunaCodigoProduto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoProduto.FieldName = "Código Produto"
        Me.ColunaCodigoProduto.Name = "ColunaCodigoProduto"
        Me.ColunaCodigoProduto.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowMove = False
        Me.ColunaCodigoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoProduto.OptionsColumn.FixedWidth = True
        Me.ColunaCodigoProduto.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoProduto.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoProduto.Visible = True
        Me.ColunaCodigoProduto.VisibleIndex = 0
        Me.ColunaCodigoProduto.Width = 72
        '
        'ColunaNomeProduto
        '
        Me.ColunaNomeProduto.Caption = "Produto"
        Me.ColunaNomeProduto.FieldName = "Nome Produto"
        Me.ColunaNomeProduto.Name = "ColunaNomeProduto"
        Me.ColunaNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColunaNomeProduto.OptionsColumn.AllowMove = False
        Me.ColunaNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColunaNomeProduto.OptionsFilter.AllowFilter = False
        Me.ColunaNomeProduto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 1
        Me.ColunaNomeProduto.Width = 121
        '
        'ColunaGrupo
        '
        Me.ColunaGrupo.Caption = "Grupo"
        Me.ColunaGrupo.FieldName = "Grupo"
        Me.ColunaGrupo.Name = "ColunaGrupo"
        Me.ColunaGrupo.OptionsColumn.AllowEdit = False
        Me.ColunaGrupo.OptionsColumn.AllowMove = False
        Me.ColunaGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaGrupo.OptionsColumn.ReadOnly = True
        Me.ColunaGrupo.OptionsFilter.AllowFilter = False
        Me.ColunaGrupo.Visible = True
        Me.ColunaGrupo.VisibleIndex = 2
        Me.ColunaGrupo.Width = 79
        '
        'ColunaSubgrupo
        '
        Me.ColunaSubgrupo.Caption = "Subgrupo"
        Me.ColunaSubgrupo.FieldName = "Subgrupo"
        Me.ColunaSubgrupo.Name = "ColunaSubgrupo"
        Me.ColunaSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColunaSubgrupo.OptionsColumn.AllowMove = False
        Me.ColunaSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColunaSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColunaSubgrupo.Visible = True
        Me.ColunaSubgrupo.VisibleIndex = 3
        Me.ColunaSubgrupo.Width = 79
        '
        'ColunaEstoque
        '
        Me.ColunaEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaEstoque.Caption = "Estoque"
        Me.ColunaEstoque.DisplayFormat.FormatString = "n3"
        Me.ColunaEstoque.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstoque.FieldName = "Quantidade Estoque"
        Me.ColunaEstoque.Name = "ColunaEstoque"
        Me.ColunaEstoque.OptionsColumn.AllowEdit = False
        Me.ColunaEstoque.OptionsColumn.AllowMove = False
        Me.ColunaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEstoque.OptionsColumn.ReadOnly = True
        Me.ColunaEstoque.OptionsFilter.AllowFilter = False
        Me.ColunaEstoque.Visible = True
        Me.ColunaEstoque.VisibleIndex = 4
        Me.ColunaEstoque.Width = 55
        '
        'ColunaPreco
        '
        Me.ColunaPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.Caption = "Preço"
        Me.ColunaPreco.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaPreco.FieldName = "Preço Venda"
        Me.ColunaPreco.Name = "ColunaPreco"
        Me.ColunaPreco.OptionsColumn.AllowEdit = False
        Me.ColunaPreco.OptionsColumn.AllowMove = False
        Me.ColunaPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaPreco.OptionsColumn.ReadOnly = True
        Me.ColunaPreco.OptionsFilter.AllowFilter = False
        Me.ColunaPreco.Visible = True
        Me.ColunaPreco.VisibleIndex = 5
        Me.ColunaPreco.Width = 76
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
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFornecedor.Location = New System.Drawing.Point(5, 176)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(66, 16)
        Me.lblFornecedor.TabIndex = 29
        Me.lblFornecedor.Text = "Fornecedor"
        '
        'lblCodigoReferencia
        '
        Me.lblCodigoReferencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoReferencia.Location = New System.Drawing.Point(5, 219)
        Me.lblCodigoReferencia.Name = "lblCodigoReferencia"
        Me.lblCodigoReferencia.Size = New System.Drawing.Size(112, 12)
        Me.lblCodigoReferencia.TabIndex = 204
        Me.lblCodigoReferencia.Text = "Código Referência"
        Me.lblCodigoReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoReferencia
        '
        Me.txtCodigoReferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoReferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoReferencia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoReferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoReferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoReferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(5, 235)
        Me.txtCodigoReferencia.MaxLength = 30
        Me.txtCodigoReferencia.MostrarMensagem = True
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(131, 20)
        Me.txtCodigoReferencia.TabIndex = 2
        Me.txtCodigoReferencia.Tag = "OBRIGATORIO"
        Me.txtCodigoReferencia.Text = "PROD 01"
        '
        'txtFornecedor
        '
        Me.txtFornecedor.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtFornecedor.BackColor = System.Drawing.Color.White
        Me.txtFornecedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFornecedor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFornecedor.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFornecedor.ForeColor = System.Drawing.Color.Navy
        Me.txtFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtFornecedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFornecedor.Location = New System.Drawing.Point(5, 192)
        Me.txtFornecedor.MaxLength = 100
        Me.txtFornecedor.MostrarMensagem = True
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.ReadOnly = True
        Me.txtFornecedor.Size = New System.Drawing.Size(248, 21)
        Me.txtFornecedor.TabIndex = 1
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookForncedor)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPrecoSetor)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAjustaPreco)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelHappyHour)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.otlpnlPromocao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEntrega)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelIntegracao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelSintegra)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPocket)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelTouch)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEstoqueAux)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPanel1)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelComposicao)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelBalanca)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFiscal)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelGeral)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelEstoque)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelProducao)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(522, 40)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 503)
        Me.StiOutlookBarInfosProdutos.TabIndex = 0
        '
        'OutlookForncedor
        '
        Me.OutlookForncedor.Collapsed = False
        Me.OutlookForncedor.Controls.Add(Me.StiButton2)
        Me.OutlookForncedor.Controls.Add(Me.StiButton1)
        Me.OutlookForncedor.Controls.Add(Me.gcFornecedores)
        Me.OutlookForncedor.Controls.Add(Me.txtFornecedor)
        Me.OutlookForncedor.Controls.Add(Me.lblFornecedor)
        Me.OutlookForncedor.Controls.Add(Me.lblCodigoReferencia)
        Me.OutlookForncedor.Controls.Add(Me.txtCodigoReferencia)
        Me.OutlookForncedor.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookForncedor.Location = New System.Drawing.Point(0, 2186)
        Me.OutlookForncedor.Name = "OutlookForncedor"
        Me.OutlookForncedor.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookForncedor.Size = New System.Drawing.Size(253, 22)
        Me.OutlookForncedor.TabIndex = 17
        Me.OutlookForncedor.Text = "Fornecedores"
        '
        'StiButton2
        '
        Me.StiButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiButton2.BackColor = System.Drawing.Color.Transparent
        Me.StiButton2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiButton2.Image = Nothing
        Me.StiButton2.Location = New System.Drawing.Point(202, 233)
        Me.StiButton2.Name = "StiButton2"
        Me.StiButton2.Size = New System.Drawing.Size(48, 22)
        Me.StiButton2.TabIndex = 248
        Me.StiButton2.Text = "Excluir"
        Me.StiButton2.UseVisualStyleBackColor = False
        '
        'StiButton1
        '
        Me.StiButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiButton1.Image = Nothing
        Me.StiButton1.Location = New System.Drawing.Point(148, 233)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.Size = New System.Drawing.Size(48, 22)
        Me.StiButton1.TabIndex = 247
        Me.StiButton1.Text = "Inserir"
        Me.StiButton1.UseVisualStyleBackColor = False
        '
        'gcFornecedores
        '
        Me.gcFornecedores.AllowUserToAddRows = False
        Me.gcFornecedores.AllowUserToDeleteRows = False
        Me.gcFornecedores.BackgroundColor = System.Drawing.Color.White
        Me.gcFornecedores.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gcFornecedores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gcFornecedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gcFornecedores.GridColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.gcFornecedores.Location = New System.Drawing.Point(0, 26)
        Me.gcFornecedores.Name = "gcFornecedores"
        Me.gcFornecedores.ReadOnly = True
        Me.gcFornecedores.RowHeadersVisible = False
        Me.gcFornecedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gcFornecedores.Size = New System.Drawing.Size(253, 148)
        Me.gcFornecedores.TabIndex = 0
        '
        'OutlookPrecoSetor
        '
        Me.OutlookPrecoSetor.Collapsed = False
        Me.OutlookPrecoSetor.Controls.Add(Me.btExcluirPrecoSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.btInserirPrecoSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.txtPorcentagemSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.txtPrecoSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.lblSetorPorcento)
        Me.OutlookPrecoSetor.Controls.Add(Me.lblValorVendaSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.cbSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.lblPrecoSetor)
        Me.OutlookPrecoSetor.Controls.Add(Me.GridPrecoSetores)
        Me.OutlookPrecoSetor.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPrecoSetor.Location = New System.Drawing.Point(0, 2164)
        Me.OutlookPrecoSetor.Name = "OutlookPrecoSetor"
        Me.OutlookPrecoSetor.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPrecoSetor.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPrecoSetor.TabIndex = 16
        Me.OutlookPrecoSetor.Text = "Preço por Setor"
        Me.OutlookPrecoSetor.Visible = False
        '
        'btExcluirPrecoSetor
        '
        Me.btExcluirPrecoSetor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btExcluirPrecoSetor.BackColor = System.Drawing.Color.Transparent
        Me.btExcluirPrecoSetor.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btExcluirPrecoSetor.Image = Nothing
        Me.btExcluirPrecoSetor.Location = New System.Drawing.Point(126, 244)
        Me.btExcluirPrecoSetor.Name = "btExcluirPrecoSetor"
        Me.btExcluirPrecoSetor.Size = New System.Drawing.Size(48, 22)
        Me.btExcluirPrecoSetor.TabIndex = 247
        Me.btExcluirPrecoSetor.Text = "Excluir"
        Me.btExcluirPrecoSetor.UseVisualStyleBackColor = False
        '
        'btInserirPrecoSetor
        '
        Me.btInserirPrecoSetor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btInserirPrecoSetor.BackColor = System.Drawing.Color.Transparent
        Me.btInserirPrecoSetor.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btInserirPrecoSetor.Image = Nothing
        Me.btInserirPrecoSetor.Location = New System.Drawing.Point(180, 244)
        Me.btInserirPrecoSetor.Name = "btInserirPrecoSetor"
        Me.btInserirPrecoSetor.Size = New System.Drawing.Size(48, 22)
        Me.btInserirPrecoSetor.TabIndex = 246
        Me.btInserirPrecoSetor.Text = "Aplicar"
        Me.btInserirPrecoSetor.UseVisualStyleBackColor = False
        '
        'txtPorcentagemSetor
        '
        Me.txtPorcentagemSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPorcentagemSetor.BackColor = System.Drawing.Color.White
        Me.txtPorcentagemSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPorcentagemSetor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPorcentagemSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPorcentagemSetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentagemSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtPorcentagemSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtPorcentagemSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPorcentagemSetor.Location = New System.Drawing.Point(193, 213)
        Me.txtPorcentagemSetor.MaxLength = 10
        Me.txtPorcentagemSetor.MostrarMensagem = True
        Me.txtPorcentagemSetor.Name = "txtPorcentagemSetor"
        Me.txtPorcentagemSetor.ReadOnly = True
        Me.txtPorcentagemSetor.Size = New System.Drawing.Size(40, 20)
        Me.txtPorcentagemSetor.TabIndex = 245
        Me.txtPorcentagemSetor.Text = "100,00"
        '
        'txtPrecoSetor
        '
        Me.txtPrecoSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoSetor.BackColor = System.Drawing.Color.White
        Me.txtPrecoSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrecoSetor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoSetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtPrecoSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoSetor.Location = New System.Drawing.Point(95, 213)
        Me.txtPrecoSetor.MaxLength = 10
        Me.txtPrecoSetor.MostrarMensagem = True
        Me.txtPrecoSetor.Name = "txtPrecoSetor"
        Me.txtPrecoSetor.Size = New System.Drawing.Size(88, 20)
        Me.txtPrecoSetor.TabIndex = 244
        Me.txtPrecoSetor.Text = "2.000,00"
        '
        'lblSetorPorcento
        '
        Me.lblSetorPorcento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSetorPorcento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetorPorcento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetorPorcento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSetorPorcento.Location = New System.Drawing.Point(237, 218)
        Me.lblSetorPorcento.Name = "lblSetorPorcento"
        Me.lblSetorPorcento.Size = New System.Drawing.Size(14, 15)
        Me.lblSetorPorcento.TabIndex = 243
        Me.lblSetorPorcento.Text = "%"
        '
        'lblValorVendaSetor
        '
        Me.lblValorVendaSetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValorVendaSetor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorVendaSetor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorVendaSetor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValorVendaSetor.Location = New System.Drawing.Point(2, 215)
        Me.lblValorVendaSetor.Name = "lblValorVendaSetor"
        Me.lblValorVendaSetor.Size = New System.Drawing.Size(88, 18)
        Me.lblValorVendaSetor.TabIndex = 242
        Me.lblValorVendaSetor.Text = "Preço de venda:"
        '
        'cbSetor
        '
        Me.cbSetor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSetor.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbSetor.ForeColor = System.Drawing.Color.Navy
        Me.cbSetor.Location = New System.Drawing.Point(48, 184)
        Me.cbSetor.Name = "cbSetor"
        Me.cbSetor.Size = New System.Drawing.Size(205, 23)
        Me.cbSetor.TabIndex = 241
        '
        'lblPrecoSetor
        '
        Me.lblPrecoSetor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPrecoSetor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoSetor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoSetor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrecoSetor.Location = New System.Drawing.Point(6, 186)
        Me.lblPrecoSetor.Name = "lblPrecoSetor"
        Me.lblPrecoSetor.Size = New System.Drawing.Size(36, 16)
        Me.lblPrecoSetor.TabIndex = 17
        Me.lblPrecoSetor.Text = "Setor"
        '
        'GridPrecoSetores
        '
        Me.GridPrecoSetores.AllowUserToAddRows = False
        Me.GridPrecoSetores.AllowUserToDeleteRows = False
        Me.GridPrecoSetores.BackgroundColor = System.Drawing.Color.White
        Me.GridPrecoSetores.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPrecoSetores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridPrecoSetores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPrecoSetores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaSetor, Me.precovenda, Me.porcentagem})
        Me.GridPrecoSetores.GridColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.GridPrecoSetores.Location = New System.Drawing.Point(0, 26)
        Me.GridPrecoSetores.Name = "GridPrecoSetores"
        Me.GridPrecoSetores.ReadOnly = True
        Me.GridPrecoSetores.RowHeadersVisible = False
        Me.GridPrecoSetores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPrecoSetores.Size = New System.Drawing.Size(253, 148)
        Me.GridPrecoSetores.TabIndex = 0
        '
        'colunaSetor
        '
        Me.colunaSetor.DataPropertyName = "nomeSetor"
        Me.colunaSetor.HeaderText = "Setor"
        Me.colunaSetor.Name = "colunaSetor"
        Me.colunaSetor.ReadOnly = True
        Me.colunaSetor.Width = 120
        '
        'precovenda
        '
        Me.precovenda.DataPropertyName = "precoVenda"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0,00"
        Me.precovenda.DefaultCellStyle = DataGridViewCellStyle3
        Me.precovenda.HeaderText = "Preço"
        Me.precovenda.Name = "precovenda"
        Me.precovenda.ReadOnly = True
        Me.precovenda.Width = 80
        '
        'porcentagem
        '
        Me.porcentagem.DataPropertyName = "porcentagem"
        Me.porcentagem.HeaderText = "%"
        Me.porcentagem.Name = "porcentagem"
        Me.porcentagem.ReadOnly = True
        Me.porcentagem.Width = 50
        '
        'OutlookPanelAjustaPreco
        '
        Me.OutlookPanelAjustaPreco.Collapsed = False
        Me.OutlookPanelAjustaPreco.Controls.Add(Me.GroupBox3)
        Me.OutlookPanelAjustaPreco.Controls.Add(Me.GroupBox4)
        Me.OutlookPanelAjustaPreco.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAjustaPreco.Location = New System.Drawing.Point(0, 2142)
        Me.OutlookPanelAjustaPreco.Name = "OutlookPanelAjustaPreco"
        Me.OutlookPanelAjustaPreco.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelAjustaPreco.Size = New System.Drawing.Size(253, 22)
        Me.OutlookPanelAjustaPreco.TabIndex = 15
        Me.OutlookPanelAjustaPreco.Text = "Ajustes Programáveis"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtNovoPreco)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtDataAtualizacaoPreco)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(231, 80)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Preço Venda"
        '
        'txtNovoPreco
        '
        Me.txtNovoPreco.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNovoPreco.BackColor = System.Drawing.Color.White
        Me.txtNovoPreco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNovoPreco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNovoPreco.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNovoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtNovoPreco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtNovoPreco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNovoPreco.Location = New System.Drawing.Point(120, 48)
        Me.txtNovoPreco.MaxLength = 10
        Me.txtNovoPreco.MostrarMensagem = True
        Me.txtNovoPreco.Name = "txtNovoPreco"
        Me.txtNovoPreco.Size = New System.Drawing.Size(80, 20)
        Me.txtNovoPreco.TabIndex = 1
        Me.txtNovoPreco.Text = "2.000,00"
        Me.txtNovoPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 16)
        Me.Label15.TabIndex = 57
    End Sub

    Private WithEvents lblFornecedor As System.Windows.Forms.Label
    Private WithEvents lblCodigoReferencia As System.Windows.Forms.Label
    Private WithEvents txtCodigoReferencia As Controles.TextoNumerico
    Private WithEvents txtFornecedor As Controles.TextoNumerico
    Private WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Private WithEvents OutlookForncedor As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    Private WithEvents gcFornecedores As System.Windows.Forms.DataGridView
    Friend WithEvents OutlookPrecoSetor As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btExcluirPrecoSetor As Stimulsoft.Controls.StiButton
    Friend WithEvents btInserirPrecoSetor As Stimulsoft.Controls.StiButton
    Friend WithEvents txtPorcentagemSetor As Controles.TextoNumerico
    Friend WithEvents txtPrecoSetor As Controles.TextoNumerico
    Private WithEvents lblSetorPorcento As System.Windows.Forms.Label
    Private WithEvents lblValorVendaSetor As System.Windows.Forms.Label
    Friend WithEvents cbSetor As Stimulsoft.Controls.StiComboBox
    Private WithEvents lblPrecoSetor As System.Windows.Forms.Label
    Friend WithEvents GridPrecoSetores As System.Windows.Forms.DataGridView
    Friend WithEvents gcBtn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btInserirFoto As Stimulsoft.Controls.StiButton
    Friend WithEvents btExcluirFoto As Stimulsoft.Controls.StiButton
    Friend WithEvents pbImagem As System.Windows.Forms.PictureBox
    Friend WithEvents StiButton2 As Stimulsoft.Controls.StiButton
    Friend WithEvents colunaSetor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents precovenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents porcentagem As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents txtNovoPreco As Controles.TextoNumerico
    Private WithEvents Label15 As System.Windows.Forms.Label
End Class
