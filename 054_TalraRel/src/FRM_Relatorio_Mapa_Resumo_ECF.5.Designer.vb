Partial Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'ColunaTIPO09
        '
        Me.ColunaTIPO09.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO09.Caption = "Tipo TP 09"
        Me.ColunaTIPO09.FieldName = "Tipo TP 09"
        Me.ColunaTIPO09.Name = "ColunaTIPO09"
        Me.ColunaTIPO09.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO09.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO09.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO09.OptionsColumn.AllowMove = False
        Me.ColunaTIPO09.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO09.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO09.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO09.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO10
        '
        Me.ColunaTIPO10.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO10.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO10.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO10.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO10.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO10.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO10.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO10.Caption = "Tipo TP 10"
        Me.ColunaTIPO10.FieldName = "Tipo TP 10"
        Me.ColunaTIPO10.Name = "ColunaTIPO10"
        Me.ColunaTIPO10.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO10.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO10.OptionsColumn.AllowMove = False
        Me.ColunaTIPO10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO10.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO10.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO10.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO11
        '
        Me.ColunaTIPO11.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO11.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO11.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO11.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO11.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO11.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO11.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO11.Caption = "Tipo TP 11"
        Me.ColunaTIPO11.FieldName = "Tipo TP 11"
        Me.ColunaTIPO11.Name = "ColunaTIPO11"
        Me.ColunaTIPO11.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO11.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO11.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO11.OptionsColumn.AllowMove = False
        Me.ColunaTIPO11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO11.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO11.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO11.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO12
        '
        Me.ColunaTIPO12.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO12.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO12.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO12.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO12.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO12.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO12.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO12.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO12.Caption = "Tipo TP 12"
        Me.ColunaTIPO12.FieldName = "Tipo TP 12"
        Me.ColunaTIPO12.Name = "ColunaTIPO12"
        Me.ColunaTIPO12.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO12.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO12.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO12.OptionsColumn.AllowMove = False
        Me.ColunaTIPO12.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO12.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO12.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO12.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO13
        '
        Me.ColunaTIPO13.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO13.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO13.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO13.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO13.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO13.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO13.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO13.Caption = "Tipo TP 13"
        Me.ColunaTIPO13.FieldName = "Tipo TP 13"
        Me.ColunaTIPO13.Name = "ColunaTIPO13"
        Me.ColunaTIPO13.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO13.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO13.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO13.OptionsColumn.AllowMove = False
        Me.ColunaTIPO13.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO13.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO13.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO13.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO14
        '
        Me.ColunaTIPO14.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO14.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO14.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO14.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO14.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO14.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO14.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO14.Caption = "Tipo TP 14"
        Me.ColunaTIPO14.FieldName = "Tipo TP 14"
        Me.ColunaTIPO14.Name = "ColunaTIPO14"
        Me.ColunaTIPO14.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO14.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO14.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO14.OptionsColumn.AllowMove = False
        Me.ColunaTIPO14.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO14.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO14.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO14.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO15
        '
        Me.ColunaTIPO15.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO15.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO15.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO15.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO15.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO15.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO15.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO15.Caption = "Tipo TP 15"
        Me.ColunaTIPO15.FieldName = "Tipo TP 15"
        Me.ColunaTIPO15.Name = "ColunaTIPO15"
        Me.ColunaTIPO15.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO15.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO15.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO15.OptionsColumn.AllowMove = False
        Me.ColunaTIPO15.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO15.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO15.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO15.OptionsFilter.AllowFilter = False

        '
        'ColunaTIPO16
        '
        Me.ColunaTIPO16.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO16.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO16.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO16.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO16.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO16.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO16.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO16.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO16.Caption = "Tipo TP 16"
        Me.ColunaTIPO16.FieldName = "Tipo TP 16"
        Me.ColunaTIPO16.Name = "ColunaTIPO16"
        Me.ColunaTIPO16.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO16.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO16.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO16.OptionsColumn.AllowMove = False
        Me.ColunaTIPO16.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO16.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO16.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO16.OptionsFilter.AllowFilter = False

        '
        'ColunaALIQ01
        '
        Me.ColunaALIQ01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ01.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ01.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ01.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ01.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ01.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ01.Caption = "ALiq. 01"
        Me.ColunaALIQ01.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ01.FieldName = "TP 01"
        Me.ColunaALIQ01.Name = "ColunaALIQ01"
        Me.ColunaALIQ01.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ01.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ01.OptionsColumn.AllowMove = False
        Me.ColunaALIQ01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ01.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ01.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ01.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ01.Width = 80

        '
        'ColunaTRIB01
        '
        Me.ColunaTRIB01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB01.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB01.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB01.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB01.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB01.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB01.Caption = "TRIB.    00,00%"
        Me.ColunaTRIB01.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB01.FieldName = "Base Calculo TP 01"
        Me.ColunaTRIB01.Name = "ColunaTRIB01"
        Me.ColunaTRIB01.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB01.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB01.OptionsColumn.AllowMove = False
        Me.ColunaTRIB01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB01.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB01.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB01.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB01.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo TP 01", "{0:n2}")})
        Me.ColunaTRIB01.Visible = True
        Me.ColunaTRIB01.Width = 78

        '
        'ColunaICMS01
        '
        Me.ColunaICMS01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS01.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS01.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS01.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS01.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS01.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS01.Caption = "Imposto"
        Me.ColunaICMS01.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS01.FieldName = "Valor TP 01"
        Me.ColunaICMS01.Name = "ColunaICMS01"
        Me.ColunaICMS01.OptionsColumn.AllowEdit = False
        Me.ColunaICMS01.OptionsColumn.AllowFocus = False
        Me.ColunaICMS01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS01.OptionsColumn.AllowMove = False
        Me.ColunaICMS01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS01.OptionsColumn.ReadOnly = True
        Me.ColunaICMS01.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS01.OptionsFilter.AllowFilter = False
        Me.ColunaICMS01.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor TP 01", "{0:n2}")})
        Me.ColunaICMS01.Visible = True
        Me.ColunaICMS01.Width = 82

        '
        'ColunaALIQ02
        '
        Me.ColunaALIQ02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ02.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ02.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ02.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ02.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ02.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ02.Caption = "ALiq. 02"
        Me.ColunaALIQ02.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ02.FieldName = "TP 02"
        Me.ColunaALIQ02.Name = "ColunaALIQ02"
        Me.ColunaALIQ02.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ02.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ02.OptionsColumn.AllowMove = False
        Me.ColunaALIQ02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ02.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ02.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ02.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ02.Width = 80

        '
        'ColunaTRIB02
        '
        Me.ColunaTRIB02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB02.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB02.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB02.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB02.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB02.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB02.Caption = "TRIB.    02,00%"
        Me.ColunaTRIB02.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB02.FieldName = "Base Calculo TP 02"
        Me.ColunaTRIB02.Name = "ColunaTRIB02"
        Me.ColunaTRIB02.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB02.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB02.OptionsColumn.AllowMove = False
        Me.ColunaTRIB02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB02.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB02.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB02.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB02.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo TP 02", "{0:n2}")})
        Me.ColunaTRIB02.Width = 80

        '
        'ColunaICMS02
        '
        Me.ColunaICMS02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS02.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS02.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS02.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS02.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS02.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS02.Caption = "Imposto"
        Me.ColunaICMS02.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS02.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS02.FieldName = "Valor TP 02"
        Me.ColunaICMS02.Name = "ColunaICMS02"
        Me.ColunaICMS02.OptionsColumn.AllowEdit = False
        Me.ColunaICMS02.OptionsColumn.AllowFocus = False
        Me.ColunaICMS02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS02.OptionsColumn.AllowMove = False
        Me.ColunaICMS02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS02.OptionsColumn.ReadOnly = True
        Me.ColunaICMS02.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS02.OptionsFilter.AllowFilter = False
        Me.ColunaICMS02.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor TP 02", "{0:n2}")})
        Me.ColunaICMS02.Width = 80

        '
        'ColunaALIQ03
        '
        Me.ColunaALIQ03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ03.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ03.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ03.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ03.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ03.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ03.Caption = "ALiq. 03"
        Me.ColunaALIQ03.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ03.FieldName = "TP 03"
        Me.ColunaALIQ03.Name = "ColunaALIQ03"
        Me.ColunaALIQ03.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ03.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ03.OptionsColumn.AllowMove = False
        Me.ColunaALIQ03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ03.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ03.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ03.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ03.Width = 80

        '
        'ColunaTRIB03
        '
        Me.ColunaTRIB03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB03.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB03.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB03.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB03.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB03.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB03.Caption = "TRIB.    03,00%"
        Me.ColunaTRIB03.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB03.FieldName = "Base Calculo TP 03"
        Me.ColunaTRIB03.Name = "ColunaTRIB03"
        Me.ColunaTRIB03.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB03.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB03.OptionsColumn.AllowMove = False
        Me.ColunaTRIB03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB03.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB03.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB03.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB03.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo TP 03", "{0:n2}")})
        Me.ColunaTRIB03.Width = 80

        '
        'ColunaICMS03
        '
        Me.ColunaICMS03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS03.AppearanceCell.Options.UseForeColor = True
        Me.ColunaICMS03.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaICMS03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaICMS03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaICMS03.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaICMS03.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaICMS03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaICMS03.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaICMS03.Caption = "Imposto"
        Me.ColunaICMS03.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaICMS03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaICMS03.FieldName = "Valor TP 03"
        Me.ColunaICMS03.Name = "ColunaICMS03"
        Me.ColunaICMS03.OptionsColumn.AllowEdit = False
        Me.ColunaICMS03.OptionsColumn.AllowFocus = False
        Me.ColunaICMS03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS03.OptionsColumn.AllowMove = False
        Me.ColunaICMS03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS03.OptionsColumn.ReadOnly = True
        Me.ColunaICMS03.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS03.OptionsFilter.AllowFilter = False
        Me.ColunaICMS03.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor TP 03", "{0:n2}")})
        Me.ColunaICMS03.Width = 80

        '
        'ColunaALIQ04
        '
        Me.ColunaALIQ04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ04.AppearanceCell.Options.UseForeColor = True
        Me.ColunaALIQ04.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaALIQ04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaALIQ04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaALIQ04.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaALIQ04.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaALIQ04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaALIQ04.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaALIQ04.Caption = "ALiq. 04"
        Me.ColunaALIQ04.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaALIQ04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaALIQ04.FieldName = "TP 04"
        Me.ColunaALIQ04.Name = "ColunaALIQ04"
        Me.ColunaALIQ04.OptionsColumn.AllowEdit = False
        Me.ColunaALIQ04.OptionsColumn.AllowFocus = False
        Me.ColunaALIQ04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ04.OptionsColumn.AllowMove = False
        Me.ColunaALIQ04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaALIQ04.OptionsColumn.ReadOnly = True
        Me.ColunaALIQ04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaALIQ04.OptionsFilter.AllowFilter = False
        Me.ColunaALIQ04.Width = 80

        '
        'ColunaTRIB04
        '
        Me.ColunaTRIB04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB04.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTRIB04.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTRIB04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTRIB04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTRIB04.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTRIB04.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTRIB04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTRIB04.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTRIB04.Caption = "TRIB.    04,00%"
        Me.ColunaTRIB04.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTRIB04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTRIB04.FieldName = "Base Calculo TP 04"
        Me.ColunaTRIB04.Name = "ColunaTRIB04"
        Me.ColunaTRIB04.OptionsColumn.AllowEdit = False
        Me.ColunaTRIB04.OptionsColumn.AllowFocus = False
        Me.ColunaTRIB04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB04.OptionsColumn.AllowMove = False
        Me.ColunaTRIB04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTRIB04.OptionsColumn.ReadOnly = True
        Me.ColunaTRIB04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTRIB04.OptionsFilter.AllowFilter = False
        Me.ColunaTRIB04.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Base Calculo TP 04", "{0:n2}")})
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
        Me.ColunaICMS04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS04.OptionsColumn.AllowMove = False
        Me.ColunaICMS04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaICMS04.OptionsColumn.ReadOnly = True
        Me.ColunaICMS04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaICMS04.OptionsFilter.AllowFilter = False
        Me.ColunaICMS04.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor TP 04", "{0:n2}")})
        Me.ColunaICMS04.Width = 80

    End Sub


End Class
