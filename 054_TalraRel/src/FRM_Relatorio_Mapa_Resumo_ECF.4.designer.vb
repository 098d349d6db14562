Partial Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'ColunaNumeroECF
        '
        Me.ColunaNumeroECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaNumeroECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNumeroECF.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaNumeroECF.Caption = "No. Seq. ECF"
        Me.ColunaNumeroECF.FieldName = "Nº ECF"
        Me.ColunaNumeroECF.Name = "ColunaNumeroECF"
        Me.ColunaNumeroECF.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroECF.OptionsColumn.AllowFocus = False
        Me.ColunaNumeroECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNumeroECF.OptionsColumn.AllowMove = False
        Me.ColunaNumeroECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNumeroECF.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroECF.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNumeroECF.OptionsFilter.AllowFilter = False
        Me.ColunaNumeroECF.Visible = True
        Me.ColunaNumeroECF.Width = 50
        '
        'ColunaCRZ
        '
        Me.ColunaCRZ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRZ.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCRZ.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCRZ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCRZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRZ.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCRZ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCRZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaCRZ.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaCRZ.Caption = "Cont. Reduc. (Z/X)"
        Me.ColunaCRZ.FieldName = "CRZ"
        Me.ColunaCRZ.Name = "ColunaCRZ"
        Me.ColunaCRZ.OptionsColumn.AllowEdit = False
        Me.ColunaCRZ.OptionsColumn.AllowFocus = False
        Me.ColunaCRZ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCRZ.OptionsColumn.AllowMove = False
        Me.ColunaCRZ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCRZ.OptionsColumn.ReadOnly = True
        Me.ColunaCRZ.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCRZ.OptionsFilter.AllowFilter = False
        Me.ColunaCRZ.Visible = True
        Me.ColunaCRZ.Width = 70
        '
        'ColunaCOO
        '
        Me.ColunaCOO.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCOO.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCOO.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCOO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCOO.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCOO.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaCOO.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaCOO.Caption = "Cont. Ord. Oper."
        Me.ColunaCOO.FieldName = "COO"
        Me.ColunaCOO.Name = "ColunaCOO"
        Me.ColunaCOO.OptionsColumn.AllowEdit = False
        Me.ColunaCOO.OptionsColumn.AllowFocus = False
        Me.ColunaCOO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCOO.OptionsColumn.AllowMove = False
        Me.ColunaCOO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCOO.OptionsColumn.ReadOnly = True
        Me.ColunaCOO.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCOO.OptionsFilter.AllowFilter = False
        Me.ColunaCOO.Visible = True
        Me.ColunaCOO.Width = 60
        '
        'ColunaDocumentoFinal
        '
        Me.ColunaDocumentoFinal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDocumentoFinal.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDocumentoFinal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDocumentoFinal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDocumentoFinal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDocumentoFinal.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDocumentoFinal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDocumentoFinal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDocumentoFinal.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaDocumentoFinal.Caption = "No. Doc. Final"
        Me.ColunaDocumentoFinal.Name = "ColunaDocumentoFinal"
        Me.ColunaDocumentoFinal.OptionsColumn.AllowEdit = False
        Me.ColunaDocumentoFinal.OptionsColumn.AllowFocus = False
        Me.ColunaDocumentoFinal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaDocumentoFinal.OptionsColumn.AllowMove = False
        Me.ColunaDocumentoFinal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaDocumentoFinal.OptionsColumn.ReadOnly = True
        Me.ColunaDocumentoFinal.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDocumentoFinal.OptionsFilter.AllowFilter = False
        Me.ColunaDocumentoFinal.Visible = True
        Me.ColunaDocumentoFinal.Width = 60
        '
        'ColunaTotalizaGeral
        '
        Me.ColunaTotalizaGeral.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotalizaGeral.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTotalizaGeral.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotalizaGeral.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTotalizaGeral.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotalizaGeral.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTotalizaGeral.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotalizaGeral.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotalizaGeral.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTotalizaGeral.Caption = "Totalizador Geral (GTF)"
        Me.ColunaTotalizaGeral.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTotalizaGeral.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotalizaGeral.FieldName = "Totalizador Geral"
        Me.ColunaTotalizaGeral.Name = "ColunaTotalizaGeral"
        Me.ColunaTotalizaGeral.OptionsColumn.AllowEdit = False
        Me.ColunaTotalizaGeral.OptionsColumn.AllowFocus = False
        Me.ColunaTotalizaGeral.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTotalizaGeral.OptionsColumn.AllowMove = False
        Me.ColunaTotalizaGeral.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTotalizaGeral.OptionsColumn.ReadOnly = True
        Me.ColunaTotalizaGeral.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTotalizaGeral.OptionsFilter.AllowFilter = False
        Me.ColunaTotalizaGeral.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Totalizador Geral", "TOTAIS")})
        Me.ColunaTotalizaGeral.Visible = True
        Me.ColunaTotalizaGeral.Width = 90
        '
        'ColunaVendaBruta
        '
        Me.ColunaVendaBruta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaVendaBruta.AppearanceCell.Options.UseForeColor = True
        Me.ColunaVendaBruta.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaVendaBruta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaVendaBruta.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaVendaBruta.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaVendaBruta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaVendaBruta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaVendaBruta.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaVendaBruta.Caption = "Venda Bruta Diária"
        Me.ColunaVendaBruta.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaVendaBruta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaVendaBruta.FieldName = "Venda Bruta"
        Me.ColunaVendaBruta.Name = "ColunaVendaBruta"
        Me.ColunaVendaBruta.OptionsColumn.AllowEdit = False
        Me.ColunaVendaBruta.OptionsColumn.AllowFocus = False
        Me.ColunaVendaBruta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaVendaBruta.OptionsColumn.AllowMove = False
        Me.ColunaVendaBruta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaVendaBruta.OptionsColumn.ReadOnly = True
        Me.ColunaVendaBruta.OptionsFilter.AllowAutoFilter = False
        Me.ColunaVendaBruta.OptionsFilter.AllowFilter = False
        Me.ColunaVendaBruta.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Venda Bruta", "{0:n2}")})
        Me.ColunaVendaBruta.Visible = True
        Me.ColunaVendaBruta.Width = 90
        '
        'ColunaCancelamento
        '
        Me.ColunaCancelamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCancelamento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCancelamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCancelamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCancelamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCancelamento.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCancelamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCancelamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaCancelamento.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaCancelamento.Caption = "Canc.(s)"
        Me.ColunaCancelamento.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaCancelamento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCancelamento.FieldName = "Totalizador de Cancelamentos"
        Me.ColunaCancelamento.Name = "ColunaCancelamento"
        Me.ColunaCancelamento.OptionsColumn.AllowEdit = False
        Me.ColunaCancelamento.OptionsColumn.AllowFocus = False
        Me.ColunaCancelamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCancelamento.OptionsColumn.AllowMove = False
        Me.ColunaCancelamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCancelamento.OptionsColumn.ReadOnly = True
        Me.ColunaCancelamento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCancelamento.OptionsFilter.AllowFilter = False
        Me.ColunaCancelamento.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Totalizador de Cancelamentos", "{0:n2}")})
        Me.ColunaCancelamento.Visible = True
        Me.ColunaCancelamento.Width = 72
        '
        'ColunaDesconto
        '
        Me.ColunaDesconto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDesconto.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDesconto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDesconto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDesconto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDesconto.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDesconto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDesconto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaDesconto.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaDesconto.Caption = "Descontos"
        Me.ColunaDesconto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaDesconto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaDesconto.FieldName = "Totalizador de Descontos"
        Me.ColunaDesconto.Name = "ColunaDesconto"
        Me.ColunaDesconto.OptionsColumn.AllowEdit = False
        Me.ColunaDesconto.OptionsColumn.AllowFocus = False
        Me.ColunaDesconto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaDesconto.OptionsColumn.AllowMove = False
        Me.ColunaDesconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaDesconto.OptionsColumn.ReadOnly = True
        Me.ColunaDesconto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDesconto.OptionsFilter.AllowFilter = False
        Me.ColunaDesconto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Totalizador de Descontos", "{0:n2}")})
        Me.ColunaDesconto.Visible = True
        Me.ColunaDesconto.Width = 72
        '
        'ColunaVendaLiquida
        '
        Me.ColunaVendaLiquida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaVendaLiquida.AppearanceCell.Options.UseForeColor = True
        Me.ColunaVendaLiquida.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaVendaLiquida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaVendaLiquida.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaVendaLiquida.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaVendaLiquida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaVendaLiquida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaVendaLiquida.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaVendaLiquida.Caption = "Venda Liquida Diária"
        Me.ColunaVendaLiquida.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaVendaLiquida.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaVendaLiquida.FieldName = "Venda Líquida"
        Me.ColunaVendaLiquida.Name = "ColunaVendaLiquida"
        Me.ColunaVendaLiquida.OptionsColumn.AllowEdit = False
        Me.ColunaVendaLiquida.OptionsColumn.AllowFocus = False
        Me.ColunaVendaLiquida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaVendaLiquida.OptionsColumn.AllowMove = False
        Me.ColunaVendaLiquida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaVendaLiquida.OptionsColumn.ReadOnly = True
        Me.ColunaVendaLiquida.OptionsFilter.AllowAutoFilter = False
        Me.ColunaVendaLiquida.OptionsFilter.AllowFilter = False
        Me.ColunaVendaLiquida.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Venda Líquida", "{0:n2}")})
        Me.ColunaVendaLiquida.Visible = True
        Me.ColunaVendaLiquida.Width = 92
        '
        'ColunaPrestacaoISS
        '
        Me.ColunaPrestacaoISS.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPrestacaoISS.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPrestacaoISS.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPrestacaoISS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaPrestacaoISS.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPrestacaoISS.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPrestacaoISS.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPrestacaoISS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPrestacaoISS.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaPrestacaoISS.Caption = "Prestação com ISS"
        Me.ColunaPrestacaoISS.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaPrestacaoISS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaPrestacaoISS.FieldName = "Valor ISS"
        Me.ColunaPrestacaoISS.Name = "ColunaPrestacaoISS"
        Me.ColunaPrestacaoISS.OptionsColumn.AllowEdit = False
        Me.ColunaPrestacaoISS.OptionsColumn.AllowFocus = False
        Me.ColunaPrestacaoISS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaPrestacaoISS.OptionsColumn.AllowMove = False
        Me.ColunaPrestacaoISS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaPrestacaoISS.OptionsColumn.ReadOnly = True
        Me.ColunaPrestacaoISS.OptionsFilter.AllowAutoFilter = False
        Me.ColunaPrestacaoISS.OptionsFilter.AllowFilter = False
        Me.ColunaPrestacaoISS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor ISS", "{0:n2}")})
        Me.ColunaPrestacaoISS.Visible = True
        Me.ColunaPrestacaoISS.Width = 72
        '
        'gbComDebito
        '
        Me.gbComDebito.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.gbComDebito.AppearanceHeader.Options.UseForeColor = True
        Me.gbComDebito.AppearanceHeader.Options.UseTextOptions = True
        Me.gbComDebito.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gbComDebito.Caption = "Oper. com Débito de ICMS/ISS"
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO01)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO02)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO03)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO04)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO05)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO06)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO07)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO08)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO09)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO10)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO11)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO12)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO13)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO14)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO15)
        Me.gbComDebito.Columns.Add(Me.ColunaTIPO16)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ01)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB01)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS01)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ02)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB02)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS02)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ03)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB03)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS03)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ04)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB04)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS04)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ05)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB05)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS05)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ06)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB06)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS06)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ07)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB07)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS07)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ08)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB08)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS08)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ09)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB09)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS09)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ10)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB10)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS10)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ11)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB11)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS11)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ12)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB12)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS12)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ13)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB13)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS13)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ14)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB14)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS14)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ15)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB15)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS15)
        Me.gbComDebito.Columns.Add(Me.ColunaALIQ16)
        Me.gbComDebito.Columns.Add(Me.ColunaTRIB16)
        Me.gbComDebito.Columns.Add(Me.ColunaICMS16)
        Me.gbComDebito.MinWidth = 160
        Me.gbComDebito.Name = "gbComDebito"
        Me.gbComDebito.Width = 160
        '
        'ColunaTIPO01
        '
        Me.ColunaTIPO01.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO01.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO01.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO01.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO01.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO01.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO01.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO01.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO01.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO01.Caption = "Tipo TP 01"
        Me.ColunaTIPO01.FieldName = "Tipo TP 01"
        Me.ColunaTIPO01.Name = "ColunaTIPO01"
        Me.ColunaTIPO01.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO01.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO01.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO01.OptionsColumn.AllowMove = False
        Me.ColunaTIPO01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO01.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO01.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO01.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO02
        '
        Me.ColunaTIPO02.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO02.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO02.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO02.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO02.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO02.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO02.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO02.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO02.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO02.Caption = "Tipo TP 02"
        Me.ColunaTIPO02.FieldName = "Tipo TP 02"
        Me.ColunaTIPO02.Name = "ColunaTIPO02"
        Me.ColunaTIPO02.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO02.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO02.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO02.OptionsColumn.AllowMove = False
        Me.ColunaTIPO02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO02.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO02.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO02.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO03
        '
        Me.ColunaTIPO03.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO03.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO03.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO03.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO03.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO03.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO03.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO03.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO03.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO03.Caption = "Tipo TP 03"
        Me.ColunaTIPO03.FieldName = "Tipo TP 03"
        Me.ColunaTIPO03.Name = "ColunaTIPO03"
        Me.ColunaTIPO03.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO03.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO03.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO03.OptionsColumn.AllowMove = False
        Me.ColunaTIPO03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO03.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO03.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO03.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO04
        '
        Me.ColunaTIPO04.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO04.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO04.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO04.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO04.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO04.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO04.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO04.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO04.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO04.Caption = "Tipo TP 04"
        Me.ColunaTIPO04.FieldName = "Tipo TP 04"
        Me.ColunaTIPO04.Name = "ColunaTIPO04"
        Me.ColunaTIPO04.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO04.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO04.OptionsColumn.AllowMove = False
        Me.ColunaTIPO04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO04.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO04.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO04.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO05
        '
        Me.ColunaTIPO05.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO05.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO05.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO05.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO05.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO05.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO05.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO05.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO05.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO05.Caption = "Tipo TP 05"
        Me.ColunaTIPO05.FieldName = "Tipo TP 05"
        Me.ColunaTIPO05.Name = "ColunaTIPO05"
        Me.ColunaTIPO05.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO05.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO05.OptionsColumn.AllowMove = False
        Me.ColunaTIPO05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO05.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO05.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO05.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO06
        '
        Me.ColunaTIPO06.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO06.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO06.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO06.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO06.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO06.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO06.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO06.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO06.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO06.Caption = "Tipo TP 06"
        Me.ColunaTIPO06.FieldName = "Tipo TP 06"
        Me.ColunaTIPO06.Name = "ColunaTIPO06"
        Me.ColunaTIPO06.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO06.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO06.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO06.OptionsColumn.AllowMove = False
        Me.ColunaTIPO06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO06.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO06.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO06.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO07
        '
        Me.ColunaTIPO07.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO07.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO07.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO07.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO07.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO07.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO07.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO07.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO07.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO07.Caption = "Tipo TP 07"
        Me.ColunaTIPO07.FieldName = "Tipo TP 07"
        Me.ColunaTIPO07.Name = "ColunaTIPO07"
        Me.ColunaTIPO07.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO07.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO07.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO07.OptionsColumn.AllowMove = False
        Me.ColunaTIPO07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO07.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO07.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO07.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO08
        '
        Me.ColunaTIPO08.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO08.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO08.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO08.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO08.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO08.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO08.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO08.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO08.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaTIPO08.Caption = "Tipo TP 08"
        Me.ColunaTIPO08.FieldName = "Tipo TP 08"
        Me.ColunaTIPO08.Name = "ColunaTIPO08"
        Me.ColunaTIPO08.OptionsColumn.AllowEdit = False
        Me.ColunaTIPO08.OptionsColumn.AllowFocus = False
        Me.ColunaTIPO08.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO08.OptionsColumn.AllowMove = False
        Me.ColunaTIPO08.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaTIPO08.OptionsColumn.ReadOnly = True
        Me.ColunaTIPO08.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTIPO08.OptionsFilter.AllowFilter = False
        '
        'ColunaTIPO09
        '
        Me.ColunaTIPO09.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO09.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTIPO09.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTIPO09.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaTIPO09.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTIPO09.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTIPO09.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTIPO09.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTIPO09.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

    End Sub

End Class
