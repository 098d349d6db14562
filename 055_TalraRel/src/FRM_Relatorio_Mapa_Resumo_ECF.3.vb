Partial Public Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'ColunaTRIB04
        '
        Me.ColunaTRIB04.OptionsColumn.AllowMove = False
        Me.ColunaTRIB04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB04.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB04.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB04.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB04.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB04.Width = 80
        '
        'ColunaICMS04
        '
        Me.ColunaICMS04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS04.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS04.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS04.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS04.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS04.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS04.Caption = "Imposto"
        Me.ColunaICMS04.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS04.FieldName = "Valor TP 04"
        Me.ColunaICMS04.Name = "ColunaICMS04"
        Me.ColunaICMS04.OptionsColumn.AllowEdit = False
        Me.ColunaICMS04.OptionsColumn.AllowFocus = False
        Me.ColunaICMS04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS04.OptionsColumn.AllowMove = False
        Me.ColunaICMS04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS04.OptionsColumn.ReadOnly = True
        Me.ColunaICMS04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS04.OptionsFilter.AllowFilter = False
        Me.ColunaICMS04.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS04.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS04.Width = 80
        '
        'ColunaALIQ05
        '
        Me.ColunaALIQ05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ05.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ05.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ05.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ05.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ05.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ05.Caption = "ALiq. 05"
        Me.ColunaALIQ05.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ05.FieldName = "TP 05"
        Me.ColunaALIQ05.Name = "ColunaALIQ05"
        Me.ColunaALIQ05.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ05.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ05.OptionsColumn.AllowMove = False
        Me.ColunaALIQ05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ05.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ05.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ05.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ05.Width = 80
        '
        'ColunaTRIB05
        '
        Me.ColunaTRIB05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB05.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB05.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB05.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB05.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB05.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB05.Caption = "TRIB.    05,00%"
        Me.ColunaTRIB05.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB05.FieldName = "Base Calculo TP 05"
        Me.ColunaTRIB05.Name = "ColunaTRIB05"
        Me.ColunaTRIB05.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB05.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB05.OptionsColumn.AllowMove = False
        Me.ColunaTRIB05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB05.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB05.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB05.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB05.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB05.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB05.Width = 80
        '
        'ColunaICMS05
        '
        Me.ColunaICMS05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS05.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS05.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS05.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS05.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS05.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS05.Caption = "Imposto"
        Me.ColunaICMS05.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS05.FieldName = "Valor TP 05"
        Me.ColunaICMS05.Name = "ColunaICMS05"
        Me.ColunaICMS05.OptionsColumn.AllowEdit = False
        Me.ColunaICMS05.OptionsColumn.AllowFocus = False
        Me.ColunaICMS05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS05.OptionsColumn.AllowMove = False
        Me.ColunaICMS05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS05.OptionsColumn.ReadOnly = True
        Me.ColunaICMS05.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS05.OptionsFilter.AllowFilter = False
        Me.ColunaICMS05.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS05.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS05.Width = 80
        '
        'ColunaALIQ06
        '
        Me.ColunaALIQ06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ06.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ06.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ06.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ06.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ06.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ06.Caption = "ALiq. 06"
        Me.ColunaALIQ06.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ06.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ06.FieldName = "TP 06"
        Me.ColunaALIQ06.Name = "ColunaALIQ06"
        Me.ColunaALIQ06.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ06.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ06.OptionsColumn.AllowMove = False
        Me.ColunaALIQ06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ06.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ06.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ06.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ06.Width = 80
        '
        'ColunaTRIB06
        '
        Me.ColunaTRIB06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB06.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB06.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB06.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB06.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB06.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB06.Caption = "TRIB.    06,00%"
        Me.ColunaTRIB06.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB06.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB06.FieldName = "Base Calculo TP 06"
        Me.ColunaTRIB06.Name = "ColunaTRIB06"
        Me.ColunaTRIB06.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB06.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB06.OptionsColumn.AllowMove = False
        Me.ColunaTRIB06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB06.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB06.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB06.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB06.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB06.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB06.Width = 80
        '
        'ColunaICMS06
        '
        Me.ColunaICMS06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS06.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS06.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS06.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS06.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS06.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS06.Caption = "Imposto"
        Me.ColunaICMS06.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS06.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS06.FieldName = "Valor TP 06"
        Me.ColunaICMS06.Name = "ColunaICMS06"
        Me.ColunaICMS06.OptionsColumn.AllowEdit = False
        Me.ColunaICMS06.OptionsColumn.AllowFocus = False
        Me.ColunaICMS06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS06.OptionsColumn.AllowMove = False
        Me.ColunaICMS06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS06.OptionsColumn.ReadOnly = True
        Me.ColunaICMS06.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS06.OptionsFilter.AllowFilter = False
        Me.ColunaICMS06.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS06.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS06.Width = 80
        '
        'ColunaALIQ07
        '
        Me.ColunaALIQ07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ07.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ07.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ07.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ07.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ07.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ07.Caption = "ALiq. 07"
        Me.ColunaALIQ07.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ07.FieldName = "TP 07"
        Me.ColunaALIQ07.Name = "ColunaALIQ07"
        Me.ColunaALIQ07.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ07.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ07.OptionsColumn.AllowMove = False
        Me.ColunaALIQ07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ07.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ07.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ07.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ07.Width = 80
        '
        'ColunaTRIB07
        '
        Me.ColunaTRIB07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB07.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB07.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB07.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB07.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB07.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB07.Caption = "TRIB.    07,00%"
        Me.ColunaTRIB07.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB07.FieldName = "Base Calculo TP 07"
        Me.ColunaTRIB07.Name = "ColunaTRIB07"
        Me.ColunaTRIB07.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB07.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB07.OptionsColumn.AllowMove = False
        Me.ColunaTRIB07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB07.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB07.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB07.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB07.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB07.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB07.Width = 80
        '
        'ColunaICMS07
        '
        Me.ColunaICMS07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS07.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS07.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS07.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS07.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS07.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS07.Caption = "Imposto"
        Me.ColunaICMS07.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS07.FieldName = "Valor TP 07"
        Me.ColunaICMS07.Name = "ColunaICMS07"
        Me.ColunaICMS07.OptionsColumn.AllowEdit = False
        Me.ColunaICMS07.OptionsColumn.AllowFocus = False
        Me.ColunaICMS07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS07.OptionsColumn.AllowMove = False
        Me.ColunaICMS07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS07.OptionsColumn.ReadOnly = True
        Me.ColunaICMS07.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS07.OptionsFilter.AllowFilter = False
        Me.ColunaICMS07.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS07.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS07.Width = 80
        '
        'ColunaALIQ08
        '
        Me.ColunaALIQ08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ08.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ08.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ08.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ08.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ08.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ08.Caption = "ALiq. 08"
        Me.ColunaALIQ08.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ08.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ08.FieldName = "TP 08"
        Me.ColunaALIQ08.Name = "ColunaALIQ08"
        Me.ColunaALIQ08.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ08.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ08.OptionsColumn.AllowMove = False
        Me.ColunaALIQ08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ08.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ08.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ08.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ08.Width = 80
        '
        'ColunaTRIB08
        '
        Me.ColunaTRIB08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB08.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB08.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB08.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB08.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB08.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB08.Caption = "TRIB.    08,00%"
        Me.ColunaTRIB08.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB08.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB08.FieldName = "Base Calculo TP 08"
        Me.ColunaTRIB08.Name = "ColunaTRIB08"
        Me.ColunaTRIB08.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB08.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB08.OptionsColumn.AllowMove = False
        Me.ColunaTRIB08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB08.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB08.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB08.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB08.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB08.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB08.Width = 80
        '
        'ColunaICMS08
        '
        Me.ColunaICMS08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS08.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS08.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS08.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS08.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS08.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS08.Caption = "Imposto"
        Me.ColunaICMS08.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS08.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS08.FieldName = "Valor TP 08"
        Me.ColunaICMS08.Name = "ColunaICMS08"
        Me.ColunaICMS08.OptionsColumn.AllowEdit = False
        Me.ColunaICMS08.OptionsColumn.AllowFocus = False
        Me.ColunaICMS08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS08.OptionsColumn.AllowMove = False
        Me.ColunaICMS08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS08.OptionsColumn.ReadOnly = True
        Me.ColunaICMS08.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS08.OptionsFilter.AllowFilter = False
        Me.ColunaICMS08.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS08.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS08.Width = 80
        '
        'ColunaALIQ09
        '
        Me.ColunaALIQ09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ09.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ09.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ09.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ09.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ09.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ09.Caption = "ALiq. 09"
        Me.ColunaALIQ09.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ09.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ09.FieldName = "TP 09"
        Me.ColunaALIQ09.Name = "ColunaALIQ09"
        Me.ColunaALIQ09.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ09.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ09.OptionsColumn.AllowMove = False
        Me.ColunaALIQ09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ09.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ09.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ09.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ09.Width = 80
        '
        'ColunaTRIB09
        '
        Me.ColunaTRIB09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB09.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB09.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB09.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB09.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB09.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB09.Caption = "TRIB.    09,00%"
        Me.ColunaTRIB09.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB09.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB09.FieldName = "Base Calculo TP 09"
        Me.ColunaTRIB09.Name = "ColunaTRIB09"
        Me.ColunaTRIB09.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB09.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB09.OptionsColumn.AllowMove = False
        Me.ColunaTRIB09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB09.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB09.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB09.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB09.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB09.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB09.Width = 80
        '
        'ColunaICMS09
        '
        Me.ColunaICMS09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS09.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS09.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS09.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS09.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS09.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS09.Caption = "Imposto"
        Me.ColunaICMS09.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS09.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS09.FieldName = "Valor TP 09"
        Me.ColunaICMS09.Name = "ColunaICMS09"
        Me.ColunaICMS09.OptionsColumn.AllowEdit = False
        Me.ColunaICMS09.OptionsColumn.AllowFocus = False
        Me.ColunaICMS09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS09.OptionsColumn.AllowMove = False
        Me.ColunaICMS09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaICMS09.OptionsColumn.ReadOnly = True
        Me.ColunaICMS09.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS09.OptionsFilter.AllowFilter = False
        Me.ColunaICMS09.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaICMS09.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaICMS09.Width = 80
        '
        'ColunaALIQ10
        '
        Me.ColunaALIQ10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ10.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ10.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ10.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ10.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ10.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ10.Caption = "ALiq. 10"
        Me.ColunaALIQ10.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ10.FieldName = "TP 10"
        Me.ColunaALIQ10.Name = "ColunaALIQ10"
        Me.ColunaALIQ10.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ10.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ10.OptionsColumn.AllowMove = False
        Me.ColunaALIQ10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaALIQ10.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ10.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ10.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ10.Width = 80
        '
        'ColunaTRIB10
        '
        Me.ColunaTRIB10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB10.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB10.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB10.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB10.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB10.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB10.Caption = "TRIB.    10,00%"
        Me.ColunaTRIB10.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB10.FieldName = "Base Calculo TP 10"
        Me.ColunaTRIB10.Name = "ColunaTRIB10"
        Me.ColunaTRIB10.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB10.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB10.OptionsColumn.AllowMove = False
        Me.ColunaTRIB10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaTRIB10.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB10.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB10.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB10.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTRIB10.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTRIB10.Width = 80
        '
        'ColunaICMS10
        '
        Me.ColunaICMS10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS10.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS10.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS10.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS10.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS10.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS10.Caption = "Imposto"
        Me.ColunaICMS10.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    End Sub

End Class
