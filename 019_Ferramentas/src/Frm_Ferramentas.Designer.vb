Partial Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMenuManutencaoZeraEstoqueAuxiliar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoLimparEstoqueAuxiliar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoZeraEncomendado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoLimparCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoLimparFaturamentoProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoAlterarTaxaEntrega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoTrocaLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoAjustaDataMovimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoAjustaProdutoPeltebex As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoJuntarBanco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoLimpaCaixasUso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoAJustaAberturaCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoConverteTaxaEntrega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoDesconverteTaxaEntrega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoImportaCEP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoAjustaNumeroFechamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoArquivoMDBProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuZerarControleAbertura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDefine_vinculo_Plano_Contas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRenomeia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuSuporte As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSuporteCopiarBancoParaEnvio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisitaMensalMaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTrocaBanco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuWebservice As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuWebserviceAtiva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuWebserviceDesativa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuPeltebex As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuPeltebexAtiva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuPeltebexDesativa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuPeltebexConfigurarImposto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuTelas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuTelaProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaProdutosBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaProdutosDesbloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuTelaComposicoes As DevExpress.XtraBars.BarSubItem

End Class
