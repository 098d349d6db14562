Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Controls
Imports ClassesSelleRioNet.paramRelAnalise
Imports DevExpress.Utils
Imports System.Math
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ClassPermissao
Imports ClassesSelleRioNet.ClassAplicacao
Imports ClassesSelleRioNet.ClassAssinante
Imports ClassesSelleRioNet.Login
Imports ClassesSelleRioNet.LojaEmpresa

Imports ClassesSelleRioNet.ClassLoja
Imports CalendarioSelleRioNet

Partial Public Class FRM_Relatorio_Analise_Produto
  Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Analise_Produto))
    Me.ColEntradaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColEntradaLoja.Caption = "Entrada Loja"
    Me.ColEntradaLoja.FieldName = "Entrada Loja"
    Me.ColEntradaLoja.Name = "ColEntradaLoja"
    Me.ColEntradaLoja.OptionsColumn.AllowEdit = False
    Me.ColEntradaLoja.OptionsColumn.AllowFocus = False
    Me.ColEntradaLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColEntradaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColEntradaLoja.OptionsColumn.ReadOnly = True
    Me.ColEntradaLoja.OptionsFilter.AllowFilter = False
    Me.ColEntradaLoja.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColEntradaLoja.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColEntradaLoja.ToolTip = "Qtde recebida atraves de transferencia de outra loja."
    Me.ColEntradaLoja.Visible = True
    Me.ColEntradaLoja.VisibleIndex = 4
    Me.ColEntradaLoja.Width = 87
    Me.ColEntradaEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColEntradaEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColEntradaEstoque.AppearanceCell.Options.UseFont = True
    Me.ColEntradaEstoque.AppearanceCell.Options.UseForeColor = True
    Me.ColEntradaEstoque.AppearanceCell.Options.UseTextOptions = True
    Me.ColEntradaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColEntradaEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColEntradaEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColEntradaEstoque.AppearanceHeader.Options.UseFont = True
    Me.ColEntradaEstoque.AppearanceHeader.Options.UseForeColor = True
    Me.ColEntradaEstoque.AppearanceHeader.Options.UseTextOptions = True
    Me.ColEntradaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColEntradaEstoque.Caption = "Entrada Estoque"
    Me.ColEntradaEstoque.FieldName = "Entrada Estoque"
    Me.ColEntradaEstoque.Name = "ColEntradaEstoque"
    Me.ColEntradaEstoque.OptionsColumn.AllowEdit = False
    Me.ColEntradaEstoque.OptionsColumn.AllowFocus = False
    Me.ColEntradaEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColEntradaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColEntradaEstoque.OptionsColumn.ReadOnly = True
    Me.ColEntradaEstoque.OptionsFilter.AllowFilter = False
    Me.ColEntradaEstoque.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColEntradaEstoque.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColEntradaEstoque.ToolTip = "Qtde recebida atraves de transferencia de outro estoque."
    Me.ColEntradaEstoque.Visible = True
    Me.ColEntradaEstoque.VisibleIndex = 5
    Me.ColEntradaEstoque.Width = 107
    Me.ColSaidaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColSaidaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColSaidaLoja.AppearanceCell.Options.UseFont = True
    Me.ColSaidaLoja.AppearanceCell.Options.UseForeColor = True
    Me.ColSaidaLoja.AppearanceCell.Options.UseTextOptions = True
    Me.ColSaidaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColSaidaLoja.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColSaidaLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColSaidaLoja.AppearanceHeader.Options.UseFont = True
    Me.ColSaidaLoja.AppearanceHeader.Options.UseForeColor = True
    Me.ColSaidaLoja.AppearanceHeader.Options.UseTextOptions = True
    Me.ColSaidaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColSaidaLoja.Caption = "Saida Loja"
    Me.ColSaidaLoja.FieldName = "Saida Loja"
    Me.ColSaidaLoja.Name = "ColSaidaLoja"
    Me.ColSaidaLoja.OptionsColumn.AllowEdit = False
    Me.ColSaidaLoja.OptionsColumn.AllowFocus = False
    Me.ColSaidaLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColSaidaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColSaidaLoja.OptionsColumn.ReadOnly = True
    Me.ColSaidaLoja.OptionsFilter.AllowFilter = False
    Me.ColSaidaLoja.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColSaidaLoja.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColSaidaLoja.ToolTip = "Qtde saida atraves de transferencia para uma outra loja."
    Me.ColSaidaLoja.Visible = True
    Me.ColSaidaLoja.VisibleIndex = 6
    Me.ColSaidaLoja.Width = 69
    Me.ColSaidaEstoque.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColSaidaEstoque.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColSaidaEstoque.AppearanceCell.Options.UseFont = True
    Me.ColSaidaEstoque.AppearanceCell.Options.UseForeColor = True
    Me.ColSaidaEstoque.AppearanceCell.Options.UseTextOptions = True
    Me.ColSaidaEstoque.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColSaidaEstoque.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColSaidaEstoque.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColSaidaEstoque.AppearanceHeader.Options.UseFont = True
    Me.ColSaidaEstoque.AppearanceHeader.Options.UseForeColor = True
    Me.ColSaidaEstoque.AppearanceHeader.Options.UseTextOptions = True
    Me.ColSaidaEstoque.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColSaidaEstoque.Caption = "Saida Estoque"
    Me.ColSaidaEstoque.FieldName = "Saida Estoque"
    Me.ColSaidaEstoque.Name = "ColSaidaEstoque"
    Me.ColSaidaEstoque.OptionsColumn.AllowEdit = False
    Me.ColSaidaEstoque.OptionsColumn.AllowFocus = False
    Me.ColSaidaEstoque.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColSaidaEstoque.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColSaidaEstoque.OptionsColumn.ReadOnly = True
    Me.ColSaidaEstoque.OptionsFilter.AllowFilter = False
    Me.ColSaidaEstoque.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColSaidaEstoque.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColSaidaEstoque.ToolTip = "Qtde saida atraves de transferencia para um outro estoque."
    Me.ColSaidaEstoque.Visible = True
    Me.ColSaidaEstoque.VisibleIndex = 7
    Me.ColSaidaEstoque.Width = 89
    Me.ColAlmoxarifado.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColAlmoxarifado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColAlmoxarifado.AppearanceCell.Options.UseFont = True
    Me.ColAlmoxarifado.AppearanceCell.Options.UseForeColor = True
    Me.ColAlmoxarifado.AppearanceCell.Options.UseTextOptions = True
    Me.ColAlmoxarifado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColAlmoxarifado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColAlmoxarifado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColAlmoxarifado.AppearanceHeader.Options.UseFont = True
    Me.ColAlmoxarifado.AppearanceHeader.Options.UseForeColor = True
    Me.ColAlmoxarifado.AppearanceHeader.Options.UseTextOptions = True
    Me.ColAlmoxarifado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColAlmoxarifado.Caption = "Almoxarifado"
    Me.ColAlmoxarifado.FieldName = "Almoxarifado"
    Me.ColAlmoxarifado.Name = "ColAlmoxarifado"
    Me.ColAlmoxarifado.OptionsColumn.AllowEdit = False
    Me.ColAlmoxarifado.OptionsColumn.AllowFocus = False
    Me.ColAlmoxarifado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColAlmoxarifado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColAlmoxarifado.OptionsColumn.ReadOnly = True
    Me.ColAlmoxarifado.OptionsFilter.AllowFilter = False
    Me.ColAlmoxarifado.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColAlmoxarifado.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColAlmoxarifado.ToolTip = "Qtde saida atraves de almoxarifado."
    Me.ColAlmoxarifado.Visible = True
    Me.ColAlmoxarifado.VisibleIndex = 8
    Me.ColAlmoxarifado.Width = 84
    Me.ColEstoqueFinal.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColEstoqueFinal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColEstoqueFinal.AppearanceCell.Options.UseFont = True
    Me.ColEstoqueFinal.AppearanceCell.Options.UseForeColor = True
    Me.ColEstoqueFinal.AppearanceCell.Options.UseTextOptions = True
    Me.ColEstoqueFinal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColEstoqueFinal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColEstoqueFinal.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColEstoqueFinal.AppearanceHeader.Options.UseFont = True
    Me.ColEstoqueFinal.AppearanceHeader.Options.UseForeColor = True
    Me.ColEstoqueFinal.AppearanceHeader.Options.UseTextOptions = True
    Me.ColEstoqueFinal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColEstoqueFinal.Caption = "Contagem Manual"
    Me.ColEstoqueFinal.DisplayFormat.FormatString = "{0:n3}"
    Me.ColEstoqueFinal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColEstoqueFinal.FieldName = "Estoque Final"
    Me.ColEstoqueFinal.Name = "ColEstoqueFinal"
    Me.ColEstoqueFinal.OptionsColumn.AllowEdit = False
    Me.ColEstoqueFinal.OptionsColumn.AllowFocus = False
    Me.ColEstoqueFinal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColEstoqueFinal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColEstoqueFinal.OptionsColumn.ReadOnly = True
    Me.ColEstoqueFinal.OptionsFilter.AllowFilter = False
    Me.ColEstoqueFinal.Visible = True
    Me.ColEstoqueFinal.VisibleIndex = 9
    Me.ColEstoqueFinal.Width = 105
    Me.ColConsumo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColConsumo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColConsumo.AppearanceCell.Options.UseFont = True
    Me.ColConsumo.AppearanceCell.Options.UseForeColor = True
    Me.ColConsumo.AppearanceCell.Options.UseTextOptions = True
    Me.ColConsumo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColConsumo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColConsumo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColConsumo.AppearanceHeader.Options.UseFont = True
    Me.ColConsumo.AppearanceHeader.Options.UseForeColor = True
    Me.ColConsumo.AppearanceHeader.Options.UseTextOptions = True
    Me.ColConsumo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColConsumo.Caption = "Consumo Real"
    Me.ColConsumo.DisplayFormat.FormatString = "{0:n3}"
    Me.ColConsumo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColConsumo.FieldName = "Consumo"
    Me.ColConsumo.Name = "ColConsumo"
    Me.ColConsumo.OptionsColumn.AllowEdit = False
    Me.ColConsumo.OptionsColumn.AllowFocus = False
    Me.ColConsumo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColConsumo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColConsumo.OptionsColumn.ReadOnly = True
    Me.ColConsumo.OptionsFilter.AllowFilter = False
    Me.ColConsumo.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColConsumo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entrada Loja + Entrada Estoque -" & _
            " Saida Loja - Saida Estoque - Almoxarifado - Contagem Manual)."
    Me.ColConsumo.Visible = True
    Me.ColConsumo.VisibleIndex = 10
    Me.ColConsumo.Width = 89
    Me.ColValorConsumo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColValorConsumo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColValorConsumo.AppearanceCell.Options.UseFont = True
    Me.ColValorConsumo.AppearanceCell.Options.UseForeColor = True
    Me.ColValorConsumo.AppearanceCell.Options.UseTextOptions = True
    Me.ColValorConsumo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColValorConsumo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColValorConsumo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColValorConsumo.AppearanceHeader.Options.UseFont = True
    Me.ColValorConsumo.AppearanceHeader.Options.UseForeColor = True
    Me.ColValorConsumo.AppearanceHeader.Options.UseTextOptions = True
    Me.ColValorConsumo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColValorConsumo.Caption = "R$ Consumo"
    Me.ColValorConsumo.DisplayFormat.FormatString = "{0:n2}"
    Me.ColValorConsumo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColValorConsumo.FieldName = "Valor Consumo"
    Me.ColValorConsumo.Name = "ColValorConsumo"
    Me.ColValorConsumo.OptionsColumn.AllowEdit = False
    Me.ColValorConsumo.OptionsColumn.AllowFocus = False
    Me.ColValorConsumo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColValorConsumo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColValorConsumo.OptionsColumn.ReadOnly = True
    Me.ColValorConsumo.OptionsFilter.AllowFilter = False
    Me.ColValorConsumo.SummaryItem.DisplayFormat = "{0:n2}"
    Me.ColValorConsumo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColValorConsumo.ToolTip = "Consumo Real x Custo da Mercadoria"
    Me.ColValorConsumo.Visible = True
    Me.ColValorConsumo.VisibleIndex = 11
    Me.ColValorConsumo.Width = 81
    Me.ColConsumoSistema.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColConsumoSistema.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColConsumoSistema.AppearanceCell.Options.UseFont = True
    Me.ColConsumoSistema.AppearanceCell.Options.UseForeColor = True
    Me.ColConsumoSistema.AppearanceCell.Options.UseTextOptions = True
    Me.ColConsumoSistema.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColConsumoSistema.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColConsumoSistema.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColConsumoSistema.AppearanceHeader.Options.UseFont = True
    Me.ColConsumoSistema.AppearanceHeader.Options.UseForeColor = True
    Me.ColConsumoSistema.AppearanceHeader.Options.UseTextOptions = True
    Me.ColConsumoSistema.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColConsumoSistema.Caption = "Consumo Teorico"
    Me.ColConsumoSistema.DisplayFormat.FormatString = "{0:n3}"
    Me.ColConsumoSistema.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColConsumoSistema.FieldName = "Consumo Sistema"
    Me.ColConsumoSistema.Name = "ColConsumoSistema"
    Me.ColConsumoSistema.OptionsColumn.AllowEdit = False
    Me.ColConsumoSistema.OptionsColumn.AllowFocus = False
    Me.ColConsumoSistema.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColConsumoSistema.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColConsumoSistema.OptionsColumn.ReadOnly = True
    Me.ColConsumoSistema.OptionsFilter.AllowFilter = False
    Me.ColConsumoSistema.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColConsumoSistema.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColConsumoSistema.ToolTip = "Consumo teorico acusado pelo sistema (Qtde Vendida)."
    Me.ColConsumoSistema.Visible = True
    Me.ColConsumoSistema.VisibleIndex = 12
    Me.ColConsumoSistema.Width = 104
    Me.ColDesvio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColDesvio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColDesvio.AppearanceCell.Options.UseFont = True
    Me.ColDesvio.AppearanceCell.Options.UseForeColor = True
    Me.ColDesvio.AppearanceCell.Options.UseTextOptions = True
    Me.ColDesvio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColDesvio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColDesvio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColDesvio.AppearanceHeader.Options.UseFont = True
    Me.ColDesvio.AppearanceHeader.Options.UseForeColor = True
    Me.ColDesvio.AppearanceHeader.Options.UseTextOptions = True
    Me.ColDesvio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColDesvio.Caption = "Qt. Desvio"
    Me.ColDesvio.DisplayFormat.FormatString = "{0:n3}"
    Me.ColDesvio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColDesvio.FieldName = "Desvio"
    Me.ColDesvio.Name = "ColDesvio"
    Me.ColDesvio.OptionsColumn.AllowEdit = False
    Me.ColDesvio.OptionsColumn.AllowFocus = False
    Me.ColDesvio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColDesvio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
    Me.ColDesvio.OptionsColumn.ReadOnly = True
    Me.ColDesvio.OptionsFilter.AllowFilter = False
    Me.ColDesvio.SummaryItem.DisplayFormat = "{0:n3}"
    Me.ColDesvio.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColDesvio.ToolTip = "Desvio (Consumo Real - Consumo Teorico)"
    Me.ColDesvio.Visible = True
    Me.ColDesvio.VisibleIndex = 13
    Me.ColDesvio.Width = 70
    Me.ColValorDesvio.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColValorDesvio.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColValorDesvio.AppearanceCell.Options.UseFont = True
    Me.ColValorDesvio.AppearanceCell.Options.UseForeColor = True
    Me.ColValorDesvio.AppearanceCell.Options.UseTextOptions = True
    Me.ColValorDesvio.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.ColValorDesvio.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.ColValorDesvio.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColValorDesvio.AppearanceHeader.Options.UseFont = True
    Me.ColValorDesvio.AppearanceHeader.Options.UseForeColor = True
    Me.ColValorDesvio.AppearanceHeader.Options.UseTextOptions = True
    Me.ColValorDesvio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.ColValorDesvio.Caption = "R$ Desvio"
    Me.ColValorDesvio.DisplayFormat.FormatString = "{0:n2}"
    Me.ColValorDesvio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.ColValorDesvio.FieldName = "Valor Desvio"
    Me.ColValorDesvio.Name = "ColValorDesvio"
    Me.ColValorDesvio.OptionsColumn.AllowEdit = False
    Me.ColValorDesvio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
    Me.ColValorDesvio.OptionsColumn.ReadOnly = True
    Me.ColValorDesvio.OptionsFilter.AllowFilter = False
    Me.ColValorDesvio.SummaryItem.DisplayFormat = "{0:n2}"
    Me.ColValorDesvio.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
    Me.ColValorDesvio.ToolTip = "Desvio x Custo da Mercadoria"
    Me.ColValorDesvio.Visible = True
    Me.ColValorDesvio.VisibleIndex = 14
    Me.ColValorDesvio.Width = 69
    Me.ColDataFim.AppearanceCell.ForeColor = System.Drawing.Color.Navy
    Me.ColDataFim.AppearanceCell.Options.UseForeColor = True
    Me.ColDataFim.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
    Me.ColDataFim.AppearanceHeader.Options.UseForeColor = True
    Me.ColDataFim.Caption = "Data Fim"
    Me.ColDataFim.DisplayFormat.FormatString = "d"
    Me.ColDataFim.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.ColDataFim.FieldName = "Data Final"
    Me.ColDataFim.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date
    Me.ColDataFim.Name = "ColDataFim"
    Me.ColDataFim.OptionsColumn.AllowEdit = False
    Me.ColDataFim.OptionsColumn.AllowFocus = False
    Me.ColDataFim.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
    Me.ColDataFim.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
    Me.ColDataFim.ToolTip = "Data em que foi realizado o inventario."
    Me.ColDataFim.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
    Me.ColDataFim.Visible = True
    Me.ColDataFim.VisibleIndex = 15
    Me.RepositoryItemImageComboBox1.AutoHeight = False
    Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
    Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
    Me.GridView3.GridControl = Me.GridControl2
    Me.GridView3.Name = "GridView3"
    '
    'PowerButton6
    '
    Me.PowerButton6.Active = False
    Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ButtonXP
    Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
    Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.PowerButton6.DisabledGradient = True
    Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton6.DownGradient = True
    Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
    Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
    Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.TwoColorsVariant1
    Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
    Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
    Me.PowerButton6.Gradient = True
    Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Light
    Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Dark
    Me.PowerButton6.ImageMargins = "3;0;0;0"
    Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
    Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
    Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
    Me.PowerButton6.MouseInGradient = True
    Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
    Me.PowerButton6.Name = "PowerButton6"
    Me.PowerButton6.ShowDefaultBorder = False
    Me.PowerButton6.ShowMenuButtonTriangle = False
    Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
    Me.PowerButton6.TabIndex = 436
    Me.PowerButton6.TabStop = False
    Me.PowerButton6.Text = "F2 - Imprime  | F7 - Pesquisa Código"
    Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton6.TextMargins = "2;-2;0;0"
    Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
    '
    'PowerButton7
    '
    Me.PowerButton7.Active = False
    Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ButtonXP
    Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
    Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.PowerButton7.DisabledGradient = True
    Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton7.DownGradient = True
    Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
    Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
    Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.TwoColorsVariant1
    Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
    Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
    Me.PowerButton7.Gradient = True
    Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Light
    Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Dark
    Me.PowerButton7.ImageMargins = "3;0;0;0"
    Me.PowerButton7.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Tile
    Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PowerButton7.Location = New System.Drawing.Point(186, 0)
    Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
    Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
    Me.PowerButton7.MouseInGradient = True
    Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
    Me.PowerButton7.Name = "PowerButton7"
    Me.PowerButton7.ShowDefaultBorder = False
    Me.PowerButton7.ShowMenuButtonTriangle = False
    Me.PowerButton7.Size = New System.Drawing.Size(832, 30)
    Me.PowerButton7.TabIndex = 437
    Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.PowerButton7.TextMargins = "0;0;10;0"
    Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
    '
    'PbMenuFim
    '
    Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ButtonXP
    Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
    Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Frosting
    Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.PbMenuFim.DisabledGradient = True
    Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
    Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PbMenuFim.DownGradient = True
    Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
    Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
    Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.TwoColorsVariant1
    Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
    Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
    Me.PbMenuFim.Gradient = True
    Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
    Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Light
    Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Dark
    Me.PbMenuFim.ImageMargins = "3;0;0;0"
    Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
    Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
    Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
    Me.PbMenuFim.MouseInGradient = True
    Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
    Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Frosting
    Me.PbMenuFim.Name = "PbMenuFim"
    Me.PbMenuFim.ShowDefaultBorder = False
    Me.PbMenuFim.ShowMenuButtonTriangle = False
    Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
    Me.PbMenuFim.TabIndex = 438
    Me.PbMenuFim.TabStop = False
    Me.PbMenuFim.Text = "&Fim"
    Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.PbMenuFim.TextMargins = "0;0;10;0"
    Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
    '
    'PbAguarde
    '
    Me.PbAguarde.Active = False
    Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ButtonXP
    Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
    Me.PbAguarde.Bevel = 0
    Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Frosting
    Me.PbAguarde.CornerStyle = "10;10;10;10"
    Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
    Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PbAguarde.DisabledGradient = True
    Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
    Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
    Me.PbAguarde.DownGradient = True
    Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
    Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.TwoColorsVariant1
    Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
    Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.PbAguarde.Gradient = True
    Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
    Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.PbAguarde.Location = New System.Drawing.Point(317, 328)
    Me.PbAguarde.Menu = True
    Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Modern
    Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
    Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
    Me.PbAguarde.MouseInGradient = True
    Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
    Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Frosting
    Me.PbAguarde.Name = "PbAguarde"
    Me.PbAguarde.ShowDefaultBorder = False
    Me.PbAguarde.ShowMenuButtonTriangle = False
    Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
    Me.PbAguarde.TabIndex = 451
    Me.PbAguarde.TabStop = False
    Me.PbAguarde.Text = "Aguarde, consultando servidor"
    Me.PbAguarde.TextMargins = "0;0;0;0"
    Me.PbAguarde.TextWrap = True
    Me.PbAguarde.Visible = False
    Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
    '
    'PowerButton2
    '
    Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ButtonXP
    Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
    Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
    Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton2.DisabledGradient = True
    Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton2.DownGradient = True
    Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
    Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
    Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.TwoColorsVariant1
    Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
    Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
    Me.PowerButton2.Gradient = True
    Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
    Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
    Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Light
    Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Dark
    Me.PowerButton2.ImageMargins = "5;3;5;5"
    Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
    Me.PowerButton2.Menu = True
    Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Modern
    Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
    Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
    Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime, Me.PbMenuExporta})
    Me.PowerButton2.MenuSelectionForeColor = System.Drawing.Color.Black
    Me.PowerButton2.MenuSidebar = True
    Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
    Me.PowerButton2.MouseInGradient = True
    Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
    Me.PowerButton2.Name = "PowerButton2"
    Me.PowerButton2.ShowDefaultBorder = False
    Me.PowerButton2.Size = New System.Drawing.Size(120, 30)
    Me.PowerButton2.TabIndex = 453
    Me.PowerButton2.TabStop = False
    Me.PowerButton2.Text = "&Operações"
    Me.PowerButton2.TextMargins = "16;0;0;0"
    Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
    '
    'PbMenuImprime
    '
    Me.PbMenuImprime.Index = 0
    Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
    Me.PbMenuImprime.Text = "Imprime"
    '
    'PbMenuExporta
    '
    Me.PbMenuExporta.Index = 1
    Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
    Me.PbMenuExporta.Text = "Exporta"
    '
    'PbMenuExportaExcel
    '
    Me.PbMenuExportaExcel.Index = 0
    Me.PbMenuExportaExcel.Text = "Excel"
    '
    'PbMenuExportaHTML
    '
    Me.PbMenuExportaHTML.Index = 1
    Me.PbMenuExportaHTML.Text = "Html"
    '
    'PbMenuExportaTXT
    '
    Me.PbMenuExportaTXT.Index = 2
    Me.PbMenuExportaTXT.Text = "Txt"
    '
    'StiOutlookBarInfosProdutos
    '
    Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.StiOutlookBarInfosProdutos.AutoScroll = True
    Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
    Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFro)
    Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelSubgrupo)
    Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelGrupo)
    Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelProdutos)
    Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
    Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(738, 40)
    Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
    Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
    Me.StiOutlookBarInfosProdutos.TabIndex = 1
    '
    'OutlookPanelFro
    '
    Me.OutlookPanelFro.Collapsed = False
    Me.OutlookPanelFro.Controls.Add(Me.chkFornecedorSelect)
    Me.OutlookPanelFro.Controls.Add(Me.chkFornecedorTodo)
    Me.OutlookPanelFro.Controls.Add(Me.GrdCtrlFornecedor)
    Me.OutlookPanelFro.Dock = System.Windows.Forms.DockStyle.Top
    Me.OutlookPanelFro.Location = New System.Drawing.Point(0, 338)
    Me.OutlookPanelFro.Name = "OutlookPanelFro"
    Me.OutlookPanelFro.Size = New System.Drawing.Size(270, 22)
    Me.OutlookPanelFro.TabIndex = 5
    Me.OutlookPanelFro.Text = "Fornecedor"
    '
    'chkFornecedorSelect
    '
    Me.chkFornecedorSelect.Location = New System.Drawing.Point(64, 26)
    Me.chkFornecedorSelect.Name = "chkFornecedorSelect"
    Me.chkFornecedorSelect.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFornecedorSelect.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
    Me.chkFornecedorSelect.Properties.Appearance.Options.UseFont = True
    Me.chkFornecedorSelect.Properties.Appearance.Options.UseForeColor = True
    Me.chkFornecedorSelect.Properties.Caption = "por Fornecedor"
    Me.chkFornecedorSelect.Size = New System.Drawing.Size(104, 19)
    Me.chkFornecedorSelect.TabIndex = 275
    '
    'chkFornecedorTodo
    '
    Me.chkFornecedorTodo.Location = New System.Drawing.Point(6, 26)
    Me.chkFornecedorTodo.Name = "chkFornecedorTodo"
    Me.chkFornecedorTodo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFornecedorTodo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
    Me.chkFornecedorTodo.Properties.Appearance.Options.UseFont = True
    Me.chkFornecedorTodo.Properties.Appearance.Options.UseForeColor = True
    Me.chkFornecedorTodo.Properties.Caption = "[x]"
    Me.chkFornecedorTodo.Properties.ReadOnly = True
    Me.chkFornecedorTodo.Size = New System.Drawing.Size(48, 19)
    Me.chkFornecedorTodo.TabIndex = 276
    '
    'GrdCtrlFornecedor
    '
    Me.GrdCtrlFornecedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GrdCtrlFornecedor.EmbeddedNavigator.Name = ""
    Me.GrdCtrlFornecedor.Location = New System.Drawing.Point(8, 48)
    Me.GrdCtrlFornecedor.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
    Me.GrdCtrlFornecedor.MainView = Me.GridViewFornecedor
    Me.GrdCtrlFornecedor.Name = "GrdCtrlFornecedor"
    Me.GrdCtrlFornecedor.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox4})
    Me.GrdCtrlFornecedor.Size = New System.Drawing.Size(254, 256)
    Me.GrdCtrlFornecedor.TabIndex = 269
    Me.GrdCtrlFornecedor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFornecedor, Me.GridView7})
    '
    'GridViewFornecedor
    '
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseBorderColor = True
    Me.GridViewFornecedor.Appearance.ColumnFilterButton.Options.UseForeColor = True
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
    Me.GridViewFornecedor.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
    Me.GridViewFornecedor.Appearance.Empty.BackColor = System.Drawing.Color.White
    Me.GridViewFornecedor.Appearance.Empty.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.EvenRow.BackColor = System.Drawing.Color.White
    Me.GridViewFornecedor.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.GridViewFornecedor.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
    Me.GridViewFornecedor.Appearance.EvenRow.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.EvenRow.Options.UseFont = True
    Me.GridViewFornecedor.Appearance.EvenRow.Options.UseForeColor = True
    Me.GridViewFornecedor.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.GridViewFornecedor.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.GridViewFornecedor.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.GridViewFornecedor.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
    Me.GridViewFornecedor.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseBorderColor = True
    Me.GridViewFornecedor.Appearance.FilterCloseButton.Options.UseForeColor = True
    Me.GridViewFornecedor.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
    Me.GridViewFornecedor.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
    Me.GridViewFornecedor.Appearance.FilterPanel.Options.UseBackColor = True
    Me.GridViewFornecedor.Appearance.FilterPanel.Options.UseForeColor = True
    Me.GridViewFornecedor.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
    Me.GridViewFornecedor.Appearance.FixedLine.Options.UseBackColor = True
  End Sub

#End Region

End Class
