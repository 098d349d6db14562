Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        'ColCST
        '
        Me.ColCST.AppearanceCell.Options.UseForeColor = True
        Me.ColCST.AppearanceCell.Options.UseTextOptions = True
        Me.ColCST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCST.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCST.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCST.AppearanceHeader.Options.UseFont = True
        Me.ColCST.AppearanceHeader.Options.UseForeColor = True
        Me.ColCST.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCST.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCST.Caption = "CST"
        Me.ColCST.FieldName = "CST"
        Me.ColCST.Name = "ColCST"
        Me.ColCST.OptionsColumn.AllowEdit = False
        Me.ColCST.OptionsColumn.AllowFocus = False
        Me.ColCST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCST.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCST.OptionsColumn.ReadOnly = True
        Me.ColCST.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIPI
        '
        Me.ColIPI.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceCell.Options.UseFont = True
        Me.ColIPI.AppearanceCell.Options.UseForeColor = True
        Me.ColIPI.AppearanceCell.Options.UseTextOptions = True
        Me.ColIPI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPI.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPI.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIPI.AppearanceHeader.Options.UseFont = True
        Me.ColIPI.AppearanceHeader.Options.UseForeColor = True
        Me.ColIPI.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIPI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPI.Caption = "IPI"
        Me.ColIPI.DisplayFormat.FormatString = "{0:n2}"
        Me.ColIPI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColIPI.FieldName = "IPI"
        Me.ColIPI.Name = "ColIPI"
        Me.ColIPI.OptionsColumn.AllowEdit = False
        Me.ColIPI.OptionsColumn.AllowFocus = False
        Me.ColIPI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPI.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPI.OptionsColumn.ReadOnly = True
        Me.ColIPI.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColReducaoICMS
        '
        Me.ColReducaoICMS.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReducaoICMS.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColReducaoICMS.AppearanceCell.Options.UseFont = True
        Me.ColReducaoICMS.AppearanceCell.Options.UseForeColor = True
        Me.ColReducaoICMS.AppearanceCell.Options.UseTextOptions = True
        Me.ColReducaoICMS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReducaoICMS.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReducaoICMS.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColReducaoICMS.AppearanceHeader.Options.UseFont = True
        Me.ColReducaoICMS.AppearanceHeader.Options.UseForeColor = True
        Me.ColReducaoICMS.AppearanceHeader.Options.UseTextOptions = True
        Me.ColReducaoICMS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReducaoICMS.Caption = "ICMS"
        Me.ColReducaoICMS.DisplayFormat.FormatString = "{0:n2}"
        Me.ColReducaoICMS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColReducaoICMS.FieldName = "Redução ICMS"
        Me.ColReducaoICMS.Name = "ColReducaoICMS"
        Me.ColReducaoICMS.OptionsColumn.AllowEdit = False
        Me.ColReducaoICMS.OptionsColumn.AllowFocus = False
        Me.ColReducaoICMS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColReducaoICMS.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColReducaoICMS.OptionsColumn.ReadOnly = True
        Me.ColReducaoICMS.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColExigeObservacao
        '
        Me.ColExigeObservacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColExigeObservacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColExigeObservacao.AppearanceCell.Options.UseFont = True
        Me.ColExigeObservacao.AppearanceCell.Options.UseForeColor = True
        Me.ColExigeObservacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColExigeObservacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColExigeObservacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColExigeObservacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColExigeObservacao.AppearanceHeader.Options.UseFont = True
        Me.ColExigeObservacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColExigeObservacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColExigeObservacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColExigeObservacao.Caption = "Exige OBS."
        Me.ColExigeObservacao.FieldName = "Exige Observação"
        Me.ColExigeObservacao.Name = "ColExigeObservacao"
        Me.ColExigeObservacao.OptionsColumn.AllowEdit = False
        Me.ColExigeObservacao.OptionsColumn.AllowFocus = False
        Me.ColExigeObservacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColExigeObservacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColExigeObservacao.OptionsColumn.ReadOnly = True
        Me.ColExigeObservacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTributoCompra
        '
        Me.ColTributoCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributoCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTributoCompra.AppearanceCell.Options.UseFont = True
        Me.ColTributoCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColTributoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTributoCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTributoCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTributoCompra.AppearanceHeader.Options.UseFont = True
        Me.ColTributoCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColTributoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTributoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTributoCompra.Caption = "Tributo Compra"
        Me.ColTributoCompra.FieldName = "Tributo Compra"
        Me.ColTributoCompra.Name = "ColTributoCompra"
        Me.ColTributoCompra.OptionsColumn.AllowEdit = False
        Me.ColTributoCompra.OptionsColumn.AllowFocus = False
        Me.ColTributoCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTributoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTributoCompra.OptionsColumn.ReadOnly = True
        Me.ColTributoCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTempoEntregaAdicional
        '
        Me.ColTempoEntregaAdicional.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTempoEntregaAdicional.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseFont = True
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseForeColor = True
        Me.ColTempoEntregaAdicional.AppearanceCell.Options.UseTextOptions = True
        Me.ColTempoEntregaAdicional.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTempoEntregaAdicional.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTempoEntregaAdicional.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseFont = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseForeColor = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTempoEntregaAdicional.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTempoEntregaAdicional.Caption = "Tempo Entrega Adicional"
        Me.ColTempoEntregaAdicional.FieldName = "Tempo Adicional Entrega"
        Me.ColTempoEntregaAdicional.Name = "ColTempoEntregaAdicional"
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowEdit = False
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowFocus = False
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTempoEntregaAdicional.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTempoEntregaAdicional.OptionsColumn.ReadOnly = True
        Me.ColTempoEntregaAdicional.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColInventarionoFechamento
        '
        Me.ColInventarionoFechamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColInventarionoFechamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseFont = True
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseForeColor = True
        Me.ColInventarionoFechamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColInventarionoFechamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColInventarionoFechamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColInventarionoFechamento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseFont = True
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseForeColor = True
        Me.ColInventarionoFechamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColInventarionoFechamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColInventarionoFechamento.Caption = "Inventário no Fechamento"
        Me.ColInventarionoFechamento.FieldName = "Inventario no Fechamento"
        Me.ColInventarionoFechamento.Name = "ColInventarionoFechamento"
        Me.ColInventarionoFechamento.OptionsColumn.AllowEdit = False
        Me.ColInventarionoFechamento.OptionsColumn.AllowFocus = False
        Me.ColInventarionoFechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColInventarionoFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColInventarionoFechamento.OptionsColumn.ReadOnly = True
        Me.ColInventarionoFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIntegracaoDigitot
        '
        Me.ColIntegracaoDigitot.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoDigitot.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseFont = True
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseForeColor = True
        Me.ColIntegracaoDigitot.AppearanceCell.Options.UseTextOptions = True
        Me.ColIntegracaoDigitot.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoDigitot.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoDigitot.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseFont = True
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseForeColor = True
        Me.ColIntegracaoDigitot.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIntegracaoDigitot.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoDigitot.Caption = "Integração Digitot"
        Me.ColIntegracaoDigitot.FieldName = "Integracao Digitot"
        Me.ColIntegracaoDigitot.Name = "ColIntegracaoDigitot"
        Me.ColIntegracaoDigitot.OptionsColumn.AllowEdit = False
        Me.ColIntegracaoDigitot.OptionsColumn.AllowFocus = False
        Me.ColIntegracaoDigitot.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoDigitot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoDigitot.OptionsColumn.ReadOnly = True
        Me.ColIntegracaoDigitot.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMedidorFluxoDigitot
        '
        Me.ColMedidorFluxoDigitot.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMedidorFluxoDigitot.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseFont = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseForeColor = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.Options.UseTextOptions = True
        Me.ColMedidorFluxoDigitot.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMedidorFluxoDigitot.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseFont = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseForeColor = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMedidorFluxoDigitot.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMedidorFluxoDigitot.Caption = "Medidor Fluxo Digitot"
        Me.ColMedidorFluxoDigitot.FieldName = "Medidor Fluxo Digitot"
        Me.ColMedidorFluxoDigitot.Name = "ColMedidorFluxoDigitot"
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowEdit = False
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowFocus = False
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMedidorFluxoDigitot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMedidorFluxoDigitot.OptionsColumn.ReadOnly = True
        Me.ColMedidorFluxoDigitot.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIntegracaoChoppControl
        '
        Me.ColIntegracaoChoppControl.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoChoppControl.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseFont = True
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseForeColor = True
        Me.ColIntegracaoChoppControl.AppearanceCell.Options.UseTextOptions = True
        Me.ColIntegracaoChoppControl.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoChoppControl.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIntegracaoChoppControl.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseFont = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseForeColor = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIntegracaoChoppControl.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColIntegracaoChoppControl.Caption = "Integração Chopp Control"
        Me.ColIntegracaoChoppControl.FieldName = "Integracao Chopp Control"
        Me.ColIntegracaoChoppControl.Name = "ColIntegracaoChoppControl"
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowEdit = False
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowFocus = False
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoChoppControl.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIntegracaoChoppControl.OptionsColumn.ReadOnly = True
        Me.ColIntegracaoChoppControl.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProdutoHappyHour
        '
        Me.ColProdutoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColProdutoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColProdutoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColProdutoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProdutoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoHappyHour.Caption = "Produto Happy Hour"
        Me.ColProdutoHappyHour.FieldName = "Produto Happy Hour"
        Me.ColProdutoHappyHour.Name = "ColProdutoHappyHour"
        Me.ColProdutoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColProdutoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColProdutoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColProdutoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAbateProdutoHappyHour
        '
        Me.ColAbateProdutoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAbateProdutoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColAbateProdutoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAbateProdutoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAbateProdutoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAbateProdutoHappyHour.Caption = "Abate Produto Happy Hour"
        Me.ColAbateProdutoHappyHour.FieldName = "Abate Produto Happy Hour"
        Me.ColAbateProdutoHappyHour.Name = "ColAbateProdutoHappyHour"
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAbateProdutoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAbateProdutoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColAbateProdutoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCodigoHappyHour
        '
        Me.ColCodigoHappyHour.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoHappyHour.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseFont = True
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigoHappyHour.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigoHappyHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoHappyHour.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoHappyHour.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseFont = True
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigoHappyHour.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigoHappyHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoHappyHour.Caption = "Cádigo Happy Hour"
        Me.ColCodigoHappyHour.FieldName = "Codigo Happy Hour"
        Me.ColCodigoHappyHour.Name = "ColCodigoHappyHour"
        Me.ColCodigoHappyHour.OptionsColumn.AllowEdit = False
        Me.ColCodigoHappyHour.OptionsColumn.AllowFocus = False
        Me.ColCodigoHappyHour.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoHappyHour.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoHappyHour.OptionsColumn.ReadOnly = True
        Me.ColCodigoHappyHour.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMenordeIdade
        '
        Me.ColMenordeIdade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMenordeIdade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMenordeIdade.AppearanceCell.Options.UseFont = True
        Me.ColMenordeIdade.AppearanceCell.Options.UseForeColor = True
        Me.ColMenordeIdade.AppearanceCell.Options.UseTextOptions = True
        Me.ColMenordeIdade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMenordeIdade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMenordeIdade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMenordeIdade.AppearanceHeader.Options.UseFont = True
        Me.ColMenordeIdade.AppearanceHeader.Options.UseForeColor = True
        Me.ColMenordeIdade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMenordeIdade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMenordeIdade.Caption = "Menor de Idade"
        Me.ColMenordeIdade.FieldName = "Menor de Idade"
        Me.ColMenordeIdade.Name = "ColMenordeIdade"
        Me.ColMenordeIdade.OptionsColumn.AllowEdit = False
        Me.ColMenordeIdade.OptionsColumn.AllowFocus = False
        Me.ColMenordeIdade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMenordeIdade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMenordeIdade.OptionsColumn.ReadOnly = True
        Me.ColMenordeIdade.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoBotaoPocket
        '
        Me.ColTextoBotaoPocket.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoPocket.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseFont = True
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoBotaoPocket.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoBotaoPocket.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoPocket.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoPocket.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseFont = True
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoBotaoPocket.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoBotaoPocket.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoPocket.Caption = "Texto Botão Pocket"
        Me.ColTextoBotaoPocket.FieldName = "Texto Botao Pocket"
        Me.ColTextoBotaoPocket.Name = "ColTextoBotaoPocket"
        Me.ColTextoBotaoPocket.OptionsColumn.AllowEdit = False
        Me.ColTextoBotaoPocket.OptionsColumn.AllowFocus = False
        Me.ColTextoBotaoPocket.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoPocket.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoPocket.OptionsColumn.ReadOnly = True
        Me.ColTextoBotaoPocket.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColBloquearPreco
        '
        Me.ColBloquearPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBloquearPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBloquearPreco.AppearanceCell.Options.UseFont = True
        Me.ColBloquearPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColBloquearPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColBloquearPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColBloquearPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColBloquearPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColBloquearPreco.AppearanceHeader.Options.UseFont = True
        Me.ColBloquearPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColBloquearPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColBloquearPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColBloquearPreco.Caption = "Bloquear Preço"
        Me.ColBloquearPreco.FieldName = "Bloquear Preço"
        Me.ColBloquearPreco.Name = "ColBloquearPreco"
        Me.ColBloquearPreco.OptionsColumn.AllowEdit = False
        Me.ColBloquearPreco.OptionsColumn.AllowFocus = False
        Me.ColBloquearPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColBloquearPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColBloquearPreco.OptionsColumn.ReadOnly = True
        Me.ColBloquearPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAtualizacaoPreco
        '
        Me.ColAtualizacaoPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseFont = True
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColAtualizacaoPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColAtualizacaoPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseFont = True
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColAtualizacaoPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAtualizacaoPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoPreco.Caption = "Atualização Preço"
        Me.ColAtualizacaoPreco.FieldName = "Atualizacao Preço"
        Me.ColAtualizacaoPreco.Name = "ColAtualizacaoPreco"
        Me.ColAtualizacaoPreco.OptionsColumn.AllowEdit = False
        Me.ColAtualizacaoPreco.OptionsColumn.AllowFocus = False
        Me.ColAtualizacaoPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoPreco.OptionsColumn.ReadOnly = True
        Me.ColAtualizacaoPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColNovoPreco
        '
        Me.ColNovoPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNovoPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNovoPreco.AppearanceCell.Options.UseFont = True
        Me.ColNovoPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColNovoPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNovoPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNovoPreco.AppearanceHeader.Options.UseFont = True
        Me.ColNovoPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColNovoPreco.Caption = "Novo Preço"
        Me.ColNovoPreco.DisplayFormat.FormatString = "{0:n2}"
        Me.ColNovoPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColNovoPreco.FieldName = "Novo Preço"
        Me.ColNovoPreco.Name = "ColNovoPreco"
        Me.ColNovoPreco.OptionsColumn.AllowEdit = False
        Me.ColNovoPreco.OptionsColumn.AllowFocus = False
        Me.ColNovoPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColNovoPreco.OptionsColumn.ReadOnly = True
        Me.ColNovoPreco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIAT
        '
        Me.ColIAT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIAT.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIAT.AppearanceCell.Options.UseFont = True
        Me.ColIAT.AppearanceCell.Options.UseForeColor = True
        Me.ColIAT.AppearanceCell.Options.UseTextOptions = True
        Me.ColIAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIAT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIAT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIAT.AppearanceHeader.Options.UseFont = True
        Me.ColIAT.AppearanceHeader.Options.UseForeColor = True
        Me.ColIAT.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIAT.Caption = "IAT"
        Me.ColIAT.FieldName = "IAT"
        Me.ColIAT.Name = "ColIAT"
        Me.ColIAT.OptionsColumn.AllowEdit = False
        Me.ColIAT.OptionsColumn.AllowFocus = False
        Me.ColIAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIAT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIAT.OptionsColumn.ReadOnly = True
        Me.ColIAT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColIPPT
        '
        Me.ColIPPT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPPT.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIPPT.AppearanceCell.Options.UseFont = True
        Me.ColIPPT.AppearanceCell.Options.UseForeColor = True
        Me.ColIPPT.AppearanceCell.Options.UseTextOptions = True
        Me.ColIPPT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPPT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColIPPT.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIPPT.AppearanceHeader.Options.UseFont = True
        Me.ColIPPT.AppearanceHeader.Options.UseForeColor = True
        Me.ColIPPT.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIPPT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIPPT.Caption = "IPPT"
        Me.ColIPPT.FieldName = "IPPT"
        Me.ColIPPT.Name = "ColIPPT"
        Me.ColIPPT.OptionsColumn.AllowEdit = False
        Me.ColIPPT.OptionsColumn.AllowFocus = False
        Me.ColIPPT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPPT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColIPPT.OptionsColumn.ReadOnly = True
        Me.ColIPPT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDataAtualizacaoNaoExibirnoCardapio
        '
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataAtualizacaoNaoExibirnoCardapio.Caption = "Data Atualização Não Exibir no Cardápio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.DisplayFormat.FormatString = "d"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataAtualizacaoNaoExibirnoCardapio.FieldName = "Data Atualização Não Exibir no Cardápio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.Name = "ColDataAtualizacaoNaoExibirnoCardapio"
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColDataAtualizacaoNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColAtualizacaoNaoExibirnoCardapio
        '
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True
        Me.ColAtualizacaoNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColAtualizacaoNaoExibirnoCardapio.Caption = "Atualização Não Exibir no Cardápio"
        Me.ColAtualizacaoNaoExibirnoCardapio.FieldName = "Atualização Não Exibir no Cardápio"
        Me.ColAtualizacaoNaoExibirnoCardapio.Name = "ColAtualizacaoNaoExibirnoCardapio"
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColAtualizacaoNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPeriodicidadeInventario
        '
        Me.ColPeriodicidadeInventario.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodicidadeInventario.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseFont = True
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseForeColor = True
        Me.ColPeriodicidadeInventario.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodicidadeInventario.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodicidadeInventario.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodicidadeInventario.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseFont = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseForeColor = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPeriodicidadeInventario.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodicidadeInventario.Caption = "Periodicidade Inventario"
        Me.ColPeriodicidadeInventario.FieldName = "Periodicidade Inventario"
        Me.ColPeriodicidadeInventario.Name = "ColPeriodicidadeInventario"
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowEdit = False
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowFocus = False
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodicidadeInventario.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPeriodicidadeInventario.OptionsColumn.ReadOnly = True
        Me.ColPeriodicidadeInventario.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOrdemTouch
        '
        Me.ColOrdemTouch.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemTouch.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemTouch.AppearanceCell.Options.UseFont = True
        Me.ColOrdemTouch.AppearanceCell.Options.UseForeColor = True
        Me.ColOrdemTouch.AppearanceCell.Options.UseTextOptions = True
        Me.ColOrdemTouch.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemTouch.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemTouch.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemTouch.AppearanceHeader.Options.UseFont = True
        Me.ColOrdemTouch.AppearanceHeader.Options.UseForeColor = True
        Me.ColOrdemTouch.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOrdemTouch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemTouch.Caption = "Ordem Touch"
        Me.ColOrdemTouch.FieldName = "Ordem Touch"
        Me.ColOrdemTouch.Name = "ColOrdemTouch"
        Me.ColOrdemTouch.OptionsColumn.AllowEdit = False
        Me.ColOrdemTouch.OptionsColumn.AllowFocus = False
        Me.ColOrdemTouch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemTouch.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemTouch.OptionsColumn.ReadOnly = True
        Me.ColOrdemTouch.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMaisVendidos
        '
        Me.ColMaisVendidos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMaisVendidos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMaisVendidos.AppearanceCell.Options.UseFont = True
        Me.ColMaisVendidos.AppearanceCell.Options.UseForeColor = True
        Me.ColMaisVendidos.AppearanceCell.Options.UseTextOptions = True
        Me.ColMaisVendidos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMaisVendidos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMaisVendidos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMaisVendidos.AppearanceHeader.Options.UseFont = True
        Me.ColMaisVendidos.AppearanceHeader.Options.UseForeColor = True
        Me.ColMaisVendidos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMaisVendidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMaisVendidos.Caption = "Mais Vendidos"
        Me.ColMaisVendidos.FieldName = "Mais Vendidos"
        Me.ColMaisVendidos.Name = "ColMaisVendidos"
        Me.ColMaisVendidos.OptionsColumn.AllowEdit = False
        Me.ColMaisVendidos.OptionsColumn.AllowFocus = False
        Me.ColMaisVendidos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMaisVendidos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMaisVendidos.OptionsColumn.ReadOnly = True
        Me.ColMaisVendidos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOrdemMaisVendidos
        '
        Me.ColOrdemMaisVendidos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemMaisVendidos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseFont = True
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseForeColor = True
        Me.ColOrdemMaisVendidos.AppearanceCell.Options.UseTextOptions = True
        Me.ColOrdemMaisVendidos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemMaisVendidos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOrdemMaisVendidos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseFont = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseForeColor = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOrdemMaisVendidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOrdemMaisVendidos.Caption = "Ordem Mais Vendidos"
        Me.ColOrdemMaisVendidos.FieldName = "Ordem Mais Vendidos"
        Me.ColOrdemMaisVendidos.Name = "ColOrdemMaisVendidos"
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowEdit = False
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowFocus = False
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemMaisVendidos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOrdemMaisVendidos.OptionsColumn.ReadOnly = True
        Me.ColOrdemMaisVendidos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPlanodeContas
        '
        Me.ColPlanodeContas.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas.AppearanceCell.Options.UseFont = True
        Me.ColPlanodeContas.AppearanceCell.Options.UseForeColor = True
        Me.ColPlanodeContas.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlanodeContas.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas.AppearanceHeader.Options.UseFont = True
        Me.ColPlanodeContas.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlanodeContas.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlanodeContas.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas.Caption = "Plano de Contas"
        Me.ColPlanodeContas.FieldName = "Plano de Contas"
        Me.ColPlanodeContas.Name = "ColPlanodeContas"
        Me.ColPlanodeContas.OptionsColumn.AllowEdit = False
        Me.ColPlanodeContas.OptionsColumn.AllowFocus = False
        Me.ColPlanodeContas.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas.OptionsColumn.ReadOnly = True
        Me.ColPlanodeContas.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPlanodeContas2
        '
        Me.ColPlanodeContas2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas2.AppearanceCell.Options.UseFont = True
        Me.ColPlanodeContas2.AppearanceCell.Options.UseForeColor = True
        Me.ColPlanodeContas2.AppearanceCell.Options.UseTextOptions = True
        Me.ColPlanodeContas2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPlanodeContas2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseFont = True
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseForeColor = True
        Me.ColPlanodeContas2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPlanodeContas2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPlanodeContas2.Caption = "Plano de Contas 2"
        Me.ColPlanodeContas2.FieldName = "Plano de Contas2"
        Me.ColPlanodeContas2.Name = "ColPlanodeContas2"
        Me.ColPlanodeContas2.OptionsColumn.AllowEdit = False
        Me.ColPlanodeContas2.OptionsColumn.AllowFocus = False
        Me.ColPlanodeContas2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPlanodeContas2.OptionsColumn.ReadOnly = True
        Me.ColPlanodeContas2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirMonitor
        '
        Me.ColImprimirMonitor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirMonitor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirMonitor.AppearanceCell.Options.UseFont = True
        Me.ColImprimirMonitor.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirMonitor.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirMonitor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirMonitor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirMonitor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirMonitor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirMonitor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirMonitor.Caption = "Imprimir Monitor"
        Me.ColImprimirMonitor.FieldName = "Imprimir Monitor"
        Me.ColImprimirMonitor.Name = "ColImprimirMonitor"
        Me.ColImprimirMonitor.OptionsColumn.AllowEdit = False
        Me.ColImprimirMonitor.OptionsColumn.AllowFocus = False
        Me.ColImprimirMonitor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirMonitor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirMonitor.OptionsColumn.ReadOnly = True
        Me.ColImprimirMonitor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColNaoExibirnoCardapio
        '
        Me.ColNaoExibirnoCardapio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoExibirnoCardapio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseFont = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseForeColor = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.Options.UseTextOptions = True
        Me.ColNaoExibirnoCardapio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoExibirnoCardapio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseFont = True
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseForeColor = True
        Me.ColNaoExibirnoCardapio.AppearanceHeader.Options.UseTextOptions = True

    End Sub

#End Region


End Class
