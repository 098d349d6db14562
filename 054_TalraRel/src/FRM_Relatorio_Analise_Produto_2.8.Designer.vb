Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.gcSaidas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit4, Me.RepositoryItemLookUpEdit4})
        Me.gcSaidas.Size = New System.Drawing.Size(696, 128)
        Me.gcSaidas.TabIndex = 51
        Me.gcSaidas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9, Me.GridView10})
        '
        'GridView9
        '
        Me.GridView9.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView9.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView9.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.Empty.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView9.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView9.Appearance.EvenRow.Options.UseFont = True
        Me.GridView9.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView9.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView9.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView9.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView9.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView9.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView9.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView9.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView9.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView9.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupButton.Options.UseFont = True
        Me.GridView9.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView9.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView9.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView9.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView9.Appearance.GroupRow.Options.UseFont = True
        Me.GridView9.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView9.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView9.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView9.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView9.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView9.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView9.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView9.Appearance.OddRow.Options.UseFont = True
        Me.GridView9.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView9.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView9.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView9.Appearance.Preview.Options.UseBackColor = True
        Me.GridView9.Appearance.Preview.Options.UseForeColor = True
        Me.GridView9.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView9.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView9.Appearance.Row.Options.UseBackColor = True
        Me.GridView9.Appearance.Row.Options.UseFont = True
        Me.GridView9.Appearance.Row.Options.UseForeColor = True
        Me.GridView9.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView9.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView9.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView9.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView9.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView9.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView9.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView9.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView9.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView9.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView9.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView9.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView9.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView9.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView9.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView9.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView9.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView9.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView9.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView9.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView9.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView9.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView9.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView9.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView9.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView9.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView9.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView9.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView9.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView9.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView9.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView9.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView9.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView9.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView9.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView9.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView9.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView9.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView9.AppearancePrint.Row.Options.UseFont = True
        Me.GridView9.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView9.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataSaida, Me.ColQtdeSaida, Me.ColQtdeSaidaUnCompra})
        Me.GridView9.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView9.GridControl = Me.gcSaidas
        Me.GridView9.GroupRowHeight = 0
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView9.OptionsNavigation.UseTabKey = False
        Me.GridView9.OptionsPrint.PrintDetails = True
        Me.GridView9.OptionsPrint.PrintFilterInfo = True
        Me.GridView9.OptionsPrint.PrintPreview = True
        Me.GridView9.OptionsPrint.PrintVertLines = False
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.EnableAppearanceOddRow = True
        Me.GridView9.OptionsView.ShowFooter = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView9.OptionsView.ShowIndicator = False
        Me.GridView9.PaintStyleName = "MixedXP"
        '
        'ColDataSaida
        '
        Me.ColDataSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataSaida.AppearanceCell.Options.UseFont = True
        Me.ColDataSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColDataSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataSaida.AppearanceHeader.Options.UseFont = True
        Me.ColDataSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataSaida.Caption = "Data"
        Me.ColDataSaida.FieldName = "Data"
        Me.ColDataSaida.Name = "ColDataSaida"
        Me.ColDataSaida.OptionsColumn.AllowEdit = False
        Me.ColDataSaida.OptionsColumn.AllowFocus = False
        Me.ColDataSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataSaida.OptionsColumn.ReadOnly = True
        Me.ColDataSaida.Visible = True
        Me.ColDataSaida.VisibleIndex = 0
        Me.ColDataSaida.Width = 244
        '
        'ColQtdeSaida
        '
        Me.ColQtdeSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeSaida.AppearanceCell.Options.UseFont = True
        Me.ColQtdeSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeSaida.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaida.Caption = "Qtde"
        Me.ColQtdeSaida.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeSaida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeSaida.FieldName = "Quantidade"
        Me.ColQtdeSaida.Name = "ColQtdeSaida"
        Me.ColQtdeSaida.OptionsColumn.AllowEdit = False
        Me.ColQtdeSaida.OptionsColumn.AllowFocus = False
        Me.ColQtdeSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeSaida.OptionsColumn.ReadOnly = True
        Me.ColQtdeSaida.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", "{0:n3}")})
        Me.ColQtdeSaida.Visible = True
        Me.ColQtdeSaida.VisibleIndex = 1
        Me.ColQtdeSaida.Width = 246
        '
        'ColQtdeSaidaUnCompra
        '
        Me.ColQtdeSaidaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeSaidaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeSaidaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeSaidaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeSaidaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeSaidaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaidaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeSaidaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeSaidaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeSaidaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeSaidaUnCompra.Caption = "Qtde Un. Compra"
        Me.ColQtdeSaidaUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeSaidaUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeSaidaUnCompra.FieldName = "Quantidade Compra"
        Me.ColQtdeSaidaUnCompra.Name = "ColQtdeSaidaUnCompra"
        Me.ColQtdeSaidaUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeSaidaUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeSaidaUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeSaidaUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeSaidaUnCompra.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Compra", "{0:n3}")})
        Me.ColQtdeSaidaUnCompra.Visible = True
        Me.ColQtdeSaidaUnCompra.VisibleIndex = 2
        Me.ColQtdeSaidaUnCompra.Width = 204
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit4.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit4.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit4.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit4.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit4.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit4.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit4.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit4.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit4.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit4.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit4.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit4.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit4.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit4.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit4.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit4.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit4.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = ""
        Me.RepositoryItemLookUpEdit4.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit4.ValidateOnEnterKey = True
        '
        'GridView10
        '
        Me.GridView10.GridControl = Me.gcSaidas
        Me.GridView10.Name = "GridView10"
        '
        'sopCompra
        '
        Me.sopCompra.Collapsed = False
        Me.sopCompra.Controls.Add(Me.gcCompras)
        Me.sopCompra.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopCompra.Location = New System.Drawing.Point(0, 22)
        Me.sopCompra.Name = "sopCompra"
        Me.sopCompra.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.sopCompra.Size = New System.Drawing.Size(708, 22)
        Me.sopCompra.TabIndex = 2
        Me.sopCompra.Text = "Compras"
        '
        'gcCompras
        '
        Me.gcCompras.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcCompras.Location = New System.Drawing.Point(6, 26)
        Me.gcCompras.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcCompras.MainView = Me.GridView7
        Me.gcCompras.Name = "gcCompras"
        Me.gcCompras.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit3, Me.RepositoryItemLookUpEdit3})
        Me.gcCompras.Size = New System.Drawing.Size(696, 128)
        Me.gcCompras.TabIndex = 51
        Me.gcCompras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7, Me.GridView8})
        '
        'GridView7
        '
        Me.GridView7.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView7.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView7.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.Empty.Options.UseBackColor = True
        Me.GridView7.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView7.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView7.Appearance.EvenRow.Options.UseFont = True
        Me.GridView7.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView7.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView7.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView7.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView7.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView7.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView7.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView7.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView7.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView7.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView7.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView7.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView7.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView7.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView7.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupButton.Options.UseFont = True
        Me.GridView7.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView7.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView7.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView7.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView7.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView7.Appearance.GroupRow.Options.UseFont = True
        Me.GridView7.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView7.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView7.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView7.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView7.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView7.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView7.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView7.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView7.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView7.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView7.Appearance.OddRow.Options.UseFont = True
        Me.GridView7.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView7.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView7.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView7.Appearance.Preview.Options.UseBackColor = True
        Me.GridView7.Appearance.Preview.Options.UseForeColor = True
        Me.GridView7.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView7.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.Row.Options.UseBackColor = True
        Me.GridView7.Appearance.Row.Options.UseFont = True
        Me.GridView7.Appearance.Row.Options.UseForeColor = True
        Me.GridView7.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView7.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView7.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView7.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView7.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView7.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView7.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView7.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView7.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView7.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView7.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView7.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView7.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView7.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView7.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView7.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView7.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView7.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView7.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView7.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView7.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView7.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView7.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView7.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView7.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView7.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView7.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView7.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView7.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView7.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView7.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView7.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView7.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView7.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView7.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView7.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView7.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView7.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView7.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView7.AppearancePrint.Row.Options.UseFont = True
        Me.GridView7.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView7.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataEntrega, Me.ColQtdeCompra, Me.ColQtdeCompraUnCompra})
        Me.GridView7.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView7.GridControl = Me.gcCompras
        Me.GridView7.GroupRowHeight = 0
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView7.OptionsNavigation.UseTabKey = False
        Me.GridView7.OptionsPrint.PrintDetails = True
        Me.GridView7.OptionsPrint.PrintFilterInfo = True
        Me.GridView7.OptionsPrint.PrintPreview = True
        Me.GridView7.OptionsPrint.PrintVertLines = False
        Me.GridView7.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView7.OptionsView.EnableAppearanceOddRow = True
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView7.OptionsView.ShowIndicator = False
        Me.GridView7.PaintStyleName = "MixedXP"
        Me.GridView7.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDataEntrega, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColDataEntrega
        '
        Me.ColDataEntrega.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataEntrega.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataEntrega.AppearanceCell.Options.UseFont = True
        Me.ColDataEntrega.AppearanceCell.Options.UseForeColor = True
        Me.ColDataEntrega.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataEntrega.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataEntrega.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataEntrega.AppearanceHeader.Options.UseFont = True
        Me.ColDataEntrega.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataEntrega.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataEntrega.Caption = "Data"
        Me.ColDataEntrega.FieldName = "Data Entrega"
        Me.ColDataEntrega.Name = "ColDataEntrega"
        Me.ColDataEntrega.OptionsColumn.AllowEdit = False
        Me.ColDataEntrega.OptionsColumn.AllowFocus = False
        Me.ColDataEntrega.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataEntrega.OptionsColumn.ReadOnly = True
        Me.ColDataEntrega.Visible = True
        Me.ColDataEntrega.VisibleIndex = 0
        Me.ColDataEntrega.Width = 242
        '
        'ColQtdeCompra
        '
        Me.ColQtdeCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeCompra.Caption = "Qtde"
        Me.ColQtdeCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeCompra.FieldName = "Quantidade Entregue"
        Me.ColQtdeCompra.Name = "ColQtdeCompra"
        Me.ColQtdeCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeCompra.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Entregue", "{0:n3}")})
        Me.ColQtdeCompra.Visible = True
        Me.ColQtdeCompra.VisibleIndex = 1
        Me.ColQtdeCompra.Width = 246
        '
        'ColQtdeCompraUnCompra
        '
        Me.ColQtdeCompraUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeCompraUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeCompraUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeCompraUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeCompraUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeCompraUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeCompraUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeCompraUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeCompraUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeCompraUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeCompraUnCompra.Caption = "Qtde Un. Compra"
    End Sub

End Class
