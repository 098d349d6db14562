Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents PbMenuProdutoInventario As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutoAlmoxarifado As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuLiberar_Mesa_Cartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLicencas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroComposicoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVendasOnLine As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVendasOnLineBalcao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVendasOnLineMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVendasOnLineCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaCupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaCupons As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroCFOP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroCST As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroContasFinanceiras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutoTransferenciaEstoques As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReceberImportarTabelaPreco As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroClientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutoTransferenciaEstoqueLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroFilizola As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroToledo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroUrano As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroTerminais_Estoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProdutoEtiquetasCodigoBarras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraLojaEscolhida As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuMapa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMapaEntregas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroLojaCadastrar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroLojaPontosFranquia As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroLojaLancamentoPontosFranquia As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroRuas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaProdutosVendidos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaCaixas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReceberImportarClientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBackupRapido As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
End Class
