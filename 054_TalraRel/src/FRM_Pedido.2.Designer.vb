Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuGravaPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConsultaCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConsultaProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConsultaEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTotaisPorTipo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCaixa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuVisualizaRecebimentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Ultimo_Recebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuResumo_Movimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFechamento_Caixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReimprimeCaixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSangria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTroco_Extra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRetiradaCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalReducaoZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVersaoAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExibicao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperacoes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLogo2NFD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuFaturamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Sequencial As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnBaixaEstoqueOnLine As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents cboMenuFiscalDAVEmitidos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalDAVEmitidosRelatorio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalDAVArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGerarContratoDeComodato As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colDescontoSocioTorcedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents gridItens As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridImpressao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clmCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmQtd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmEtiquetaNumeroSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmValor As DevExpress.XtraGrid.Columns.GridColumn

End Class
