Partial Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'is modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pedido))
        Me.gridImpressao.Appearance.GroupFooter.Font = CType(New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle)), System.Drawing.Font)
        Me.gridImpressao.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gridImpressao.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridImpressao.Appearance.GroupPanel.Font = CType(New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.gridImpressao.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupPanel.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridImpressao.Appearance.GroupRow.Font = CType(New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.gridImpressao.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.GroupRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseFont = True
        Me.gridImpressao.Appearance.GroupRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridImpressao.Appearance.HeaderPanel.Font = CType(New System.Drawing.Font("Arial", 10.0!), System.Drawing.Font)
        Me.gridImpressao.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridImpressao.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridImpressao.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridImpressao.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gridImpressao.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridImpressao.Appearance.HorzLine.Options.UseBackColor = True
        Me.gridImpressao.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.OddRow.Font = CType(New System.Drawing.Font("Arial", 10.0!), System.Drawing.Font)
        Me.gridImpressao.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.OddRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.OddRow.Options.UseFont = True
        Me.gridImpressao.Appearance.OddRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridImpressao.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridImpressao.Appearance.Preview.Options.UseBackColor = True
        Me.gridImpressao.Appearance.Preview.Options.UseForeColor = True
        Me.gridImpressao.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.Row.Font = CType(New System.Drawing.Font("Arial", 10.0!), System.Drawing.Font)
        Me.gridImpressao.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gridImpressao.Appearance.Row.Options.UseBackColor = True
        Me.gridImpressao.Appearance.Row.Options.UseFont = True
        Me.gridImpressao.Appearance.Row.Options.UseForeColor = True
        Me.gridImpressao.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gridImpressao.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gridImpressao.Appearance.SelectedRow.Font = CType(New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.gridImpressao.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gridImpressao.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gridImpressao.Appearance.SelectedRow.Options.UseFont = True
        Me.gridImpressao.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gridImpressao.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridImpressao.Appearance.VertLine.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridImpressao.AppearancePrint.EvenRow.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.AppearancePrint.FilterPanel.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.FooterPanel.Font = CType(New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridImpressao.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupFooter.Font = CType(New System.Drawing.Font("Arial", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle)), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridImpressao.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridImpressao.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.gridImpressao.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.GroupRow.Font = CType(New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridImpressao.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridImpressao.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.HeaderPanel.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.gridImpressao.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.Lines.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.Lines.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.Lines.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.gridImpressao.AppearancePrint.OddRow.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.AppearancePrint.Preview.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.Preview.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Row.Font = CType(New System.Drawing.Font("Arial", 6.75!), System.Drawing.Font)
        Me.gridImpressao.AppearancePrint.Row.Options.UseFont = True
        Me.gridImpressao.AppearancePrint.Row.Options.UseTextOptions = True
        Me.gridImpressao.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridImpressao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gridImpressao.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmCodigo, Me.clmProduto, Me.clmQtd, Me.clmEtiquetaNumeroSerie, Me.clmPreco, Me.clmValor, Me.clmDesconto, Me.clmTipoNota})
        Me.gridImpressao.CustomizationFormBounds = New System.Drawing.Rectangle(806, 337, 208, 154)
        Me.gridImpressao.GridControl = Me.gridItens
        Me.gridImpressao.GroupRowHeight = 0
        Me.gridImpressao.Name = "gridImpressao"
        Me.gridImpressao.OptionsBehavior.AllowIncrementalSearch = True
        Me.gridImpressao.OptionsBehavior.AutoExpandAllGroups = True
        Me.gridImpressao.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gridImpressao.OptionsMenu.EnableGroupPanelMenu = False
        Me.gridImpressao.OptionsNavigation.AutoMoveRowFocus = False
        Me.gridImpressao.OptionsNavigation.UseTabKey = False
        Me.gridImpressao.OptionsPrint.PrintDetails = True
        Me.gridImpressao.OptionsPrint.PrintFilterInfo = True
        Me.gridImpressao.OptionsPrint.PrintHorzLines = False
        Me.gridImpressao.OptionsPrint.PrintPreview = True
        Me.gridImpressao.OptionsPrint.PrintVertLines = False
        Me.gridImpressao.OptionsView.EnableAppearanceEvenRow = True
        Me.gridImpressao.OptionsView.EnableAppearanceOddRow = True
        Me.gridImpressao.OptionsView.ShowFooter = True
        Me.gridImpressao.OptionsView.ShowGroupPanel = False
        Me.gridImpressao.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridImpressao.OptionsView.ShowIndicator = False
        Me.gridImpressao.PaintStyleName = "MixedXP"
        Me.clmCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.clmCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.clmCodigo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.clmCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmCodigo.Caption = "Código"
        Me.clmCodigo.FieldName = "CodigoProdutoImpressao"
        Me.clmCodigo.Name = "clmCodigo"
        Me.clmCodigo.Visible = True
        Me.clmCodigo.VisibleIndex = 0
        Me.clmCodigo.Width = 190
        Me.clmProduto.Caption = "Produto"
        Me.clmProduto.FieldName = "NomeProduto"
        Me.clmProduto.Name = "clmProduto"
        Me.clmProduto.Visible = True
        Me.clmProduto.VisibleIndex = 1
        Me.clmProduto.Width = 385
        Me.clmQtd.AppearanceCell.Options.UseTextOptions = True
        Me.clmQtd.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmQtd.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmQtd.AppearanceHeader.Options.UseTextOptions = True
        Me.clmQtd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmQtd.Caption = "Qtde"
        Me.clmQtd.FieldName = "Quantidade"
        Me.clmQtd.Name = "clmQtd"
        Me.clmQtd.Visible = True
        Me.clmQtd.VisibleIndex = 2
        Me.clmQtd.Width = 115
        Me.clmEtiquetaNumeroSerie.AppearanceCell.Options.UseTextOptions = True
        Me.clmEtiquetaNumeroSerie.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.clmEtiquetaNumeroSerie.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.clmEtiquetaNumeroSerie.AppearanceHeader.Options.UseTextOptions = True
        Me.clmEtiquetaNumeroSerie.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.clmEtiquetaNumeroSerie.Caption = "Etiqueta/Num. Série"
        Me.clmEtiquetaNumeroSerie.FieldName = "CodigoIdentificacao"
        Me.clmEtiquetaNumeroSerie.Name = "clmEtiquetaNumeroSerie"
        Me.clmEtiquetaNumeroSerie.Width = 190
        Me.clmPreco.Caption = "Preço"
        Me.clmPreco.DisplayFormat.FormatString = "N2"
        Me.clmPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmPreco.FieldName = "Preco"
        Me.clmPreco.Name = "clmPreco"
        Me.clmPreco.Visible = True
        Me.clmPreco.VisibleIndex = 3
        Me.clmPreco.Width = 126
        Me.clmValor.Caption = "Valor"
        Me.clmValor.DisplayFormat.FormatString = "N2"
        Me.clmValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmValor.FieldName = "Total"
        Me.clmValor.Name = "clmValor"
        Me.clmValor.Visible = True
        Me.clmValor.VisibleIndex = 4
        Me.clmValor.Width = 116
        Me.clmDesconto.Caption = "Desconto"
        Me.clmDesconto.DisplayFormat.FormatString = "N2"
        Me.clmDesconto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.clmDesconto.FieldName = "DescontoItem"
        Me.clmDesconto.Name = "clmDesconto"
        Me.clmDesconto.Visible = True
        Me.clmDesconto.VisibleIndex = 5
        Me.clmDesconto.Width = 102
        Me.clmTipoNota.Caption = "Tipo de Nota"
        Me.clmTipoNota.FieldName = "DescricaoTipoNota"
        Me.clmTipoNota.Name = "clmTipoNota"
        Me.clmTipoNota.Visible = True
        Me.clmTipoNota.VisibleIndex = 6
        Me.clmTipoNota.Width = 141
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemCalcEdit1.ShowCloseButton = True
        Me.RepositoryItemCalcEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit2.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.gridItens
        Me.GridView5.Name = "GridView5"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PanelControl1.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.PanelControl1.Location = New System.Drawing.Point(250, 8)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(250, 277)
        Me.PanelControl1.TabIndex = 480
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPagamentos)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookHistorico)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.stiOutlookPanelEntrega)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(0, 0)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(250, 532)
        Me.StiOutlookBarInfosProdutos.TabIndex = 480
        '
        'StiOutlookPagamentos
        '
        Me.StiOutlookPagamentos.Collapsed = False
        Me.StiOutlookPagamentos.Controls.Add(Me.GridControl1)
        Me.StiOutlookPagamentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookPagamentos.Location = New System.Drawing.Point(0, 254)
        Me.StiOutlookPagamentos.Name = "StiOutlookPagamentos"
        Me.StiOutlookPagamentos.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.StiOutlookPagamentos.Size = New System.Drawing.Size(248, 22)
        Me.StiOutlookPagamentos.TabIndex = 7
        Me.StiOutlookPagamentos.Text = "Pagamentos"
        '
        'StiOutlookHistorico
        '
        Me.StiOutlookHistorico.Collapsed = False
        Me.StiOutlookHistorico.Controls.Add(Me.GridControl2)
        Me.StiOutlookHistorico.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookHistorico.Location = New System.Drawing.Point(0, 232)
        Me.StiOutlookHistorico.Name = "StiOutlookHistorico"
        Me.StiOutlookHistorico.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.StiOutlookHistorico.Size = New System.Drawing.Size(248, 22)
        Me.StiOutlookHistorico.TabIndex = 6
        Me.StiOutlookHistorico.Text = "Histórico"
        '
        'stiOutlookPanelEntrega
        '
        Me.stiOutlookPanelEntrega.Collapsed = True
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtDtEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtDtRetorno)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.btnLimparEndereco)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.btnCopiarEndereco)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.chkRetirada)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label10)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtCidadeEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label11)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtBairroEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label9)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtCEPEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label24)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtComplementoEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label23)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtEnderecoEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtUFEntrega)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label20)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label21)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label18)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.Label19)
        Me.stiOutlookPanelEntrega.Controls.Add(Me.txtNumeroEntrega)
        Me.stiOutlookPanelEntrega.Dock = System.Windows.Forms.DockStyle.Top
        Me.stiOutlookPanelEntrega.Location = New System.Drawing.Point(0, 0)
        Me.stiOutlookPanelEntrega.Name = "stiOutlookPanelEntrega"
        Me.stiOutlookPanelEntrega.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.stiOutlookPanelEntrega.Size = New System.Drawing.Size(248, 232)
        Me.stiOutlookPanelEntrega.TabIndex = 5
        Me.stiOutlookPanelEntrega.Text = "Dados de Entrega"
        '
        'txtDtEntrega
        '
        Me.txtDtEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDtEntrega.Location = New System.Drawing.Point(4, 40)
        Me.txtDtEntrega.Name = "txtDtEntrega"
        Me.txtDtEntrega.Size = New System.Drawing.Size(78, 21)
        Me.txtDtEntrega.TabIndex = 345
        '
        'txtDtRetorno
        '
        Me.txtDtRetorno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDtRetorno.Location = New System.Drawing.Point(87, 40)
        Me.txtDtRetorno.Name = "txtDtRetorno"
        Me.txtDtRetorno.Size = New System.Drawing.Size(78, 21)
        Me.txtDtRetorno.TabIndex = 346
        '
        'btnLimparEndereco
        '
        Me.btnLimparEndereco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLimparEndereco.BackColor = System.Drawing.Color.Transparent
        Me.btnLimparEndereco.Image = Nothing
        Me.btnLimparEndereco.Location = New System.Drawing.Point(193, 79)
        Me.btnLimparEndereco.Name = "btnLimparEndereco"
        Me.btnLimparEndereco.Size = New System.Drawing.Size(48, 22)
        Me.btnLimparEndereco.TabIndex = 350
        Me.btnLimparEndereco.Text = "Limpar"
        Me.btnLimparEndereco.UseVisualStyleBackColor = False
        '
        'btnCopiarEndereco
        '
        Me.btnCopiarEndereco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopiarEndereco.BackColor = System.Drawing.Color.Transparent
        Me.btnCopiarEndereco.Image = Nothing
        Me.btnCopiarEndereco.Location = New System.Drawing.Point(90, 79)
        Me.btnCopiarEndereco.Name = "btnCopiarEndereco"
        Me.btnCopiarEndereco.Size = New System.Drawing.Size(95, 22)
        Me.btnCopiarEndereco.TabIndex = 349
        Me.btnCopiarEndereco.Text = "Endereço Cliente"
        Me.btnCopiarEndereco.UseVisualStyleBackColor = False
        '
        'chkRetirada
        '
        Me.chkRetirada.BackColor = System.Drawing.Color.Transparent
        Me.chkRetirada.ForeColor = System.Drawing.Color.Navy
        Me.chkRetirada.Location = New System.Drawing.Point(172, 40)
        Me.chkRetirada.Name = "chkRetirada"
        Me.chkRetirada.Size = New System.Drawing.Size(69, 24)
        Me.chkRetirada.TabIndex = 347
        Me.chkRetirada.Text = "Retirada"
        Me.chkRetirada.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(87, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 14)
        Me.Label10.TabIndex = 323
        Me.Label10.Text = "Retorno"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidadeEntrega
        '
        Me.txtCidadeEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidadeEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCidadeEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidadeEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtCidadeEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidadeEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtCidadeEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCidadeEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCidadeEntrega.Location = New System.Drawing.Point(120, 202)
        Me.txtCidadeEntrega.MaxLength = 100
        Me.txtCidadeEntrega.MostrarMensagem = True
        Me.txtCidadeEntrega.Name = "txtCidadeEntrega"
        Me.txtCidadeEntrega.Size = New System.Drawing.Size(121, 20)
        Me.txtCidadeEntrega.TabIndex = 356
        Me.txtCidadeEntrega.Tag = "OBRIGATORIO"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(5, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(36, 14)
        Me.Label11.TabIndex = 320
        Me.Label11.Text = "Bairro"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairroEntrega
        '
        Me.txtBairroEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairroEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBairroEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairroEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtBairroEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairroEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtBairroEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtBairroEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairroEntrega.Location = New System.Drawing.Point(4, 202)
        Me.txtBairroEntrega.MaxLength = 100
        Me.txtBairroEntrega.MostrarMensagem = True
        Me.txtBairroEntrega.Name = "txtBairroEntrega"
        Me.txtBairroEntrega.Size = New System.Drawing.Size(109, 20)
        Me.txtBairroEntrega.TabIndex = 355
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(120, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 14)
        Me.Label9.TabIndex = 318
        Me.Label9.Text = "Cidade"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEPEntrega
        '
        Me.txtCEPEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEPEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCEPEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEPEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtCEPEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEPEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtCEPEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.cep
        Me.txtCEPEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCEPEntrega.Location = New System.Drawing.Point(4, 81)
        Me.txtCEPEntrega.MaxLength = 9
        Me.txtCEPEntrega.MostrarMensagem = True
        Me.txtCEPEntrega.Name = "txtCEPEntrega"
        Me.txtCEPEntrega.Size = New System.Drawing.Size(77, 20)
        Me.txtCEPEntrega.TabIndex = 348
        Me.txtCEPEntrega.Tag = "OBRIGATORIO"
        Me.txtCEPEntrega.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(192, 145)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 14)
        Me.Label24.TabIndex = 313
        Me.Label24.Text = "UF"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplementoEntrega
        '
        Me.txtComplementoEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplementoEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtComplementoEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplementoEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtComplementoEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplementoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtComplementoEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtComplementoEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtComplementoEntrega.Location = New System.Drawing.Point(60, 162)
        Me.txtComplementoEntrega.MaxLength = 100
        Me.txtComplementoEntrega.MostrarMensagem = True
        Me.txtComplementoEntrega.Name = "txtComplementoEntrega"
        Me.txtComplementoEntrega.Size = New System.Drawing.Size(124, 20)
        Me.txtComplementoEntrega.TabIndex = 353
        Me.txtComplementoEntrega.Tag = "OBRIGATORIO"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(4, 104)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 14)
        Me.Label23.TabIndex = 309
        Me.Label23.Text = "Endereço"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEnderecoEntrega
        '
        Me.txtEnderecoEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEnderecoEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEnderecoEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEnderecoEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtEnderecoEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnderecoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtEnderecoEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtEnderecoEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEnderecoEntrega.Location = New System.Drawing.Point(4, 121)
        Me.txtEnderecoEntrega.MaxLength = 100
        Me.txtEnderecoEntrega.MostrarMensagem = True
        Me.txtEnderecoEntrega.Name = "txtEnderecoEntrega"
        Me.txtEnderecoEntrega.Size = New System.Drawing.Size(237, 20)
        Me.txtEnderecoEntrega.TabIndex = 351
        Me.txtEnderecoEntrega.Tag = "OBRIGATORIO"
        '
        'txtUFEntrega
        '
        Me.txtUFEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUFEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUFEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtUFEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUFEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtUFEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUFEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtUFEntrega.Location = New System.Drawing.Point(195, 162)
        Me.txtUFEntrega.MaxLength = 2
        Me.txtUFEntrega.MostrarMensagem = True
        Me.txtUFEntrega.Name = "txtUFEntrega"
        Me.txtUFEntrega.Size = New System.Drawing.Size(46, 20)
        Me.txtUFEntrega.TabIndex = 354
        Me.txtUFEntrega.Tag = "OBRIGATORIO"
        Me.txtUFEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(60, 145)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(71, 14)
        Me.Label20.TabIndex = 304
        Me.Label20.Text = "Complemento"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(4, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 14)
        Me.Label21.TabIndex = 305
        Me.Label21.Text = "CEP"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(5, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 14)
        Me.Label18.TabIndex = 303
        Me.Label18.Text = "Entrega"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(5, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(44, 14)
        Me.Label19.TabIndex = 302
        Me.Label19.Text = "Número"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroEntrega
        '
        Me.txtNumeroEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumeroEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.permanecerTexto
        Me.txtNumeroEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroEntrega.Location = New System.Drawing.Point(4, 162)
        Me.txtNumeroEntrega.MaxLength = 12
        Me.txtNumeroEntrega.MostrarMensagem = True
        Me.txtNumeroEntrega.Name = "txtNumeroEntrega"
        Me.txtNumeroEntrega.Size = New System.Drawing.Size(49, 20)
        Me.txtNumeroEntrega.TabIndex = 352
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaPreco, Me.ColunaValor, Me.ColunaPercentDesc, Me.ColunaValorDesc, Me.ColunaTipoNota, Me.Sequencial, Me.ColumnBaixaEstoqueOnLine, Me.colDescontoSocioTorcedor})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(8, 289)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(489, 191)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 358
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Código"
        Me.ColumnCodigo.Width = 65
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.Width = 100
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtde.Width = 74
        '
        'ColunaPreco
        '
        Me.ColunaPreco.Text = "Preço"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 82
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 91
        '
        'ColunaPercentDesc
        '
        Me.ColunaPercentDesc.Text = "% Desconto"
        Me.ColunaPercentDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPercentDesc.Width = 85
        '
        'ColunaValorDesc
        '
        Me.ColunaValorDesc.Text = "Vlr Desconto"
        Me.ColunaValorDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorDesc.Width = 95
        '
        'ColunaTipoNota
        '
        Me.ColunaTipoNota.Text = "Tipo de Nota"
        Me.ColunaTipoNota.Width = 95
        '
        'colDescontoSocioTorcedor
        '
        Me.colDescontoSocioTorcedor.Text = "Desconto Socio Torcedor"
        Me.colDescontoSocioTorcedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDescontoSocioTorcedor.Width = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        '
        'PControl_Cliente
        '
        Me.PControl_Cliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PControl_Cliente.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PControl_Cliente.Appearance.Options.UseBackColor = True
        Me.PControl_Cliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PControl_Cliente.Controls.Add(Me.lblNumDAV)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificadorDAV)
        Me.PControl_Cliente.Controls.Add(Me.lblEstadoPedido)
        Me.PControl_Cliente.Controls.Add(Me.lblNumPedido)
        Me.PControl_Cliente.Controls.Add(Me.txtObservacao)
        Me.PControl_Cliente.Controls.Add(Me.txtCidade)
        Me.PControl_Cliente.Controls.Add(Me.txtUF)
        Me.PControl_Cliente.Controls.Add(Me.txtBairro)
        Me.PControl_Cliente.Controls.Add(Me.txtComplemento)
        Me.PControl_Cliente.Controls.Add(Me.txtNumero)
        Me.PControl_Cliente.Controls.Add(Me.txtEndereco)
        Me.PControl_Cliente.Controls.Add(Me.txtNome)
        Me.PControl_Cliente.Controls.Add(Me.Label8)
        Me.PControl_Cliente.Controls.Add(Me.Label7)
        Me.PControl_Cliente.Controls.Add(Me.Label6)
        Me.PControl_Cliente.Controls.Add(Me.Label5)
        Me.PControl_Cliente.Controls.Add(Me.Label4)
        Me.PControl_Cliente.Controls.Add(Me.Label3)
        Me.PControl_Cliente.Controls.Add(Me.Label2)

    End Sub


End Class
