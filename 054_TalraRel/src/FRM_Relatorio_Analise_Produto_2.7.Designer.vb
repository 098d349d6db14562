Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'GridView13
        '
        Me.GridView13.Appearance.GroupRow.Options.UseFont = True
        Me.GridView13.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView13.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView13.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView13.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView13.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView13.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView13.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView13.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView13.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView13.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView13.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView13.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView13.Appearance.OddRow.Options.UseFont = True
        Me.GridView13.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView13.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView13.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView13.Appearance.Preview.Options.UseBackColor = True
        Me.GridView13.Appearance.Preview.Options.UseForeColor = True
        Me.GridView13.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView13.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView13.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.Row.Options.UseBackColor = True
        Me.GridView13.Appearance.Row.Options.UseFont = True
        Me.GridView13.Appearance.Row.Options.UseForeColor = True
        Me.GridView13.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView13.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView13.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView13.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView13.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView13.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView13.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView13.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView13.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView13.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView13.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView13.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView13.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView13.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView13.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView13.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView13.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView13.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView13.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView13.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView13.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView13.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView13.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView13.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView13.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView13.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView13.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView13.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView13.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView13.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView13.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView13.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView13.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView13.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView13.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView13.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView13.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView13.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView13.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.AppearancePrint.Row.Options.UseFont = True
        Me.GridView13.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView13.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataVendaComposicao, Me.ColQtdeVendaComposicao, Me.ColQtdeVendaComposicaoUnCompra})
        Me.GridView13.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView13.GridControl = Me.gcVendaComposicao
        Me.GridView13.GroupRowHeight = 0
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView13.OptionsNavigation.UseTabKey = False
        Me.GridView13.OptionsPrint.PrintDetails = True
        Me.GridView13.OptionsPrint.PrintFilterInfo = True
        Me.GridView13.OptionsPrint.PrintPreview = True
        Me.GridView13.OptionsPrint.PrintVertLines = False
        Me.GridView13.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView13.OptionsView.EnableAppearanceOddRow = True
        Me.GridView13.OptionsView.ShowFooter = True
        Me.GridView13.OptionsView.ShowGroupPanel = False
        Me.GridView13.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView13.OptionsView.ShowIndicator = False
        Me.GridView13.PaintStyleName = "MixedXP"
        '
        'ColDataVendaComposicao
        '
        Me.ColDataVendaComposicao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataVendaComposicao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataVendaComposicao.AppearanceCell.Options.UseFont = True
        Me.ColDataVendaComposicao.AppearanceCell.Options.UseForeColor = True
        Me.ColDataVendaComposicao.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataVendaComposicao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataVendaComposicao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataVendaComposicao.AppearanceHeader.Options.UseFont = True
        Me.ColDataVendaComposicao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataVendaComposicao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataVendaComposicao.Caption = "Data"
        Me.ColDataVendaComposicao.FieldName = "Data Caixa"
        Me.ColDataVendaComposicao.Name = "ColDataVendaComposicao"
        Me.ColDataVendaComposicao.OptionsColumn.AllowEdit = False
        Me.ColDataVendaComposicao.OptionsColumn.AllowFocus = False
        Me.ColDataVendaComposicao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataVendaComposicao.OptionsColumn.ReadOnly = True
        Me.ColDataVendaComposicao.Visible = True
        Me.ColDataVendaComposicao.VisibleIndex = 0
        Me.ColDataVendaComposicao.Width = 245
        '
        'ColQtdeVendaComposicao
        '
        Me.ColQtdeVendaComposicao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaComposicao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeVendaComposicao.AppearanceCell.Options.UseFont = True
        Me.ColQtdeVendaComposicao.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeVendaComposicao.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeVendaComposicao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaComposicao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaComposicao.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeVendaComposicao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeVendaComposicao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaComposicao.Caption = "Qtde"
        Me.ColQtdeVendaComposicao.FieldName = "Quantidade"
        Me.ColQtdeVendaComposicao.Name = "ColQtdeVendaComposicao"
        Me.ColQtdeVendaComposicao.OptionsColumn.AllowEdit = False
        Me.ColQtdeVendaComposicao.OptionsColumn.AllowFocus = False
        Me.ColQtdeVendaComposicao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeVendaComposicao.OptionsColumn.ReadOnly = True
        Me.ColQtdeVendaComposicao.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", "{0:n3}")})
        Me.ColQtdeVendaComposicao.Visible = True
        Me.ColQtdeVendaComposicao.VisibleIndex = 1
        Me.ColQtdeVendaComposicao.Width = 244
        '
        'ColQtdeVendaComposicaoUnCompra
        '
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeVendaComposicaoUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaComposicaoUnCompra.Caption = "Qtde Un. Compra"
        Me.ColQtdeVendaComposicaoUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeVendaComposicaoUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeVendaComposicaoUnCompra.FieldName = "Quantidade Compra"
        Me.ColQtdeVendaComposicaoUnCompra.Name = "ColQtdeVendaComposicaoUnCompra"
        Me.ColQtdeVendaComposicaoUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeVendaComposicaoUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeVendaComposicaoUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeVendaComposicaoUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeVendaComposicaoUnCompra.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Compra", "{0:n3}")})
        Me.ColQtdeVendaComposicaoUnCompra.Visible = True
        Me.ColQtdeVendaComposicaoUnCompra.VisibleIndex = 2
        Me.ColQtdeVendaComposicaoUnCompra.Width = 205
        '
        'RepositoryItemCalcEdit6
        '
        Me.RepositoryItemCalcEdit6.AutoHeight = False
        Me.RepositoryItemCalcEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit6.Name = "RepositoryItemCalcEdit6"
        '
        'RepositoryItemLookUpEdit6
        '
        Me.RepositoryItemLookUpEdit6.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit6.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit6.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit6.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit6.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit6.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit6.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit6.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit6.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit6.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit6.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit6.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit6.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit6.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit6.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit6.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit6.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit6.AutoHeight = False
        Me.RepositoryItemLookUpEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit6.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit6.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit6.Name = "RepositoryItemLookUpEdit6"
        Me.RepositoryItemLookUpEdit6.NullText = ""
        Me.RepositoryItemLookUpEdit6.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit6.ValidateOnEnterKey = True
        '
        'GridView14
        '
        Me.GridView14.GridControl = Me.gcVendaComposicao
        Me.GridView14.Name = "GridView14"
        '
        'sopVendaDireta
        '
        Me.sopVendaDireta.Collapsed = False
        Me.sopVendaDireta.Controls.Add(Me.gcVendaDireta)
        Me.sopVendaDireta.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopVendaDireta.Location = New System.Drawing.Point(0, 66)
        Me.sopVendaDireta.Name = "sopVendaDireta"
        Me.sopVendaDireta.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.sopVendaDireta.Size = New System.Drawing.Size(708, 22)
        Me.sopVendaDireta.TabIndex = 4
        Me.sopVendaDireta.Text = "Vendas Diretas"
        '
        'gcVendaDireta
        '
        Me.gcVendaDireta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcVendaDireta.Location = New System.Drawing.Point(6, 26)
        Me.gcVendaDireta.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcVendaDireta.MainView = Me.GridView11
        Me.gcVendaDireta.Name = "gcVendaDireta"
        Me.gcVendaDireta.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit5, Me.RepositoryItemLookUpEdit5})
        Me.gcVendaDireta.Size = New System.Drawing.Size(696, 128)
        Me.gcVendaDireta.TabIndex = 51
        Me.gcVendaDireta.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11, Me.GridView12})
        '
        'GridView11
        '
        Me.GridView11.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView11.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView11.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView11.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView11.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView11.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView11.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView11.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView11.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView11.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView11.Appearance.Empty.Options.UseBackColor = True
        Me.GridView11.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView11.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView11.Appearance.EvenRow.Options.UseFont = True
        Me.GridView11.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView11.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView11.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView11.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView11.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView11.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView11.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView11.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView11.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView11.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView11.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView11.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView11.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView11.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView11.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView11.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView11.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView11.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView11.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView11.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView11.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView11.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView11.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView11.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView11.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView11.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView11.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView11.Appearance.GroupButton.Options.UseFont = True
        Me.GridView11.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView11.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView11.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView11.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView11.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView11.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView11.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView11.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView11.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView11.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView11.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView11.Appearance.GroupRow.Options.UseFont = True
        Me.GridView11.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView11.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView11.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView11.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView11.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView11.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView11.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView11.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView11.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView11.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView11.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView11.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView11.Appearance.OddRow.Options.UseFont = True
        Me.GridView11.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView11.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView11.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView11.Appearance.Preview.Options.UseBackColor = True
        Me.GridView11.Appearance.Preview.Options.UseForeColor = True
        Me.GridView11.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView11.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView11.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.Row.Options.UseBackColor = True
        Me.GridView11.Appearance.Row.Options.UseFont = True
        Me.GridView11.Appearance.Row.Options.UseForeColor = True
        Me.GridView11.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView11.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView11.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView11.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView11.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView11.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView11.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView11.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView11.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView11.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView11.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView11.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView11.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView11.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView11.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView11.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView11.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView11.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView11.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView11.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView11.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView11.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView11.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView11.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView11.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView11.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView11.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView11.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView11.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView11.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView11.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView11.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView11.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView11.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView11.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView11.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView11.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView11.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView11.AppearancePrint.Row.Options.UseFont = True
        Me.GridView11.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView11.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataVendaDireta, Me.ColQtdeVendaDireta, Me.ColQtdeVendaDiretaUnCompra})
        Me.GridView11.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView11.GridControl = Me.gcVendaDireta
        Me.GridView11.GroupRowHeight = 0
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView11.OptionsNavigation.UseTabKey = False
        Me.GridView11.OptionsPrint.PrintDetails = True
        Me.GridView11.OptionsPrint.PrintFilterInfo = True
        Me.GridView11.OptionsPrint.PrintPreview = True
        Me.GridView11.OptionsPrint.PrintVertLines = False
        Me.GridView11.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView11.OptionsView.EnableAppearanceOddRow = True
        Me.GridView11.OptionsView.ShowFooter = True
        Me.GridView11.OptionsView.ShowGroupPanel = False
        Me.GridView11.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView11.OptionsView.ShowIndicator = False
        Me.GridView11.PaintStyleName = "MixedXP"
        Me.GridView11.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDataVendaDireta, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColDataVendaDireta
        '
        Me.ColDataVendaDireta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataVendaDireta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataVendaDireta.AppearanceCell.Options.UseFont = True
        Me.ColDataVendaDireta.AppearanceCell.Options.UseForeColor = True
        Me.ColDataVendaDireta.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataVendaDireta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataVendaDireta.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataVendaDireta.AppearanceHeader.Options.UseFont = True
        Me.ColDataVendaDireta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataVendaDireta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataVendaDireta.Caption = "Data"
        Me.ColDataVendaDireta.FieldName = "Data Caixa"
        Me.ColDataVendaDireta.Name = "ColDataVendaDireta"
        Me.ColDataVendaDireta.OptionsColumn.AllowEdit = False
        Me.ColDataVendaDireta.OptionsColumn.AllowFocus = False
        Me.ColDataVendaDireta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataVendaDireta.OptionsColumn.ReadOnly = True
        Me.ColDataVendaDireta.Visible = True
        Me.ColDataVendaDireta.VisibleIndex = 0
        Me.ColDataVendaDireta.Width = 244
        '
        'ColQtdeVendaDireta
        '
        Me.ColQtdeVendaDireta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaDireta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeVendaDireta.AppearanceCell.Options.UseFont = True
        Me.ColQtdeVendaDireta.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeVendaDireta.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeVendaDireta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaDireta.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaDireta.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeVendaDireta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeVendaDireta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaDireta.Caption = "Qtde"
        Me.ColQtdeVendaDireta.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeVendaDireta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeVendaDireta.FieldName = "Quantidade"
        Me.ColQtdeVendaDireta.Name = "ColQtdeVendaDireta"
        Me.ColQtdeVendaDireta.OptionsColumn.AllowEdit = False
        Me.ColQtdeVendaDireta.OptionsColumn.AllowFocus = False
        Me.ColQtdeVendaDireta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeVendaDireta.OptionsColumn.ReadOnly = True
        Me.ColQtdeVendaDireta.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", "{0:n3}")})
        Me.ColQtdeVendaDireta.Visible = True
        Me.ColQtdeVendaDireta.VisibleIndex = 1
        Me.ColQtdeVendaDireta.Width = 246
        '
        'ColQtdeVendaDiretaUnCompra
        '
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeVendaDiretaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaDiretaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeVendaDiretaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeVendaDiretaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeVendaDiretaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeVendaDiretaUnCompra.Caption = "Qtde Un. Compra"
        Me.ColQtdeVendaDiretaUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeVendaDiretaUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeVendaDiretaUnCompra.FieldName = "Quantidade Compra"
        Me.ColQtdeVendaDiretaUnCompra.Name = "ColQtdeVendaDiretaUnCompra"
        Me.ColQtdeVendaDiretaUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeVendaDiretaUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeVendaDiretaUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeVendaDiretaUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeVendaDiretaUnCompra.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Compra", "{0:n3}")})
        Me.ColQtdeVendaDiretaUnCompra.Visible = True
        Me.ColQtdeVendaDiretaUnCompra.VisibleIndex = 2
        Me.ColQtdeVendaDiretaUnCompra.Width = 204
        '
        'RepositoryItemCalcEdit5
        '
        Me.RepositoryItemCalcEdit5.AutoHeight = False
        Me.RepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit5.Name = "RepositoryItemCalcEdit5"
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit5.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit5.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit5.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit5.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit5.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit5.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit5.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit5.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit5.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit5.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit5.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit5.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit5.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit5.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit5.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit5.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit5.AutoHeight = False
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit5.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit5.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        Me.RepositoryItemLookUpEdit5.NullText = ""
        Me.RepositoryItemLookUpEdit5.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit5.ValidateOnEnterKey = True
        '
        'GridView12
        '
        Me.GridView12.GridControl = Me.gcVendaDireta
        Me.GridView12.Name = "GridView12"
        '
        'sopSaida
        '
        Me.sopSaida.Collapsed = False
        Me.sopSaida.Controls.Add(Me.gcSaidas)
        Me.sopSaida.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopSaida.Location = New System.Drawing.Point(0, 44)
        Me.sopSaida.Name = "sopSaida"
        Me.sopSaida.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.sopSaida.Size = New System.Drawing.Size(708, 22)
        Me.sopSaida.TabIndex = 3
        Me.sopSaida.Text = "Saídas"
        '
        'gcSaidas
        '
        Me.gcSaidas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcSaidas.Location = New System.Drawing.Point(6, 26)
        Me.gcSaidas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcSaidas.MainView = Me.GridView9
        Me.gcSaidas.Name = "gcSaidas"
    End Sub

End Class
