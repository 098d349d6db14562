Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassesMisterChefNet
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'ColDataAtualização
        '
        Me.ColDataAtualização.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataAtualização.OptionsColumn.ReadOnly = True
        Me.ColDataAtualização.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColOperador
        '
        Me.ColOperador.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOperador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColOperador.AppearanceCell.Options.UseFont = True
        Me.ColOperador.AppearanceCell.Options.UseForeColor = True
        Me.ColOperador.AppearanceCell.Options.UseTextOptions = True
        Me.ColOperador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOperador.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColOperador.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColOperador.AppearanceHeader.Options.UseFont = True
        Me.ColOperador.AppearanceHeader.Options.UseForeColor = True
        Me.ColOperador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOperador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColOperador.Caption = "Operador"
        Me.ColOperador.FieldName = "Operador"
        Me.ColOperador.Name = "ColOperador"
        Me.ColOperador.OptionsColumn.AllowEdit = False
        Me.ColOperador.OptionsColumn.AllowFocus = False
        Me.ColOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColOperador.OptionsColumn.ReadOnly = True
        Me.ColOperador.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColQuantidadeEstoque
        '
        Me.ColQuantidadeEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidadeEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseFont = True
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseForeColor = True
        Me.ColQuantidadeEstoque.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidadeEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidadeEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidadeEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseFont = True
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseForeColor = True
        Me.ColQuantidadeEstoque.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidadeEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColQuantidadeEstoque.Caption = "Quantidade Estoque"
        Me.ColQuantidadeEstoque.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQuantidadeEstoque.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidadeEstoque.FieldName = "Quantidade Estoque"
        Me.ColQuantidadeEstoque.Name = "ColQuantidadeEstoque"
        Me.ColQuantidadeEstoque.OptionsColumn.AllowEdit = False
        Me.ColQuantidadeEstoque.OptionsColumn.AllowFocus = False
        Me.ColQuantidadeEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidadeEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidadeEstoque.OptionsColumn.ReadOnly = True
        Me.ColQuantidadeEstoque.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProdutoComposto
        '
        Me.ColProdutoComposto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoComposto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoComposto.AppearanceCell.Options.UseFont = True
        Me.ColProdutoComposto.AppearanceCell.Options.UseForeColor = True
        Me.ColProdutoComposto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProdutoComposto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoComposto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProdutoComposto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProdutoComposto.AppearanceHeader.Options.UseFont = True
        Me.ColProdutoComposto.AppearanceHeader.Options.UseForeColor = True
        Me.ColProdutoComposto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProdutoComposto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProdutoComposto.Caption = "Produto Composto"
        Me.ColProdutoComposto.FieldName = "Produto Composto"
        Me.ColProdutoComposto.Name = "ColProdutoComposto"
        Me.ColProdutoComposto.OptionsColumn.AllowEdit = False
        Me.ColProdutoComposto.OptionsColumn.AllowFocus = False
        Me.ColProdutoComposto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoComposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProdutoComposto.OptionsColumn.ReadOnly = True
        Me.ColProdutoComposto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPrecoCompra
        '
        Me.ColPrecoCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoCompra.AppearanceCell.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColPrecoCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPrecoCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPrecoCompra.AppearanceHeader.Options.UseFont = True
        Me.ColPrecoCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColPrecoCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPrecoCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPrecoCompra.Caption = "Preço de Compra"
        Me.ColPrecoCompra.DisplayFormat.FormatString = "{0:n2}"
        Me.ColPrecoCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPrecoCompra.FieldName = "Preço Compra"
        Me.ColPrecoCompra.Name = "ColPrecoCompra"
        Me.ColPrecoCompra.OptionsColumn.AllowEdit = False
        Me.ColPrecoCompra.OptionsColumn.AllowFocus = False
        Me.ColPrecoCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPrecoCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPrecoCompra.OptionsColumn.ReadOnly = True
        Me.ColPrecoCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColFornecedor
        '
        Me.ColFornecedor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFornecedor.AppearanceCell.Options.UseFont = True
        Me.ColFornecedor.AppearanceCell.Options.UseForeColor = True
        Me.ColFornecedor.AppearanceCell.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColFornecedor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFornecedor.AppearanceHeader.Options.UseFont = True
        Me.ColFornecedor.AppearanceHeader.Options.UseForeColor = True
        Me.ColFornecedor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFornecedor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDataultimaCompra
        '
        Me.ColDataultimaCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataultimaCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataultimaCompra.AppearanceCell.Options.UseFont = True
        Me.ColDataultimaCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColDataultimaCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataultimaCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataultimaCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataultimaCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseFont = True
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataultimaCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataultimaCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataultimaCompra.Caption = "Data Ultima Compra"
        Me.ColDataultimaCompra.DisplayFormat.FormatString = "d"
        Me.ColDataultimaCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColDataultimaCompra.FieldName = "Data Última Compra"
        Me.ColDataultimaCompra.Name = "ColDataultimaCompra"
        Me.ColDataultimaCompra.OptionsColumn.AllowEdit = False
        Me.ColDataultimaCompra.OptionsColumn.AllowFocus = False
        Me.ColDataultimaCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataultimaCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDataultimaCompra.OptionsColumn.ReadOnly = True
        Me.ColDataultimaCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDivididoPor
        '
        Me.ColDivididoPor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDivididoPor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDivididoPor.AppearanceCell.Options.UseFont = True
        Me.ColDivididoPor.AppearanceCell.Options.UseForeColor = True
        Me.ColDivididoPor.AppearanceCell.Options.UseTextOptions = True
        Me.ColDivididoPor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDivididoPor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDivididoPor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDivididoPor.AppearanceHeader.Options.UseFont = True
        Me.ColDivididoPor.AppearanceHeader.Options.UseForeColor = True
        Me.ColDivididoPor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDivididoPor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDivididoPor.Caption = "Fator de Conversão"
        Me.ColDivididoPor.FieldName = "Dividido Por"
        Me.ColDivididoPor.Name = "ColDivididoPor"
        Me.ColDivididoPor.OptionsColumn.AllowEdit = False
        Me.ColDivididoPor.OptionsColumn.AllowFocus = False
        Me.ColDivididoPor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDivididoPor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDivididoPor.OptionsColumn.ReadOnly = True
        Me.ColDivididoPor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColUnCompra
        '
        Me.ColUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnCompra.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColUnCompra.AppearanceHeader.Options.UseForeColor = True
        Me.ColUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColUnCompra.Caption = "Un. Compra"
        Me.ColUnCompra.FieldName = "Unidade Compra"
        Me.ColUnCompra.Name = "ColUnCompra"
        Me.ColUnCompra.OptionsColumn.AllowEdit = False
        Me.ColUnCompra.OptionsColumn.AllowFocus = False
        Me.ColUnCompra.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnCompra.OptionsColumn.ReadOnly = True
        Me.ColUnCompra.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTeclaTerminal
        '
        Me.ColTeclaTerminal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTeclaTerminal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTeclaTerminal.AppearanceCell.Options.UseFont = True
        Me.ColTeclaTerminal.AppearanceCell.Options.UseForeColor = True
        Me.ColTeclaTerminal.AppearanceCell.Options.UseTextOptions = True
        Me.ColTeclaTerminal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTeclaTerminal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTeclaTerminal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseFont = True
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseForeColor = True
        Me.ColTeclaTerminal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTeclaTerminal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTeclaTerminal.Caption = "Tecla Terminal"
        Me.ColTeclaTerminal.FieldName = "Tecla terminal"
        Me.ColTeclaTerminal.Name = "ColTeclaTerminal"
        Me.ColTeclaTerminal.OptionsColumn.AllowEdit = False
        Me.ColTeclaTerminal.OptionsColumn.AllowFocus = False
        Me.ColTeclaTerminal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTeclaTerminal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTeclaTerminal.OptionsColumn.ReadOnly = True
        Me.ColTeclaTerminal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPesavel
        '
        Me.ColPesavel.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPesavel.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPesavel.AppearanceCell.Options.UseFont = True
        Me.ColPesavel.AppearanceCell.Options.UseForeColor = True
        Me.ColPesavel.AppearanceCell.Options.UseTextOptions = True
        Me.ColPesavel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPesavel.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPesavel.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPesavel.AppearanceHeader.Options.UseFont = True
        Me.ColPesavel.AppearanceHeader.Options.UseForeColor = True
        Me.ColPesavel.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPesavel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPesavel.Caption = "Pesável"
        Me.ColPesavel.FieldName = "Pesável"
        Me.ColPesavel.Name = "ColPesavel"
        Me.ColPesavel.OptionsColumn.AllowEdit = False
        Me.ColPesavel.OptionsColumn.AllowFocus = False
        Me.ColPesavel.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPesavel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPesavel.OptionsColumn.ReadOnly = True
        Me.ColPesavel.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColProcessado
        '
        Me.ColProcessado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProcessado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProcessado.AppearanceCell.Options.UseFont = True
        Me.ColProcessado.AppearanceCell.Options.UseForeColor = True
        Me.ColProcessado.AppearanceCell.Options.UseTextOptions = True
        Me.ColProcessado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProcessado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProcessado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColProcessado.AppearanceHeader.Options.UseFont = True
        Me.ColProcessado.AppearanceHeader.Options.UseForeColor = True
        Me.ColProcessado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProcessado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColProcessado.Caption = "Processado"
        Me.ColProcessado.FieldName = "Processado"
        Me.ColProcessado.Name = "ColProcessado"
        Me.ColProcessado.OptionsColumn.AllowEdit = False
        Me.ColProcessado.OptionsColumn.AllowFocus = False
        Me.ColProcessado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColProcessado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProcessado.OptionsColumn.ReadOnly = True
        Me.ColProcessado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCodigoReferencia
        '
        Me.ColCodigoReferencia.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoReferencia.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoReferencia.AppearanceCell.Options.UseFont = True
        Me.ColCodigoReferencia.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigoReferencia.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigoReferencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoReferencia.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigoReferencia.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseFont = True
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigoReferencia.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigoReferencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigoReferencia.Caption = "Código Referencia"
        Me.ColCodigoReferencia.FieldName = "Código Referência"
        Me.ColCodigoReferencia.Name = "ColCodigoReferencia"
        Me.ColCodigoReferencia.OptionsColumn.AllowEdit = False
        Me.ColCodigoReferencia.OptionsColumn.AllowFocus = False
        Me.ColCodigoReferencia.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoReferencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigoReferencia.OptionsColumn.ReadOnly = True
        Me.ColCodigoReferencia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCobrarServico
        '
        Me.ColCobrarServico.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarServico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarServico.AppearanceCell.Options.UseFont = True
        Me.ColCobrarServico.AppearanceCell.Options.UseForeColor = True
        Me.ColCobrarServico.AppearanceCell.Options.UseTextOptions = True
        Me.ColCobrarServico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarServico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarServico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarServico.AppearanceHeader.Options.UseFont = True
        Me.ColCobrarServico.AppearanceHeader.Options.UseForeColor = True
        Me.ColCobrarServico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCobrarServico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarServico.Caption = "Cobrar Serviço"
        Me.ColCobrarServico.FieldName = "Cobrar Serviço"
        Me.ColCobrarServico.Name = "ColCobrarServico"
        Me.ColCobrarServico.OptionsColumn.AllowEdit = False
        Me.ColCobrarServico.OptionsColumn.AllowFocus = False
        Me.ColCobrarServico.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarServico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarServico.OptionsColumn.ReadOnly = True
        Me.ColCobrarServico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCobrarConsumacao
        '
        Me.ColCobrarConsumacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarConsumacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseFont = True
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseForeColor = True
        Me.ColCobrarConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColCobrarConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarConsumacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCobrarConsumacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseFont = True
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColCobrarConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCobrarConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColCobrarConsumacao.Caption = "Cobrar Consumação"
        Me.ColCobrarConsumacao.FieldName = "Cobrar Consumação"
        Me.ColCobrarConsumacao.Name = "ColCobrarConsumacao"
        Me.ColCobrarConsumacao.OptionsColumn.AllowEdit = False
        Me.ColCobrarConsumacao.OptionsColumn.AllowFocus = False
        Me.ColCobrarConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCobrarConsumacao.OptionsColumn.ReadOnly = True
        Me.ColCobrarConsumacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPontos
        '
        Me.ColPontos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPontos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPontos.AppearanceCell.Options.UseFont = True
        Me.ColPontos.AppearanceCell.Options.UseForeColor = True
        Me.ColPontos.AppearanceCell.Options.UseTextOptions = True
        Me.ColPontos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPontos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPontos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPontos.AppearanceHeader.Options.UseFont = True
        Me.ColPontos.AppearanceHeader.Options.UseForeColor = True
        Me.ColPontos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPontos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPontos.Caption = "Pontos"
        Me.ColPontos.FieldName = "Pontos"
        Me.ColPontos.Name = "ColPontos"
        Me.ColPontos.OptionsColumn.AllowEdit = False
        Me.ColPontos.OptionsColumn.AllowFocus = False
        Me.ColPontos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPontos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPontos.OptionsColumn.ReadOnly = True
        Me.ColPontos.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColSetor
        '
        Me.ColSetor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSetor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSetor.AppearanceCell.Options.UseFont = True
        Me.ColSetor.AppearanceCell.Options.UseForeColor = True
        Me.ColSetor.AppearanceCell.Options.UseTextOptions = True
        Me.ColSetor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSetor.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSetor.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSetor.AppearanceHeader.Options.UseFont = True
        Me.ColSetor.AppearanceHeader.Options.UseForeColor = True
        Me.ColSetor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSetor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSetor.Caption = "Setor"
        Me.ColSetor.FieldName = "Setor"
        Me.ColSetor.Name = "ColSetor"
        Me.ColSetor.OptionsColumn.AllowEdit = False
        Me.ColSetor.OptionsColumn.AllowFocus = False
        Me.ColSetor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColSetor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColSetor.OptionsColumn.ReadOnly = True
        Me.ColSetor.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColValidade1
        '
        Me.ColValidade1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade1.AppearanceCell.Options.UseFont = True
        Me.ColValidade1.AppearanceCell.Options.UseForeColor = True
        Me.ColValidade1.AppearanceCell.Options.UseTextOptions = True
        Me.ColValidade1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade1.AppearanceHeader.Options.UseFont = True
        Me.ColValidade1.AppearanceHeader.Options.UseForeColor = True
        Me.ColValidade1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValidade1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade1.Caption = "Validade1"
        Me.ColValidade1.FieldName = "Validade1"
        Me.ColValidade1.Name = "ColValidade1"
        Me.ColValidade1.OptionsColumn.AllowEdit = False
        Me.ColValidade1.OptionsColumn.AllowFocus = False
        Me.ColValidade1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade1.OptionsColumn.ReadOnly = True
        Me.ColValidade1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColValidade2
        '
        Me.ColValidade2.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade2.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade2.AppearanceCell.Options.UseFont = True
        Me.ColValidade2.AppearanceCell.Options.UseForeColor = True
        Me.ColValidade2.AppearanceCell.Options.UseTextOptions = True
        Me.ColValidade2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade2.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValidade2.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColValidade2.AppearanceHeader.Options.UseFont = True
        Me.ColValidade2.AppearanceHeader.Options.UseForeColor = True
        Me.ColValidade2.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValidade2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColValidade2.Caption = "Validade2"
        Me.ColValidade2.FieldName = "Validade2"
        Me.ColValidade2.Name = "ColValidade2"
        Me.ColValidade2.OptionsColumn.AllowEdit = False
        Me.ColValidade2.OptionsColumn.AllowFocus = False
        Me.ColValidade2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValidade2.OptionsColumn.ReadOnly = True
        Me.ColValidade2.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColReceita
        '
        Me.ColReceita.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReceita.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColReceita.AppearanceCell.Options.UseFont = True
        Me.ColReceita.AppearanceCell.Options.UseForeColor = True
        Me.ColReceita.AppearanceCell.Options.UseTextOptions = True
        Me.ColReceita.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReceita.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColReceita.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColReceita.AppearanceHeader.Options.UseFont = True
        Me.ColReceita.AppearanceHeader.Options.UseForeColor = True
        Me.ColReceita.AppearanceHeader.Options.UseTextOptions = True
        Me.ColReceita.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColReceita.Caption = "Receita"
        Me.ColReceita.FieldName = "Receita"
        Me.ColReceita.Name = "ColReceita"
        Me.ColReceita.OptionsColumn.AllowEdit = False
        Me.ColReceita.OptionsColumn.AllowFocus = False
        Me.ColReceita.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColReceita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColReceita.OptionsColumn.ReadOnly = True
        Me.ColReceita.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDescricaoProduto
        '
        Me.ColDescricaoProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescricaoProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDescricaoProduto.AppearanceCell.Options.UseFont = True
        Me.ColDescricaoProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColDescricaoProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColDescricaoProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDescricaoProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescricaoProduto.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseFont = True
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseForeColor = True
        Me.ColDescricaoProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDescricaoProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColDescricaoProduto.Caption = "Descrição Produto"
        Me.ColDescricaoProduto.FieldName = "Descrição Produto"
        Me.ColDescricaoProduto.Name = "ColDescricaoProduto"
        Me.ColDescricaoProduto.OptionsColumn.AllowEdit = False
        Me.ColDescricaoProduto.OptionsColumn.AllowFocus = False
        Me.ColDescricaoProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescricaoProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescricaoProduto.OptionsColumn.ReadOnly = True
        Me.ColDescricaoProduto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColMargemLucro
        '
        Me.ColMargemLucro.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMargemLucro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMargemLucro.AppearanceCell.Options.UseFont = True
        Me.ColMargemLucro.AppearanceCell.Options.UseForeColor = True
        Me.ColMargemLucro.AppearanceCell.Options.UseTextOptions = True
        Me.ColMargemLucro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMargemLucro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColMargemLucro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMargemLucro.AppearanceHeader.Options.UseFont = True
        Me.ColMargemLucro.AppearanceHeader.Options.UseForeColor = True
        Me.ColMargemLucro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMargemLucro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColMargemLucro.Caption = "Margem Lucro"
        Me.ColMargemLucro.DisplayFormat.FormatString = "{0:n2}"
        Me.ColMargemLucro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColMargemLucro.FieldName = "Margem Lucro"
        Me.ColMargemLucro.Name = "ColMargemLucro"
        Me.ColMargemLucro.OptionsColumn.AllowEdit = False
        Me.ColMargemLucro.OptionsColumn.AllowFocus = False
        Me.ColMargemLucro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColMargemLucro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColMargemLucro.OptionsColumn.ReadOnly = True
        Me.ColMargemLucro.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoFiscal
        '
        Me.ColTextoFiscal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoFiscal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoFiscal.AppearanceCell.Options.UseFont = True
        Me.ColTextoFiscal.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoFiscal.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoFiscal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoFiscal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoFiscal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoFiscal.AppearanceHeader.Options.UseFont = True
        Me.ColTextoFiscal.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoFiscal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoFiscal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoFiscal.Caption = "Texto Fiscal"
        Me.ColTextoFiscal.FieldName = "Texto Fiscal"
        Me.ColTextoFiscal.Name = "ColTextoFiscal"
        Me.ColTextoFiscal.OptionsColumn.AllowEdit = False
        Me.ColTextoFiscal.OptionsColumn.AllowFocus = False
        Me.ColTextoFiscal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoFiscal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoFiscal.OptionsColumn.ReadOnly = True
        Me.ColTextoFiscal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColTextoBotaoTouch
        '
        Me.ColTextoBotaoTouch.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoTouch.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseFont = True
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseForeColor = True
        Me.ColTextoBotaoTouch.AppearanceCell.Options.UseTextOptions = True
        Me.ColTextoBotaoTouch.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoTouch.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColTextoBotaoTouch.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseFont = True
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseForeColor = True
        Me.ColTextoBotaoTouch.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTextoBotaoTouch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTextoBotaoTouch.Caption = "Texto Botão Touch"
        Me.ColTextoBotaoTouch.FieldName = "Texto Botão Touch"
        Me.ColTextoBotaoTouch.Name = "ColTextoBotaoTouch"
        Me.ColTextoBotaoTouch.OptionsColumn.AllowEdit = False
        Me.ColTextoBotaoTouch.OptionsColumn.AllowFocus = False
        Me.ColTextoBotaoTouch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoTouch.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColTextoBotaoTouch.OptionsColumn.ReadOnly = True
        Me.ColTextoBotaoTouch.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColPermitirVendaFracionada
        '
        Me.ColPermitirVendaFracionada.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPermitirVendaFracionada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseFont = True
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseForeColor = True
        Me.ColPermitirVendaFracionada.AppearanceCell.Options.UseTextOptions = True
        Me.ColPermitirVendaFracionada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPermitirVendaFracionada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPermitirVendaFracionada.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseFont = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseForeColor = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPermitirVendaFracionada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColPermitirVendaFracionada.Caption = "Vende Fração"
        Me.ColPermitirVendaFracionada.FieldName = "Permitir Venda Fracionada"
        Me.ColPermitirVendaFracionada.Name = "ColPermitirVendaFracionada"
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowEdit = False
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowFocus = False
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColPermitirVendaFracionada.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPermitirVendaFracionada.OptionsColumn.ReadOnly = True
        Me.ColPermitirVendaFracionada.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColEstoqueOnLine
        '
        Me.ColEstoqueOnLine.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueOnLine.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseFont = True
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseForeColor = True
        Me.ColEstoqueOnLine.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstoqueOnLine.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstoqueOnLine.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColEstoqueOnLine.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseFont = True
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstoqueOnLine.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstoqueOnLine.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstoqueOnLine.Caption = "Estoque OnLine"
        Me.ColEstoqueOnLine.FieldName = "Estoque OnLine"
        Me.ColEstoqueOnLine.Name = "ColEstoqueOnLine"
        Me.ColEstoqueOnLine.OptionsColumn.AllowEdit = False
        Me.ColEstoqueOnLine.OptionsColumn.AllowFocus = False
        Me.ColEstoqueOnLine.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColEstoqueOnLine.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColEstoqueOnLine.OptionsColumn.ReadOnly = True
        Me.ColEstoqueOnLine.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirBoqueta
        '
        Me.ColImprimirBoqueta.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirBoqueta.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseFont = True
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirBoqueta.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirBoqueta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirBoqueta.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirBoqueta.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirBoqueta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirBoqueta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirBoqueta.Caption = "Iprimir Boqueta"
        Me.ColImprimirBoqueta.FieldName = "Imprimir Boqueta"
        Me.ColImprimirBoqueta.Name = "ColImprimirBoqueta"
        Me.ColImprimirBoqueta.OptionsColumn.AllowEdit = False
        Me.ColImprimirBoqueta.OptionsColumn.AllowFocus = False
        Me.ColImprimirBoqueta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirBoqueta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirBoqueta.OptionsColumn.ReadOnly = True
        Me.ColImprimirBoqueta.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColImprimirTickets1a1
        '
        Me.ColImprimirTickets1a1.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirTickets1a1.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseFont = True
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseForeColor = True
        Me.ColImprimirTickets1a1.AppearanceCell.Options.UseTextOptions = True
        Me.ColImprimirTickets1a1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirTickets1a1.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColImprimirTickets1a1.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseFont = True
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseForeColor = True
        Me.ColImprimirTickets1a1.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImprimirTickets1a1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColImprimirTickets1a1.Caption = "Tickets 1 a 1"
        Me.ColImprimirTickets1a1.FieldName = "Imprimir Ticket 1 a 1"
        Me.ColImprimirTickets1a1.Name = "ColImprimirTickets1a1"
        Me.ColImprimirTickets1a1.OptionsColumn.AllowEdit = False
        Me.ColImprimirTickets1a1.OptionsColumn.AllowFocus = False
        Me.ColImprimirTickets1a1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirTickets1a1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColImprimirTickets1a1.OptionsColumn.ReadOnly = True
        Me.ColImprimirTickets1a1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColComplemento
        '
        Me.ColComplemento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColComplemento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceCell.Options.UseFont = True
        Me.ColComplemento.AppearanceCell.Options.UseForeColor = True
        Me.ColComplemento.AppearanceCell.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComplemento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColComplemento.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceHeader.Options.UseFont = True
        Me.ColComplemento.AppearanceHeader.Options.UseForeColor = True
        Me.ColComplemento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        Me.ColComplemento.OptionsColumn.AllowEdit = False
        Me.ColComplemento.OptionsColumn.AllowFocus = False
        Me.ColComplemento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColComplemento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColComplemento.OptionsColumn.ReadOnly = True
        Me.ColComplemento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColDescontoAutomatico
        '
        Me.ColDescontoAutomatico.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescontoAutomatico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseFont = True
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseForeColor = True
        Me.ColDescontoAutomatico.AppearanceCell.Options.UseTextOptions = True
        Me.ColDescontoAutomatico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDescontoAutomatico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDescontoAutomatico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseFont = True
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseForeColor = True
        Me.ColDescontoAutomatico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDescontoAutomatico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDescontoAutomatico.Caption = "Desconto Auto."
        Me.ColDescontoAutomatico.FieldName = "Desconto Automatico"
        Me.ColDescontoAutomatico.Name = "ColDescontoAutomatico"
        Me.ColDescontoAutomatico.OptionsColumn.AllowEdit = False
        Me.ColDescontoAutomatico.OptionsColumn.AllowFocus = False
        Me.ColDescontoAutomatico.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescontoAutomatico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColDescontoAutomatico.OptionsColumn.ReadOnly = True
        Me.ColDescontoAutomatico.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCFOP
        '
        Me.ColCFOP.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCFOP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCFOP.AppearanceCell.Options.UseFont = True
        Me.ColCFOP.AppearanceCell.Options.UseForeColor = True
        Me.ColCFOP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCFOP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCFOP.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCFOP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCFOP.AppearanceHeader.Options.UseFont = True
        Me.ColCFOP.AppearanceHeader.Options.UseForeColor = True
        Me.ColCFOP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCFOP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCFOP.Caption = "CFOP"
        Me.ColCFOP.FieldName = "CFOP"
        Me.ColCFOP.Name = "ColCFOP"
        Me.ColCFOP.OptionsColumn.AllowEdit = False
        Me.ColCFOP.OptionsColumn.AllowFocus = False
        Me.ColCFOP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.ColCFOP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCFOP.OptionsColumn.ReadOnly = True
        Me.ColCFOP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColCST
        '
        Me.ColCST.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCST.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCST.AppearanceCell.Options.UseFont = True

    End Sub

#End Region

End Class
