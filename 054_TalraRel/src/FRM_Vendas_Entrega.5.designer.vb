Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuSelecionaPrograma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Operacao_F8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Ultimo_Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Todo_Pedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRepique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaBalcao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLiquidaPontoCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRelatorio As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFiscalRelatorioSintegra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRelatorioTipo60Mestre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRelatorioTipo60Analitico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRelatorioMapaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTEFADMGP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutosEspeciais As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCaixa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMapaEntrega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Ultimo_Cupom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaRecebimentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Ultimo_Recebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuResumo_Movimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFechamento_Caixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Produtos_Vendidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Produtos_Vendidos_Hora As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Caixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Cupons As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSangria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTroco_Extra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCardapio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRetiradaCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalReducaoZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAssinadas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
End Class
