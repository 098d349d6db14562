Imports DevExpress.XtraEditors
Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Componentes"
    Friend WithEvents btnMenuCadastro_Produtos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Tickets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Cartoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Funcionarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Clientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Observacoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Motivos_Cancelamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Grupo_Subgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Descontos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Ruas_CEP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConfiguracaoGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracaoBNF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConfiguracaoBNFNumero As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracaoBNFDesbloqueio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracaoLicenca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracaoSobre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuNPedidoCentral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRepeteUltimoPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastro_Novo_Cliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuListarPedidosAnteriores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRepetePedidoSelecionado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcura_Clientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaDesconto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRecebimentoEntregador As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuHistoricoCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLancarProdutoCortesia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuColocaAtendimentoEspera As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuStatusCaptura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReimprimeCaixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuControle_Entregadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaPedidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraNomeProprietario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRespostaTEF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAlerta As DevExpress.XtraEditors.LabelControl
#End Region
End Class
