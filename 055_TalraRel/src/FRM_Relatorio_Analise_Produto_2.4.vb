Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'GridView17
        '
        Me.GridView17.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView17.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView17.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView17.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView17.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView17.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView17.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView17.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView17.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView17.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView17.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Row.Options.UseFont = True
        Me.GridView17.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView17.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataTransferenciaEstoqueEntrada, Me.ColQtdeTransferenciaEstoqueEntrada, Me.ColDataTransferenciaEstoqueEntradaUnCompra})
        Me.GridView17.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView17.GridControl = Me.gcTransferenciaEstoqueEntrada
        Me.GridView17.GroupRowHeight = 0
        Me.GridView17.Name = "GridView17"
        Me.GridView17.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView17.OptionsNavigation.UseTabKey = False
        Me.GridView17.OptionsPrint.PrintDetails = True
        Me.GridView17.OptionsPrint.PrintFilterInfo = True
        Me.GridView17.OptionsPrint.PrintPreview = True
        Me.GridView17.OptionsPrint.PrintVertLines = False
        Me.GridView17.OptionsPrint.UsePrintStyles = True
        Me.GridView17.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView17.OptionsView.EnableAppearanceOddRow = True
        Me.GridView17.OptionsView.ShowFooter = True
        Me.GridView17.OptionsView.ShowGroupPanel = False
        Me.GridView17.OptionsView.ShowHorzLines = False
        Me.GridView17.OptionsView.ShowIndicator = False
        Me.GridView17.PaintStyleName = "MixedXP"
        '
        'ColDataTransferenciaEstoqueEntrada
        '
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaEstoqueEntrada.Caption = "Data"
        Me.ColDataTransferenciaEstoqueEntrada.FieldName = "Data"
        Me.ColDataTransferenciaEstoqueEntrada.Name = "ColDataTransferenciaEstoqueEntrada"
        Me.ColDataTransferenciaEstoqueEntrada.OptionsColumn.AllowEdit = False
        Me.ColDataTransferenciaEstoqueEntrada.OptionsColumn.AllowFocus = False
        Me.ColDataTransferenciaEstoqueEntrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataTransferenciaEstoqueEntrada.OptionsColumn.ReadOnly = True
        Me.ColDataTransferenciaEstoqueEntrada.Visible = True
        Me.ColDataTransferenciaEstoqueEntrada.VisibleIndex = 0
        Me.ColDataTransferenciaEstoqueEntrada.Width = 245
        '
        'ColQtdeTransferenciaEstoqueEntrada
        '
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueEntrada.Caption = "Qtde"
        Me.ColQtdeTransferenciaEstoqueEntrada.FieldName = "Quantidade"
        Me.ColQtdeTransferenciaEstoqueEntrada.Name = "ColQtdeTransferenciaEstoqueEntrada"
        Me.ColQtdeTransferenciaEstoqueEntrada.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaEstoqueEntrada.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaEstoqueEntrada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaEstoqueEntrada.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaEstoqueEntrada.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColQtdeTransferenciaEstoqueEntrada.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColQtdeTransferenciaEstoqueEntrada.Visible = True
        Me.ColQtdeTransferenciaEstoqueEntrada.VisibleIndex = 1
        Me.ColQtdeTransferenciaEstoqueEntrada.Width = 244
        '
        'ColDataTransferenciaEstoqueEntradaUnCompra
        '
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.Caption = "Qtde Un. Compra"
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.FieldName = "Quantidade Compra"
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.Name = "ColDataTransferenciaEstoqueEntradaUnCompra"
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.OptionsColumn.AllowEdit = False
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.OptionsColumn.AllowFocus = False
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.OptionsColumn.ReadOnly = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.Visible = True
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.VisibleIndex = 2
        Me.ColDataTransferenciaEstoqueEntradaUnCompra.Width = 205
        '
        'RepositoryItemCalcEdit9
        '
        Me.RepositoryItemCalcEdit9.AutoHeight = False
        Me.RepositoryItemCalcEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit9.Name = "RepositoryItemCalcEdit9"
        '
        'RepositoryItemLookUpEdit9
        '
        Me.RepositoryItemLookUpEdit9.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit9.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit9.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit9.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit9.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit9.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit9.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit9.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit9.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit9.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit9.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit9.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit9.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit9.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit9.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit9.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit9.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit9.AutoHeight = False
        Me.RepositoryItemLookUpEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit9.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit9.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit9.Name = "RepositoryItemLookUpEdit9"
        Me.RepositoryItemLookUpEdit9.NullText = ""
        Me.RepositoryItemLookUpEdit9.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit9.ValidateOnEnterKey = True
        '
        'GridView18
        '
        Me.GridView18.GridControl = Me.gcTransferenciaEstoqueEntrada
        Me.GridView18.Name = "GridView18"
        '
        'sopTransferenciaEstoqueSaida
        '
        Me.sopTransferenciaEstoqueSaida.Collapsed = False
        Me.sopTransferenciaEstoqueSaida.Controls.Add(Me.gcTransferenciaEstoqueSaida)
        Me.sopTransferenciaEstoqueSaida.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopTransferenciaEstoqueSaida.Location = New System.Drawing.Point(0, 110)
        Me.sopTransferenciaEstoqueSaida.Name = "sopTransferenciaEstoqueSaida"
        Me.sopTransferenciaEstoqueSaida.Size = New System.Drawing.Size(708, 22)
        Me.sopTransferenciaEstoqueSaida.TabIndex = 6
        Me.sopTransferenciaEstoqueSaida.Text = "Transferências entre Estoques - Saídas"
        '
        'gcTransferenciaEstoqueSaida
        '
        Me.gcTransferenciaEstoqueSaida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.gcTransferenciaEstoqueSaida.EmbeddedNavigator.Name = ""
        Me.gcTransferenciaEstoqueSaida.Location = New System.Drawing.Point(6, 26)
        Me.gcTransferenciaEstoqueSaida.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcTransferenciaEstoqueSaida.MainView = Me.GridView3
        Me.gcTransferenciaEstoqueSaida.Name = "gcTransferenciaEstoqueSaida"
        Me.gcTransferenciaEstoqueSaida.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit7, Me.RepositoryItemLookUpEdit7})
        Me.gcTransferenciaEstoqueSaida.Size = New System.Drawing.Size(696, 128)
        Me.gcTransferenciaEstoqueSaida.TabIndex = 52
        Me.gcTransferenciaEstoqueSaida.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3, Me.GridView4})
        '
        'GridView3
        '
        Me.GridView3.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView3.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView3.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView3.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView3.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView3.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView3.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView3.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView3.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView3.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView3.Appearance.Empty.Options.UseBackColor = True
        Me.GridView3.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView3.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView3.Appearance.EvenRow.Options.UseFont = True
        Me.GridView3.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView3.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView3.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView3.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView3.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView3.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView3.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView3.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView3.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView3.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView3.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView3.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView3.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView3.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView3.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView3.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView3.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView3.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView3.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView3.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView3.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView3.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView3.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView3.Appearance.GroupButton.Options.UseFont = True
        Me.GridView3.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView3.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView3.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView3.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView3.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView3.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView3.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView3.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView3.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView3.Appearance.GroupRow.Options.UseFont = True
        Me.GridView3.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView3.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView3.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView3.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView3.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView3.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView3.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView3.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView3.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView3.Appearance.OddRow.Options.UseFont = True
        Me.GridView3.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView3.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView3.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView3.Appearance.Preview.Options.UseBackColor = True
        Me.GridView3.Appearance.Preview.Options.UseForeColor = True
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView3.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.Appearance.Row.Options.UseForeColor = True
        Me.GridView3.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView3.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView3.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView3.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView3.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView3.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView3.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView3.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView3.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView3.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView3.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView3.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView3.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView3.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView3.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView3.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView3.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView3.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView3.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView3.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView3.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView3.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView3.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView3.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView3.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView3.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView3.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView3.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView3.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView3.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView3.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView3.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView3.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView3.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView3.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView3.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView3.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView3.AppearancePrint.Row.Options.UseFont = True
        Me.GridView3.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataTransferenciaEstoqueSaida, Me.ColQtdeTransferenciaEstoqueSaida, Me.ColQtdeTransferenciaEstoqueSaidaUnCompra})
        Me.GridView3.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView3.GridControl = Me.gcTransferenciaEstoqueSaida
        Me.GridView3.GroupRowHeight = 0
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView3.OptionsNavigation.UseTabKey = False
        Me.GridView3.OptionsPrint.PrintDetails = True
        Me.GridView3.OptionsPrint.PrintFilterInfo = True
        Me.GridView3.OptionsPrint.PrintPreview = True
        Me.GridView3.OptionsPrint.PrintVertLines = False
        Me.GridView3.OptionsPrint.UsePrintStyles = True
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowHorzLines = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.PaintStyleName = "MixedXP"
        '
        'ColDataTransferenciaEstoqueSaida
        '
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaEstoqueSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaEstoqueSaida.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaEstoqueSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaEstoqueSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaEstoqueSaida.Caption = "Data"
        Me.ColDataTransferenciaEstoqueSaida.FieldName = "Data"
        Me.ColDataTransferenciaEstoqueSaida.Name = "ColDataTransferenciaEstoqueSaida"
        Me.ColDataTransferenciaEstoqueSaida.OptionsColumn.AllowEdit = False
        Me.ColDataTransferenciaEstoqueSaida.OptionsColumn.AllowFocus = False
        Me.ColDataTransferenciaEstoqueSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataTransferenciaEstoqueSaida.OptionsColumn.ReadOnly = True
        Me.ColDataTransferenciaEstoqueSaida.Visible = True
        Me.ColDataTransferenciaEstoqueSaida.VisibleIndex = 0
        Me.ColDataTransferenciaEstoqueSaida.Width = 245
        '
        'ColQtdeTransferenciaEstoqueSaida
        '
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueSaida.Caption = "Qtde"
        Me.ColQtdeTransferenciaEstoqueSaida.FieldName = "Quantidade"
        Me.ColQtdeTransferenciaEstoqueSaida.Name = "ColQtdeTransferenciaEstoqueSaida"
        Me.ColQtdeTransferenciaEstoqueSaida.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaEstoqueSaida.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaEstoqueSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaEstoqueSaida.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaEstoqueSaida.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColQtdeTransferenciaEstoqueSaida.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColQtdeTransferenciaEstoqueSaida.Visible = True
        Me.ColQtdeTransferenciaEstoqueSaida.VisibleIndex = 1
        Me.ColQtdeTransferenciaEstoqueSaida.Width = 244
        '
        'ColQtdeTransferenciaEstoqueSaidaUnCompra
        '
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.Caption = "Qtde Un. Compra"
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.FieldName = "Quantidade Compra"
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.Name = "ColQtdeTransferenciaEstoqueSaidaUnCompra"
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.SummaryItem.DisplayFormat = "{0:n3}"
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.Visible = True
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.VisibleIndex = 2
        Me.ColQtdeTransferenciaEstoqueSaidaUnCompra.Width = 205
        '
        'RepositoryItemCalcEdit7
        '
        Me.RepositoryItemCalcEdit7.AutoHeight = False
        Me.RepositoryItemCalcEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit7.Name = "RepositoryItemCalcEdit7"
        '
        'RepositoryItemLookUpEdit7
        '
        Me.RepositoryItemLookUpEdit7.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit7.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit7.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit7.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit7.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit7.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit7.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit7.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit7.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit7.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit7.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit7.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit7.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit7.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit7.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit7.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit7.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit7.AutoHeight = False
        Me.RepositoryItemLookUpEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit7.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit7.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit7.Name = "RepositoryItemLookUpEdit7"
        Me.RepositoryItemLookUpEdit7.NullText = ""
        Me.RepositoryItemLookUpEdit7.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit7.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gcTransferenciaEstoqueSaida
        Me.GridView4.Name = "GridView4"
        '
        'sopVendaComposicao
        '
        Me.sopVendaComposicao.Collapsed = False
        Me.sopVendaComposicao.Controls.Add(Me.gcVendaComposicao)
        Me.sopVendaComposicao.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopVendaComposicao.Location = New System.Drawing.Point(0, 88)
        Me.sopVendaComposicao.Name = "sopVendaComposicao"
        Me.sopVendaComposicao.Size = New System.Drawing.Size(708, 22)
        Me.sopVendaComposicao.TabIndex = 5
        Me.sopVendaComposicao.Text = "Vendas como Composição"
        '
        'gcVendaComposicao
        '
        Me.gcVendaComposicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.gcVendaComposicao.EmbeddedNavigator.Name = ""
        Me.gcVendaComposicao.Location = New System.Drawing.Point(6, 26)
        Me.gcVendaComposicao.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcVendaComposicao.MainView = Me.GridView13
        Me.gcVendaComposicao.Name = "gcVendaComposicao"
        Me.gcVendaComposicao.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit6, Me.RepositoryItemLookUpEdit6})
        Me.gcVendaComposicao.Size = New System.Drawing.Size(696, 128)
        Me.gcVendaComposicao.TabIndex = 51
        Me.gcVendaComposicao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView13, Me.GridView14})
        '
        'GridView13
        '
        Me.GridView13.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView13.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView13.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView13.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView13.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView13.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView13.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView13.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView13.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView13.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView13.Appearance.Empty.Options.UseBackColor = True
        Me.GridView13.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView13.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView13.Appearance.EvenRow.Options.UseFont = True
        Me.GridView13.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView13.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView13.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView13.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView13.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView13.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView13.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView13.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView13.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView13.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView13.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView13.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView13.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView13.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView13.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView13.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView13.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView13.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView13.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView13.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView13.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView13.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView13.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView13.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView13.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView13.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView13.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView13.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView13.Appearance.FooterPanel.Options.UseBorderColor = True
    End Sub

End Class
