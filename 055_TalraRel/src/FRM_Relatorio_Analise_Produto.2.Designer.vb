Partial Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'GridViewFornecedor
        '
        Me.GridViewFornecedor.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewFornecedor.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewFornecedor.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewFornecedor.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewFornecedor.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewFornecedor.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewFornecedor.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewFornecedor.Appearance.Row.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.Row.Options.UseFont = True
        Me.GridViewFornecedor.Appearance.Row.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewFornecedor.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewFornecedor.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewFornecedor.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewFornecedor.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewFornecedor.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewFornecedor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewFornecedor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColFornecedoresMarcados, Me.ColFornecedorNome})
        Me.GridViewFornecedor.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewFornecedor.GridControl = Me.GrdCtrlFornecedor
        Me.GridViewFornecedor.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridViewFornecedor.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewFornecedor.GroupRowHeight = 0
        Me.GridViewFornecedor.Name = "GridViewFornecedor"
        Me.GridViewFornecedor.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewFornecedor.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewFornecedor.OptionsNavigation.UseTabKey = False
        Me.GridViewFornecedor.OptionsPrint.PrintDetails = True
        Me.GridViewFornecedor.OptionsPrint.PrintFilterInfo = True
        Me.GridViewFornecedor.OptionsPrint.PrintPreview = True
        Me.GridViewFornecedor.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewFornecedor.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewFornecedor.OptionsView.ShowAutoFilterRow = True
        Me.GridViewFornecedor.OptionsView.ShowFooter = True
        Me.GridViewFornecedor.OptionsView.ShowGroupPanel = False
        Me.GridViewFornecedor.OptionsView.ShowHorzLines = False
        Me.GridViewFornecedor.OptionsView.ShowIndicator = False
        Me.GridViewFornecedor.PaintStyleName = "Style3D"
        Me.GridViewFornecedor.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColFornecedorNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColFornecedoresMarcados
        '
        Me.ColFornecedoresMarcados.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedoresMarcados.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColFornecedoresMarcados.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedoresMarcados.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColFornecedoresMarcados.Caption = "[x]"
        Me.ColFornecedoresMarcados.FieldName = "Marcado"
        Me.ColFornecedoresMarcados.Name = "ColFornecedoresMarcados"
        Me.ColFornecedoresMarcados.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedoresMarcados.OptionsColumn.AllowMove = False
        Me.ColFornecedoresMarcados.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedoresMarcados.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColFornecedoresMarcados.Visible = True
        Me.ColFornecedoresMarcados.VisibleIndex = 0
        Me.ColFornecedoresMarcados.Width = 60
        '
        'ColFornecedorNome
        '
        Me.ColFornecedorNome.Caption = "Fornecedor"
        Me.ColFornecedorNome.FieldName = "Fornecedor"
        Me.ColFornecedorNome.Name = "ColFornecedorNome"
        Me.ColFornecedorNome.OptionsColumn.AllowEdit = False
        Me.ColFornecedorNome.OptionsColumn.AllowFocus = False
        Me.ColFornecedorNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedorNome.OptionsColumn.AllowMove = False
        Me.ColFornecedorNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorNome.OptionsColumn.ReadOnly = True
        Me.ColFornecedorNome.OptionsFilter.AllowFilter = False
        Me.ColFornecedorNome.Visible = True
        Me.ColFornecedorNome.VisibleIndex = 1
        Me.ColFornecedorNome.Width = 192
        '
        'RepositoryItemImageComboBox4
        '
        Me.RepositoryItemImageComboBox4.AutoHeight = False
        Me.RepositoryItemImageComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox4.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox4.Name = "RepositoryItemImageComboBox4"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.GrdCtrlFornecedor
        Me.GridView7.Name = "GridView7"
        '
        'OutlookPanelSubgrupo
        '
        Me.OutlookPanelSubgrupo.Collapsed = False
        Me.OutlookPanelSubgrupo.Controls.Add(Me.chkSubgrupoSelect)
        Me.OutlookPanelSubgrupo.Controls.Add(Me.chkSubgrupoTodo)
        Me.OutlookPanelSubgrupo.Controls.Add(Me.GrdCtrlSubgrupo)
        Me.OutlookPanelSubgrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSubgrupo.Location = New System.Drawing.Point(0, 316)
        Me.OutlookPanelSubgrupo.Name = "OutlookPanelSubgrupo"
        Me.OutlookPanelSubgrupo.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelSubgrupo.TabIndex = 4
        Me.OutlookPanelSubgrupo.Text = "Subgrupo"
        '
        'chkSubgrupoSelect
        '
        Me.chkSubgrupoSelect.Location = New System.Drawing.Point(64, 25)
        Me.chkSubgrupoSelect.Name = "chkSubgrupoSelect"
        Me.chkSubgrupoSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubgrupoSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupoSelect.Properties.Appearance.Options.UseFont = True
        Me.chkSubgrupoSelect.Properties.Appearance.Options.UseForeColor = True
        Me.chkSubgrupoSelect.Properties.Caption = "por Subgrupo"
        Me.chkSubgrupoSelect.Size = New System.Drawing.Size(96, 19)
        Me.chkSubgrupoSelect.TabIndex = 272
        '
        'chkSubgrupoTodo
        '
        Me.chkSubgrupoTodo.Location = New System.Drawing.Point(5, 25)
        Me.chkSubgrupoTodo.Name = "chkSubgrupoTodo"
        Me.chkSubgrupoTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubgrupoTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSubgrupoTodo.Properties.Appearance.Options.UseFont = True
        Me.chkSubgrupoTodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkSubgrupoTodo.Properties.Caption = "[x]"
        Me.chkSubgrupoTodo.Properties.ReadOnly = True
        Me.chkSubgrupoTodo.Size = New System.Drawing.Size(51, 19)
        Me.chkSubgrupoTodo.TabIndex = 273
        '
        'GrdCtrlSubgrupo
        '
        Me.GrdCtrlSubgrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlSubgrupo.EmbeddedNavigator.Name = ""
        Me.GrdCtrlSubgrupo.Location = New System.Drawing.Point(8, 48)
        Me.GrdCtrlSubgrupo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GrdCtrlSubgrupo.MainView = Me.GridViewSubgrupos
        Me.GrdCtrlSubgrupo.Name = "GrdCtrlSubgrupo"
        Me.GrdCtrlSubgrupo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GrdCtrlSubgrupo.Size = New System.Drawing.Size(254, 256)
        Me.GrdCtrlSubgrupo.TabIndex = 268
        Me.GrdCtrlSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSubgrupos, Me.GridView5})
        '
        'GridViewSubgrupos
        '
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewSubgrupos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewSubgrupos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewSubgrupos.Appearance.Row.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.Row.Options.UseFont = True
        Me.GridViewSubgrupos.Appearance.Row.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewSubgrupos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewSubgrupos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewSubgrupos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewSubgrupos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewSubgrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewSubgrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColSubgruposMarcados, Me.ColSubgrupoNome})
        Me.GridViewSubgrupos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewSubgrupos.GridControl = Me.GrdCtrlSubgrupo
        Me.GridViewSubgrupos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridViewSubgrupos.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewSubgrupos.GroupRowHeight = 0
        Me.GridViewSubgrupos.Name = "GridViewSubgrupos"
        Me.GridViewSubgrupos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewSubgrupos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewSubgrupos.OptionsNavigation.UseTabKey = False
        Me.GridViewSubgrupos.OptionsPrint.PrintDetails = True
        Me.GridViewSubgrupos.OptionsPrint.PrintFilterInfo = True
        Me.GridViewSubgrupos.OptionsPrint.PrintPreview = True
        Me.GridViewSubgrupos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewSubgrupos.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewSubgrupos.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSubgrupos.OptionsView.ShowFooter = True
        Me.GridViewSubgrupos.OptionsView.ShowGroupPanel = False
        Me.GridViewSubgrupos.OptionsView.ShowHorzLines = False
        Me.GridViewSubgrupos.OptionsView.ShowIndicator = False
        Me.GridViewSubgrupos.PaintStyleName = "Style3D"
        Me.GridViewSubgrupos.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupoNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColSubgruposMarcados
        '
        Me.ColSubgruposMarcados.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgruposMarcados.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColSubgruposMarcados.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgruposMarcados.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColSubgruposMarcados.Caption = "[x]"
        Me.ColSubgruposMarcados.FieldName = "Marcado"
        Me.ColSubgruposMarcados.Name = "ColSubgruposMarcados"
        Me.ColSubgruposMarcados.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgruposMarcados.OptionsColumn.AllowMove = False
        Me.ColSubgruposMarcados.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgruposMarcados.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColSubgruposMarcados.Visible = True
        Me.ColSubgruposMarcados.VisibleIndex = 0
        Me.ColSubgruposMarcados.Width = 60
        '
        'ColSubgrupoNome
        '
        Me.ColSubgrupoNome.Caption = "Subgrupo"
        Me.ColSubgrupoNome.FieldName = "Subgrupo"
        Me.ColSubgrupoNome.Name = "ColSubgrupoNome"
        Me.ColSubgrupoNome.OptionsColumn.AllowEdit = False
        Me.ColSubgrupoNome.OptionsColumn.AllowFocus = False
        Me.ColSubgrupoNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupoNome.OptionsColumn.AllowMove = False
        Me.ColSubgrupoNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoNome.OptionsColumn.ReadOnly = True
        Me.ColSubgrupoNome.OptionsFilter.AllowFilter = False
        Me.ColSubgrupoNome.Visible = True
        Me.ColSubgrupoNome.VisibleIndex = 1
        Me.ColSubgrupoNome.Width = 192
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.GrdCtrlSubgrupo
        Me.GridView5.Name = "GridView5"
        '
        'OutlookPanelGrupo
        '
        Me.OutlookPanelGrupo.Collapsed = False
        Me.OutlookPanelGrupo.Controls.Add(Me.chkGrupoTodo)
        Me.OutlookPanelGrupo.Controls.Add(Me.chkGrupoSelect)
        Me.OutlookPanelGrupo.Controls.Add(Me.GrdCtrlGrupo)
        Me.OutlookPanelGrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelGrupo.Location = New System.Drawing.Point(0, 294)
        Me.OutlookPanelGrupo.Name = "OutlookPanelGrupo"
        Me.OutlookPanelGrupo.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelGrupo.TabIndex = 3
        Me.OutlookPanelGrupo.Text = "Grupo"
        '
        'chkGrupoTodo
        '
        Me.chkGrupoTodo.Location = New System.Drawing.Point(5, 25)
        Me.chkGrupoTodo.Name = "chkGrupoTodo"
        Me.chkGrupoTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrupoTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupoTodo.Properties.Appearance.Options.UseFont = True
        Me.chkGrupoTodo.Properties.Appearance.Options.UseForeColor = True
        Me.chkGrupoTodo.Properties.Caption = "[x]"
        Me.chkGrupoTodo.Properties.ReadOnly = True
        Me.chkGrupoTodo.Size = New System.Drawing.Size(48, 19)
        Me.chkGrupoTodo.TabIndex = 272
        '
        'chkGrupoSelect
        '
        Me.chkGrupoSelect.Location = New System.Drawing.Point(64, 25)
        Me.chkGrupoSelect.Name = "chkGrupoSelect"
        Me.chkGrupoSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrupoSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGrupoSelect.Properties.Appearance.Options.UseFont = True
        Me.chkGrupoSelect.Properties.Appearance.Options.UseForeColor = True
        Me.chkGrupoSelect.Properties.Caption = "por Grupo"
        Me.chkGrupoSelect.Size = New System.Drawing.Size(83, 19)
        Me.chkGrupoSelect.TabIndex = 270
        '
        'GrdCtrlGrupo
        '
        Me.GrdCtrlGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlGrupo.EmbeddedNavigator.Name = ""
        Me.GrdCtrlGrupo.Location = New System.Drawing.Point(8, 48)
        Me.GrdCtrlGrupo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GrdCtrlGrupo.MainView = Me.GridViewGrupos
        Me.GrdCtrlGrupo.Name = "GrdCtrlGrupo"
        Me.GrdCtrlGrupo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GrdCtrlGrupo.Size = New System.Drawing.Size(254, 256)
        Me.GrdCtrlGrupo.TabIndex = 2
        Me.GrdCtrlGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGrupos, Me.GridView6})
        '
        'GridViewGrupos
        '
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.Empty.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridViewGrupos.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridViewGrupos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridViewGrupos.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewGrupos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridViewGrupos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewGrupos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridViewGrupos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridViewGrupos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewGrupos.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.OddRow.Options.UseFont = True
        Me.GridViewGrupos.Appearance.OddRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewGrupos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridViewGrupos.Appearance.Preview.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.Preview.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridViewGrupos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridViewGrupos.Appearance.Row.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.Row.Options.UseFont = True
        Me.GridViewGrupos.Appearance.Row.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridViewGrupos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewGrupos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewGrupos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridViewGrupos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridViewGrupos.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewGrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupoMarcado, Me.ColGrupo})
        Me.GridViewGrupos.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridViewGrupos.GridControl = Me.GrdCtrlGrupo
        Me.GridViewGrupos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.GridViewGrupos.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridViewGrupos.GroupRowHeight = 0
        Me.GridViewGrupos.Name = "GridViewGrupos"
        Me.GridViewGrupos.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewGrupos.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewGrupos.OptionsNavigation.UseTabKey = False
        Me.GridViewGrupos.OptionsPrint.PrintDetails = True
        Me.GridViewGrupos.OptionsPrint.PrintFilterInfo = True
        Me.GridViewGrupos.OptionsPrint.PrintPreview = True
        Me.GridViewGrupos.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewGrupos.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewGrupos.OptionsView.ShowAutoFilterRow = True
        Me.GridViewGrupos.OptionsView.ShowFooter = True
        Me.GridViewGrupos.OptionsView.ShowGroupPanel = False
        Me.GridViewGrupos.OptionsView.ShowHorzLines = False
        Me.GridViewGrupos.OptionsView.ShowIndicator = False
        Me.GridViewGrupos.PaintStyleName = "Style3D"
        Me.GridViewGrupos.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupoMarcado
        '
        Me.ColGrupoMarcado.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupoMarcado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColGrupoMarcado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupoMarcado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColGrupoMarcado.Caption = "[x]"
        Me.ColGrupoMarcado.FieldName = "Marcado"
        Me.ColGrupoMarcado.Name = "ColGrupoMarcado"
        Me.ColGrupoMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGrupoMarcado.OptionsColumn.AllowMove = False
        Me.ColGrupoMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupoMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColGrupoMarcado.Visible = True
        Me.ColGrupoMarcado.VisibleIndex = 0
        Me.ColGrupoMarcado.Width = 60
        '
        'ColGrupo
        '
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColGrupo.OptionsColumn.AllowMove = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColGrupo.Visible = True
        Me.ColGrupo.VisibleIndex = 1
        Me.ColGrupo.Width = 192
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
        Me.GridView6.GridControl = Me.GrdCtrlGrupo
        Me.GridView6.Name = "GridView6"
        '
        'OutlookPanelProdutos
        '
        Me.OutlookPanelProdutos.Collapsed = True
        Me.OutlookPanelProdutos.Controls.Add(Me.gbxProdutos)
        Me.OutlookPanelProdutos.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelProdutos.Location = New System.Drawing.Point(0, 180)
        Me.OutlookPanelProdutos.Name = "OutlookPanelProdutos"
        Me.OutlookPanelProdutos.Size = New System.Drawing.Size(270, 114)
        Me.OutlookPanelProdutos.TabIndex = 2
        Me.OutlookPanelProdutos.Tag = ""
        Me.OutlookPanelProdutos.Text = "Produtos"
        '
        'gbxProdutos
        '
        Me.gbxProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbxProdutos.Controls.Add(Me.Label6)
        Me.gbxProdutos.Controls.Add(Me.lblCodigoFim)
    End Sub

End Class
