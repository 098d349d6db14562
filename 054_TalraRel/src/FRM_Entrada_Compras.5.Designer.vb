Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'ColICMS
        '
        Me.ColICMS.Name = "ColICMS"
        Me.ColICMS.OptionsColumn.AllowEdit = False
        Me.ColICMS.OptionsColumn.AllowFocus = False
        Me.ColICMS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColICMS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColICMS.OptionsColumn.ReadOnly = True
        Me.ColICMS.OptionsFilter.AllowAutoFilter = False
        Me.ColICMS.OptionsFilter.AllowFilter = False
        Me.ColICMS.Visible = True
        Me.ColICMS.VisibleIndex = 16
        Me.ColICMS.Width = 48
        '
        'ColIPI
        '
        Me.ColIPI.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceCell.Options.UseFont = True
        Me.ColIPI.AppearanceCell.Options.UseForeColor = True
        Me.ColIPI.AppearanceCell.Options.UseTextOptions = True
        Me.ColIPI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColIPI.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceHeader.Options.UseFont = True
        Me.ColIPI.AppearanceHeader.Options.UseForeColor = True
        Me.ColIPI.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIPI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColIPI.Caption = "IPI"
        Me.ColIPI.DisplayFormat.FormatString = "{0:n2}"
        Me.ColIPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIPI.FieldName = "Alíquota IPI"
        Me.ColIPI.Name = "ColIPI"
        Me.ColIPI.OptionsColumn.AllowEdit = False
        Me.ColIPI.OptionsColumn.AllowFocus = False
        Me.ColIPI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColIPI.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIPI.OptionsColumn.ReadOnly = True
        Me.ColIPI.OptionsFilter.AllowAutoFilter = False
        Me.ColIPI.OptionsFilter.AllowFilter = False
        Me.ColIPI.Visible = True
        Me.ColIPI.VisibleIndex = 17
        Me.ColIPI.Width = 57
        '
        'ColValorIPI
        '
        Me.ColValorIPI.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorIPI.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValorIPI.AppearanceCell.Options.UseFont = True
        Me.ColValorIPI.AppearanceCell.Options.UseForeColor = True
        Me.ColValorIPI.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorIPI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorIPI.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorIPI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorIPI.Caption = "Valor IPI"
        Me.ColValorIPI.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValorIPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorIPI.FieldName = "Valor IPI"
        Me.ColValorIPI.Name = "ColValorIPI"
        Me.ColValorIPI.OptionsColumn.AllowEdit = False
        Me.ColValorIPI.OptionsColumn.AllowFocus = False
        Me.ColValorIPI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorIPI.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValorIPI.OptionsColumn.ReadOnly = True
        Me.ColValorIPI.OptionsFilter.AllowAutoFilter = False
        Me.ColValorIPI.OptionsFilter.AllowFilter = False
        Me.ColValorIPI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor IPI", "{0:n2}")})
        Me.ColValorIPI.Visible = True
        Me.ColValorIPI.VisibleIndex = 13
        Me.ColValorIPI.Width = 77
        '
        'ColCFOP
        '
        Me.ColCFOP.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCFOP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCFOP.AppearanceCell.Options.UseFont = True
        Me.ColCFOP.AppearanceCell.Options.UseForeColor = True
        Me.ColCFOP.Caption = "CFOP"
        Me.ColCFOP.FieldName = "CFOP"
        Me.ColCFOP.Name = "ColCFOP"
        Me.ColCFOP.OptionsColumn.AllowEdit = False
        Me.ColCFOP.OptionsColumn.AllowFocus = False
        Me.ColCFOP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCFOP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCFOP.OptionsColumn.ReadOnly = True
        Me.ColCFOP.OptionsFilter.AllowAutoFilter = False
        Me.ColCFOP.OptionsFilter.AllowFilter = False
        Me.ColCFOP.Visible = True
        Me.ColCFOP.VisibleIndex = 2
        Me.ColCFOP.Width = 52
        '
        'ColCST
        '
        Me.ColCST.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCST.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCST.AppearanceCell.Options.UseFont = True
        Me.ColCST.AppearanceCell.Options.UseForeColor = True
        Me.ColCST.Caption = "CST/CSOSN"
        Me.ColCST.FieldName = "CST"
        Me.ColCST.Name = "ColCST"
        Me.ColCST.OptionsColumn.AllowEdit = False
        Me.ColCST.OptionsColumn.AllowFocus = False
        Me.ColCST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCST.OptionsColumn.ReadOnly = True
        Me.ColCST.OptionsFilter.AllowAutoFilter = False
        Me.ColCST.OptionsFilter.AllowFilter = False
        Me.ColCST.Visible = True
        Me.ColCST.VisibleIndex = 3
        Me.ColCST.Width = 79
        '
        'ColunaFornecedor
        '
        Me.ColunaFornecedor.Caption = "Fornecedor"
        Me.ColunaFornecedor.FieldName = "Fornecedor"
        Me.ColunaFornecedor.Name = "ColunaFornecedor"
        '
        'ColTributo
        '
        Me.ColTributo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTributo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.Caption = "Tributo"
        Me.ColTributo.FieldName = "Tributo Compra"
        Me.ColTributo.Name = "ColTributo"
        Me.ColTributo.OptionsColumn.AllowEdit = False
        Me.ColTributo.OptionsColumn.AllowFocus = False
        Me.ColTributo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTributo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTributo.OptionsColumn.ReadOnly = True
        Me.ColTributo.OptionsFilter.AllowAutoFilter = False
        Me.ColTributo.OptionsFilter.AllowFilter = False
        Me.ColTributo.Width = 65
        '
        'ColBaseIcms
        '
        Me.ColBaseIcms.Caption = "Base de ICMS"
        Me.ColBaseIcms.DisplayFormat.FormatString = "{0:n2}"
        Me.ColBaseIcms.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColBaseIcms.FieldName = "Base Calculo ICMS"
        Me.ColBaseIcms.Name = "ColBaseIcms"
        Me.ColBaseIcms.OptionsColumn.AllowEdit = False
        Me.ColBaseIcms.OptionsColumn.AllowFocus = False
        Me.ColBaseIcms.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColBaseIcms.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBaseIcms.OptionsColumn.ReadOnly = True
        Me.ColBaseIcms.OptionsFilter.AllowAutoFilter = False
        Me.ColBaseIcms.OptionsFilter.AllowFilter = False
        Me.ColBaseIcms.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo ICMS", "{0:n2}")})
        Me.ColBaseIcms.Visible = True
        Me.ColBaseIcms.VisibleIndex = 11
        Me.ColBaseIcms.Width = 85
        '
        'ColValorIcms
        '
        Me.ColValorIcms.Caption = "Valor ICMS"
        Me.ColValorIcms.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValorIcms.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorIcms.FieldName = "Valor ICMS"
        Me.ColValorIcms.Name = "ColValorIcms"
        Me.ColValorIcms.OptionsColumn.AllowEdit = False
        Me.ColValorIcms.OptionsColumn.AllowFocus = False
        Me.ColValorIcms.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorIcms.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValorIcms.OptionsColumn.ReadOnly = True
        Me.ColValorIcms.OptionsFilter.AllowAutoFilter = False
        Me.ColValorIcms.OptionsFilter.AllowFilter = False
        Me.ColValorIcms.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor ICMS", "{0:n2}")})
        Me.ColValorIcms.Visible = True
        Me.ColValorIcms.VisibleIndex = 12
        '
        'ColBaseIcmsST
        '
        Me.ColBaseIcmsST.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBaseIcmsST.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBaseIcmsST.AppearanceCell.Options.UseFont = True
        Me.ColBaseIcmsST.AppearanceCell.Options.UseForeColor = True
        Me.ColBaseIcmsST.AppearanceCell.Options.UseTextOptions = True
        Me.ColBaseIcmsST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColBaseIcmsST.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBaseIcmsST.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColBaseIcmsST.AppearanceHeader.Options.UseFont = True
        Me.ColBaseIcmsST.AppearanceHeader.Options.UseForeColor = True
        Me.ColBaseIcmsST.AppearanceHeader.Options.UseTextOptions = True
        Me.ColBaseIcmsST.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColBaseIcmsST.Caption = "Base de ICMS ST"
        Me.ColBaseIcmsST.DisplayFormat.FormatString = "{0:n2}"
        Me.ColBaseIcmsST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColBaseIcmsST.FieldName = "Base Calculo ICMS ST"
        Me.ColBaseIcmsST.Name = "ColBaseIcmsST"
        Me.ColBaseIcmsST.OptionsColumn.AllowEdit = False
        Me.ColBaseIcmsST.OptionsColumn.AllowFocus = False
        Me.ColBaseIcmsST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColBaseIcmsST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBaseIcmsST.OptionsColumn.ReadOnly = True
        Me.ColBaseIcmsST.OptionsFilter.AllowAutoFilter = False
        Me.ColBaseIcmsST.OptionsFilter.AllowFilter = False
        Me.ColBaseIcmsST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo ICMS ST", "{0:n2}")})
        Me.ColBaseIcmsST.Visible = True
        Me.ColBaseIcmsST.VisibleIndex = 14
        Me.ColBaseIcmsST.Width = 96
        '
        'ColValorIcmsST
        '
        Me.ColValorIcmsST.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorIcmsST.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValorIcmsST.AppearanceCell.Options.UseFont = True
        Me.ColValorIcmsST.AppearanceCell.Options.UseForeColor = True
        Me.ColValorIcmsST.AppearanceCell.Options.UseTextOptions = True
        Me.ColValorIcmsST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorIcmsST.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValorIcmsST.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValorIcmsST.AppearanceHeader.Options.UseFont = True
        Me.ColValorIcmsST.AppearanceHeader.Options.UseForeColor = True
        Me.ColValorIcmsST.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValorIcmsST.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValorIcmsST.Caption = "Valor ICMS ST"
        Me.ColValorIcmsST.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValorIcmsST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValorIcmsST.FieldName = "Valor ICMS ST"
        Me.ColValorIcmsST.Name = "ColValorIcmsST"
        Me.ColValorIcmsST.OptionsColumn.AllowEdit = False
        Me.ColValorIcmsST.OptionsColumn.AllowFocus = False
        Me.ColValorIcmsST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColValorIcmsST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColValorIcmsST.OptionsColumn.ReadOnly = True
        Me.ColValorIcmsST.OptionsFilter.AllowAutoFilter = False
        Me.ColValorIcmsST.OptionsFilter.AllowFilter = False
        Me.ColValorIcmsST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor ICMS ST", "{0:n2}")})
        Me.ColValorIcmsST.Visible = True
        Me.ColValorIcmsST.VisibleIndex = 15
        Me.ColValorIcmsST.Width = 83
        '
        'ColAcrescimo
        '
        Me.ColAcrescimo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAcrescimo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAcrescimo.AppearanceCell.Options.UseFont = True
        Me.ColAcrescimo.AppearanceCell.Options.UseForeColor = True
        Me.ColAcrescimo.AppearanceCell.Options.UseTextOptions = True
        Me.ColAcrescimo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColAcrescimo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAcrescimo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAcrescimo.AppearanceHeader.Options.UseFont = True
        Me.ColAcrescimo.AppearanceHeader.Options.UseForeColor = True
        Me.ColAcrescimo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAcrescimo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColAcrescimo.Caption = "Acréscimo"
        Me.ColAcrescimo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColAcrescimo.FieldName = "Valor Acrescimo"
        Me.ColAcrescimo.Name = "ColAcrescimo"
        Me.ColAcrescimo.OptionsColumn.AllowEdit = False
        Me.ColAcrescimo.OptionsColumn.AllowFocus = False
        Me.ColAcrescimo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColAcrescimo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColAcrescimo.OptionsColumn.ReadOnly = True
        Me.ColAcrescimo.OptionsFilter.AllowAutoFilter = False
        Me.ColAcrescimo.OptionsFilter.AllowFilter = False
        Me.ColAcrescimo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.ColAcrescimo.Visible = True
        Me.ColAcrescimo.VisibleIndex = 10
        '
        'ColDesconto
        '
        Me.ColDesconto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDesconto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDesconto.AppearanceCell.Options.UseFont = True
        Me.ColDesconto.AppearanceCell.Options.UseForeColor = True
        Me.ColDesconto.AppearanceCell.Options.UseTextOptions = True
        Me.ColDesconto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDesconto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDesconto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDesconto.AppearanceHeader.Options.UseFont = True
        Me.ColDesconto.AppearanceHeader.Options.UseForeColor = True
        Me.ColDesconto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDesconto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColDesconto.Caption = "Desconto"
        Me.ColDesconto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColDesconto.FieldName = "Valor Desconto"
        Me.ColDesconto.Name = "ColDesconto"
        Me.ColDesconto.OptionsColumn.AllowEdit = False
        Me.ColDesconto.OptionsColumn.AllowFocus = False
        Me.ColDesconto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDesconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDesconto.OptionsColumn.ReadOnly = True
        Me.ColDesconto.OptionsFilter.AllowAutoFilter = False
        Me.ColDesconto.OptionsFilter.AllowFilter = False
        Me.ColDesconto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.ColDesconto.Visible = True
        Me.ColDesconto.VisibleIndex = 9
        '
        'ColPlano1
        '
        Me.ColPlano1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlano1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano1.AppearanceCell.Options.UseFont = True
        Me.ColPlano1.AppearanceCell.Options.UseForeColor = True
        Me.ColPlano1.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlano1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlano1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano1.AppearanceHeader.Options.UseFont = True
        Me.ColPlano1.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlano1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlano1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano1.Caption = "Plano 1"
        Me.ColPlano1.FieldName = "Plano de Contas"
        Me.ColPlano1.Name = "ColPlano1"
        Me.ColPlano1.OptionsColumn.AllowEdit = False
        Me.ColPlano1.OptionsColumn.AllowFocus = False
        Me.ColPlano1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano1.OptionsColumn.ReadOnly = True
        Me.ColPlano1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        '
        'ColPlano2
        '
        Me.ColPlano2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlano2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano2.AppearanceCell.Options.UseFont = True
        Me.ColPlano2.AppearanceCell.Options.UseForeColor = True
        Me.ColPlano2.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlano2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlano2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlano2.AppearanceHeader.Options.UseFont = True
        Me.ColPlano2.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlano2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlano2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlano2.Caption = "Plano 2"
        Me.ColPlano2.FieldName = "Plano de Contas2"
        Me.ColPlano2.Name = "ColPlano2"
        Me.ColPlano2.OptionsColumn.AllowEdit = False
        Me.ColPlano2.OptionsColumn.AllowFocus = False
        Me.ColPlano2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColPlano2.OptionsColumn.ReadOnly = True
        Me.ColPlano2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like
        '
        'ColCstPis
        '
        Me.ColCstPis.Caption = "CST PIS"
        Me.ColCstPis.FieldName = "CstPis"
        Me.ColCstPis.Name = "ColCstPis"
        '
        'ColTipoCalcPis
        '
        Me.ColTipoCalcPis.Caption = "Tipo Calculo PIS"
        Me.ColTipoCalcPis.FieldName = "TipoCalcPis"
        Me.ColTipoCalcPis.Name = "ColTipoCalcPis"
        '
        'ColAliqPerPis
        '
        Me.ColAliqPerPis.Caption = "Aliquota Per Pis"
        Me.ColAliqPerPis.FieldName = "AliqPerPis"
        Me.ColAliqPerPis.Name = "ColAliqPerPis"
        '
        'ColAliqValorPis
        '
        Me.ColAliqValorPis.Caption = "Aliquota Valor Pis"
        Me.ColAliqValorPis.FieldName = "AliqValorPis"
        Me.ColAliqValorPis.Name = "ColAliqValorPis"
        '
        'ColBaseCalcPis
        '
        Me.ColBaseCalcPis.Caption = "Base Calculo Pis"
        Me.ColBaseCalcPis.FieldName = "BaseCalcPis"
        Me.ColBaseCalcPis.Name = "ColBaseCalcPis"
        '
        'ColCstCofins
        '
        Me.ColCstCofins.Caption = "Cst Cofins"
        Me.ColCstCofins.FieldName = "CstCofins"
        Me.ColCstCofins.Name = "ColCstCofins"
        '
        'ColTipoCalcCofins
        '
        Me.ColTipoCalcCofins.Caption = "Tipo calculo Cofins"
        Me.ColTipoCalcCofins.FieldName = "TipoCalcCofins"
        Me.ColTipoCalcCofins.Name = "ColTipoCalcCofins"
        '
        'ColAliqPerCofins
        '
        Me.ColAliqPerCofins.Caption = "Aliquota Per Cofins"
        Me.ColAliqPerCofins.FieldName = "AliqPerCofins"
        Me.ColAliqPerCofins.Name = "ColAliqPerCofins"
        '
        'ColAliqValorCofins
        '
        Me.ColAliqValorCofins.Caption = "Aliquota Valor Cofins"
        Me.ColAliqValorCofins.FieldName = "AliqValorCofins"
        Me.ColAliqValorCofins.Name = "ColAliqValorCofins"
        '
        'ColBaseCalcCofins
        '
        Me.ColBaseCalcCofins.Caption = "Base de Calculo Cofins"
        Me.ColBaseCalcCofins.FieldName = "BaseCalcCofins"
        Me.ColBaseCalcCofins.Name = "ColBaseCalcCofins"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "CSOSN_Entrada"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'VariosPagamentosRepositorio
        '
        Me.VariosPagamentosRepositorio.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.VariosPagamentosRepositorio.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VariosPagamentosRepositorio.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.VariosPagamentosRepositorio.Appearance.Options.UseFont = True
        Me.VariosPagamentosRepositorio.Appearance.Options.UseForeColor = True
        Me.VariosPagamentosRepositorio.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VariosPagamentosRepositorio.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.VariosPagamentosRepositorio.AppearanceDropDown.Options.UseFont = True
        Me.VariosPagamentosRepositorio.AppearanceDropDown.Options.UseForeColor = True
        Me.VariosPagamentosRepositorio.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VariosPagamentosRepositorio.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.VariosPagamentosRepositorio.AppearanceDropDownHeader.Options.UseFont = True
        Me.VariosPagamentosRepositorio.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.VariosPagamentosRepositorio.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VariosPagamentosRepositorio.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.VariosPagamentosRepositorio.AppearanceFocused.Options.UseFont = True
        Me.VariosPagamentosRepositorio.AppearanceFocused.Options.UseForeColor = True
        Me.VariosPagamentosRepositorio.AutoHeight = False
        Me.VariosPagamentosRepositorio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VariosPagamentosRepositorio.CaseSensitiveSearch = True
        Me.VariosPagamentosRepositorio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.VariosPagamentosRepositorio.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete)
        Me.VariosPagamentosRepositorio.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Data Vencimento", "Vcto", 60, DevExpress.Utils.FormatType.DateTime, "d", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valor", "Valor", 70, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Documento", 60, "Doc"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Histórico", 100, "Histórico")})
        Me.VariosPagamentosRepositorio.Name = "VariosPagamentosRepositorio"
        Me.VariosPagamentosRepositorio.NullText = ""
        Me.VariosPagamentosRepositorio.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.VariosPagamentosRepositorio.PopupWidth = 300
        Me.VariosPagamentosRepositorio.SortColumnIndex = 1
        Me.VariosPagamentosRepositorio.ValidateOnEnterKey = True
        '
        'Calendario
        '
        Me.Calendario.AutoHeight = False
        Me.Calendario.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calendario.Name = "Calendario"
        Me.Calendario.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'EditaTexto
        '
        Me.EditaTexto.AutoHeight = False
        Me.EditaTexto.MaxLength = 50
        Me.EditaTexto.Name = "EditaTexto"
        '
        'CFOPRepositorio
        '
        Me.CFOPRepositorio.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFOPRepositorio.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CFOPRepositorio.Appearance.Options.UseFont = True
        Me.CFOPRepositorio.Appearance.Options.UseForeColor = True
        Me.CFOPRepositorio.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CFOPRepositorio.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.CFOPRepositorio.AppearanceDropDown.Options.UseFont = True
        Me.CFOPRepositorio.AppearanceDropDown.Options.UseForeColor = True
        Me.CFOPRepositorio.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CFOPRepositorio.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.CFOPRepositorio.AppearanceDropDownHeader.Options.UseFont = True
        Me.CFOPRepositorio.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.CFOPRepositorio.AutoHeight = False
        Me.CFOPRepositorio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.CFOPRepositorio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CFOPRepositorio.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.CFOPRepositorio.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código CFOP", "Código", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome CFOP", 250, "Descrição")})
        Me.CFOPRepositorio.DisplayMember = "Código CFOP"
        Me.CFOPRepositorio.Name = "CFOPRepositorio"
        Me.CFOPRepositorio.NullText = ""
        Me.CFOPRepositorio.PopupWidth = 330
        '
        'CSTRepositorio
        '
        Me.CSTRepositorio.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CSTRepositorio.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CSTRepositorio.Appearance.Options.UseFont = True
        Me.CSTRepositorio.Appearance.Options.UseForeColor = True
        Me.CSTRepositorio.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CSTRepositorio.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.CSTRepositorio.AppearanceDropDown.Options.UseFont = True
        Me.CSTRepositorio.AppearanceDropDown.Options.UseForeColor = True
        Me.CSTRepositorio.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CSTRepositorio.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.CSTRepositorio.AppearanceDropDownHeader.Options.UseFont = True
        Me.CSTRepositorio.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.CSTRepositorio.AutoHeight = False
        Me.CSTRepositorio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.CSTRepositorio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CSTRepositorio.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.CSTRepositorio.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código CST", "Código", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome CST", 250, "Descrição")})
        Me.CSTRepositorio.DisplayMember = "Código CST"
        Me.CSTRepositorio.Name = "CSTRepositorio"
        Me.CSTRepositorio.NullText = ""
        Me.CSTRepositorio.PopupWidth = 330
        '
        'CodigoRepositorio
        '
        Me.CodigoRepositorio.AutoHeight = False
        Me.CodigoRepositorio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodigoRepositorio.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Produto", "Código", 60, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Produto", 200, "Descrição")})
        Me.CodigoRepositorio.DisplayMember = "Código Produto"
        Me.CodigoRepositorio.Name = "CodigoRepositorio"
        Me.CodigoRepositorio.NullText = ""
        '
        'ProdutoRepositorio
        '
        Me.ProdutoRepositorio.AutoHeight = False
        Me.ProdutoRepositorio.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProdutoRepositorio.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Produto", "Código", 60, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Produto", "Descrição")})
        Me.ProdutoRepositorio.DisplayMember = "Nome Produto"
        Me.ProdutoRepositorio.Name = "ProdutoRepositorio"
        Me.ProdutoRepositorio.NullText = ""
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox4)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox1)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox7)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox6)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox3)
        Me.GBoxContaSelecionada.Controls.Add(Me.GroupBox2)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 8)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(984, 336)
        Me.GBoxContaSelecionada.TabIndex = 0
        Me.GBoxContaSelecionada.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkAcrescimoDescontoPorItem)
        Me.GroupBox4.Controls.Add(Me.chkImpostoPorItem)
        Me.GroupBox4.Controls.Add(Me.txtDesconto)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtTotalNota)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtValorIPI)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtAcrescimo)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtValorSeguro)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtValorFrete)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtTotalProdutos)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txtValorICMSST)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txtBaseICMSST)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.txtValorICMS)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtBaseICMS)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 208)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(568, 118)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "     ."
        '
        'chkAcrescimoDescontoPorItem
        '
        Me.chkAcrescimoDescontoPorItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcrescimoDescontoPorItem.ForeColor = System.Drawing.Color.Navy
        Me.chkAcrescimoDescontoPorItem.Image = Nothing
        Me.chkAcrescimoDescontoPorItem.Location = New System.Drawing.Point(120, 0)
        Me.chkAcrescimoDescontoPorItem.Name = "chkAcrescimoDescontoPorItem"
        Me.chkAcrescimoDescontoPorItem.Size = New System.Drawing.Size(144, 19)
        Me.chkAcrescimoDescontoPorItem.TabIndex = 309
        Me.chkAcrescimoDescontoPorItem.TabStop = False
        Me.chkAcrescimoDescontoPorItem.Text = "Acresc. e Desc. por item"
        '
        'chkImpostoPorItem
        '
        Me.chkImpostoPorItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpostoPorItem.ForeColor = System.Drawing.Color.Navy
        Me.chkImpostoPorItem.Image = Nothing
        Me.chkImpostoPorItem.Location = New System.Drawing.Point(19, -1)
        Me.chkImpostoPorItem.Name = "chkImpostoPorItem"
        Me.chkImpostoPorItem.Size = New System.Drawing.Size(104, 19)
        Me.chkImpostoPorItem.TabIndex = 308
        Me.chkImpostoPorItem.TabStop = False
        Me.chkImpostoPorItem.Text = "Imposto por Item"
        '
        'txtDesconto
        '
        Me.txtDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.BackColor = System.Drawing.Color.White
        Me.txtDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editavel
        Me.txtDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Seleciona
        Me.txtDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtDesconto.Location = New System.Drawing.Point(288, 85)
        Me.txtDesconto.MaxLength = 13
        Me.txtDesconto.MostrarMensagem = True
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDesconto.Size = New System.Drawing.Size(48, 20)
        Me.txtDesconto.TabIndex = 8
        Me.txtDesconto.Tag = "OBRIGATORIO"
        Me.txtDesconto.Text = "0,00"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(288, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 12)
        Me.Label28.TabIndex = 307
        Me.Label28.Text = "Desc."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalNota
        '
        Me.txtTotalNota.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalNota.BackColor = System.Drawing.Color.IndianRed
        Me.txtTotalNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtTotalNota.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTotalNota.Foco = Controles.TextoNumerico.TipoGotFocus.Seleciona
        Me.txtTotalNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalNota.ForeColor = System.Drawing.Color.Yellow
        Me.txtTotalNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtTotalNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtTotalNota.Location = New System.Drawing.Point(464, 85)
        Me.txtTotalNota.MaxLength = 13
        Me.txtTotalNota.MostrarMensagem = True
        Me.txtTotalNota.Name = "txtTotalNota"
        Me.txtTotalNota.ReadOnly = True
        Me.txtTotalNota.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalNota.Size = New System.Drawing.Size(88, 20)
        Me.txtTotalNota.TabIndex = 10
        Me.txtTotalNota.TabStop = False
        Me.txtTotalNota.Tag = "OBRIGATORIO"
        Me.txtTotalNota.Text = "0,00"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(464, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 12)
        Me.Label18.TabIndex = 305
        Me.Label18.Text = "Total da Nota"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorIPI
        '
        Me.txtValorIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorIPI.BackColor = System.Drawing.Color.White
        Me.txtValorIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editavel
        Me.txtValorIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorIPI.Foco = Controles.TextoNumerico.TipoGotFocus.Seleciona
        Me.txtValorIPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtValorIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtValorIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtValorIPI.Location = New System.Drawing.Point(352, 85)
        Me.txtValorIPI.MaxLength = 13
        Me.txtValorIPI.MostrarMensagem = True
        Me.txtValorIPI.Name = "txtValorIPI"
        Me.txtValorIPI.ReadOnly = True
        Me.txtValorIPI.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorIPI.Size = New System.Drawing.Size(96, 20)
        Me.txtValorIPI.TabIndex = 9
        Me.txtValorIPI.TabStop = False
        Me.txtValorIPI.Tag = "OBRIGATORIO"
        Me.txtValorIPI.Text = "0,00"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(352, 69)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 12)
        Me.Label19.TabIndex = 303
        Me.Label19.Text = "Valor IPI"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAcrescimo.BackColor = System.Drawing.Color.White
        Me.txtAcrescimo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editavel
        Me.txtAcrescimo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAcrescimo.Foco = Controles.TextoNumerico.TipoGotFocus.Seleciona
        Me.txtAcrescimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcrescimo.ForeColor = System.Drawing.Color.Navy
        Me.txtAcrescimo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtAcrescimo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
        Me.txtAcrescimo.Location = New System.Drawing.Point(232, 85)
        Me.txtAcrescimo.MaxLength = 13
        Me.txtAcrescimo.MostrarMensagem = True
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAcrescimo.Size = New System.Drawing.Size(48, 20)
        Me.txtAcrescimo.TabIndex = 7
        Me.txtAcrescimo.Tag = "OBRIGATORIO"
        Me.txtAcrescimo.Text = "0,00"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(232, 69)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 12)
        Me.Label20.TabIndex = 301
        Me.Label20.Text = "Acresc."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorSeguro
        '
        Me.txtValorSeguro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorSeguro.BackColor = System.Drawing.Color.White
        Me.txtValorSeguro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Editavel
        Me.txtValorSeguro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorSeguro.Foco = Controles.TextoNumerico.TipoGotFocus.Seleciona
        Me.txtValorSeguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorSeguro.ForeColor = System.Drawing.Color.Navy
        Me.txtValorSeguro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario
        Me.txtValorSeguro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier
    End Sub
End Class
