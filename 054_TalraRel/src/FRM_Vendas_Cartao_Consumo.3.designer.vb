Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuCadastro_Observacoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Motivos_Cancelamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Grupo_Subgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Descontos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Ruas_CEP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMapaMesaCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela_Ultimo_Cupom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaRecebimentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Ultimo_Recebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCartoes_Bloqueados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuResumo_Movimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFechamento_Caixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReimprimeFechamentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Produtos_Vendidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Produtos_Vendidos_Hora As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Caixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualiza_Cupons As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSangria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTroco_Extra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuControle_Comissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuControle_Promoters As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents btnMenuControle_Tablita As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCardapio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaMesaGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRetiradaCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalReducaoZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConferenciaMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAgrupamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFechamento_Conta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReaberturaConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFechar_Conta_Sem_Servico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcura_Portaria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionaPrograma As DevExpress.XtraBars.BarButtonItem

End Class
