<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraNomeProprietario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraLojaEscolhida As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodaPe As System.Windows.Forms.Label
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnTeste As System.Windows.Forms.Button
    Friend WithEvents pbxLogoBematech As System.Windows.Forms.PictureBox
    Friend WithEvents pbxLogoPririro As System.Windows.Forms.PictureBox
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroBairros As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroCartoesCredito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroCFOP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroContasPagar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroContasFinanceiras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroCST As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroMapaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroDescontos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroFornecedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroFuncionarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuCadastroLojas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroLojaCadastrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojaPontosFranquia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojaLancamentoPontosFranquia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojaArea As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojaModelo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuCadastroLojaMix As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroLojaMixModel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojaMixLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroMotivosCancelamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroObservacoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroPlanoContas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroAdicional As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOrdenacaoProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroRegiao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroRuas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroTerminais_Estoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroTickets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroUnidades As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroTipoNotaCFOP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboVendas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSeletorVendas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaCupons As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMapa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMapaEntregas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaProdutosVendidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaCaixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrcamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFaturarPedido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRetornoConsignacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControleIdentificadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboRelatorios As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuRelatoriosDescritivos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRelatoriosCalendarioAniversarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGraficos_Geral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRelatoriosMalaDireta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMeusRelatoriosGerador As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMeusRelatoriosEP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboFinanceiro As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCalendarioContas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCalendarioRecebimentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConciliacaoCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLivroCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuProdutoCotacaoCompras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoCotacaoComprasSimples As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoEntradaMercadoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoProducao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoInventario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoAlmoxarifado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoTransferenciaEstoques As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoTransferenciaEstoqueLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProdutoEtiquetasCodigoBarras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboManutencao As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuMelneLix As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuConfiguracoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConfiguracoes_Geral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfiguracoes_Lojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuReceberArquivos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuReceberImportarCaixas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReceberImportarTabelaPreco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReceberImportarClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuReceberFuncionario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuEnviarArquivos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEnviarCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEnviarCadastroClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEnviarCadastroFuncionario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEnviarDigitot As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEnviarMicrosiga As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLiberar_Mesa_Cartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLicencas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuVendasOnLine As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuVendasOnLineBalcao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVendasOnLineMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVendasOnLineCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuBackupRapido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuManutencaoReenvioXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTrocaOperador As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSobre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnMenuCadastroCombo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConsultaCancelaNFe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroContadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuCadastroProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuIdentificadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroTipoNota As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCadastroFidelidadeWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDebitoAutomatico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtualizaLeiOlhoNoImposto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroIntegracaoPedidosOnline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    Dim dataInventario As Date
    Dim statusInventario As Short

End Class
