Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.btnMenuListarPedidosAnteriores.Caption = "Listar Pedidos Anteriores do Cliente"
        Me.btnMenuListarPedidosAnteriores.Id = 108
        Me.btnMenuListarPedidosAnteriores.Name = "btnMenuListarPedidosAnteriores"
        '
        'btnMenuRepetePedidoSelecionado
        '
        Me.btnMenuRepetePedidoSelecionado.Caption = "Repetir Pedido Selecionado do Cliente"
        Me.btnMenuRepetePedidoSelecionado.Id = 109
        Me.btnMenuRepetePedidoSelecionado.Name = "btnMenuRepetePedidoSelecionado"
        '
        'btnMenuRepique
        '
        Me.btnMenuRepique.Caption = "&Repique"
        Me.btnMenuRepique.Id = 78
        Me.btnMenuRepique.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.btnMenuRepique.Name = "btnMenuRepique"
        '
        'btnMenuSelecionaPrograma
        '
        Me.btnMenuSelecionaPrograma.Caption = "Mister Chef PED"
        Me.btnMenuSelecionaPrograma.Id = 71
        Me.btnMenuSelecionaPrograma.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.btnMenuSelecionaPrograma.Name = "btnMenuSelecionaPrograma"
        '
        'btnMenuProcura_Clientes
        '
        Me.btnMenuProcura_Clientes.Caption = "Procura Cliente"
        Me.btnMenuProcura_Clientes.Id = 110
        Me.btnMenuProcura_Clientes.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F7))
        Me.btnMenuProcura_Clientes.Name = "btnMenuProcura_Clientes"
        '
        'btnMenuCancela_Operacao_F8
        '
        Me.btnMenuCancela_Operacao_F8.Caption = "Cancelar Operação"
        Me.btnMenuCancela_Operacao_F8.Id = 74
        Me.btnMenuCancela_Operacao_F8.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F8))
        Me.btnMenuCancela_Operacao_F8.Name = "btnMenuCancela_Operacao_F8"
        '
        'btnMenuCancela_Ultimo_Item
        '
        Me.btnMenuCancela_Ultimo_Item.Caption = "Cancela Ultimo Item (Menos)"
        Me.btnMenuCancela_Ultimo_Item.Id = 75
        Me.btnMenuCancela_Ultimo_Item.Name = "btnMenuCancela_Ultimo_Item"
        '
        'btnMenuCancela_Todo_Pedido
        '
        Me.btnMenuCancela_Todo_Pedido.Caption = "Cancelar Todo Pedido"
        Me.btnMenuCancela_Todo_Pedido.Id = 76
        Me.btnMenuCancela_Todo_Pedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F9))
        Me.btnMenuCancela_Todo_Pedido.Name = "btnMenuCancela_Todo_Pedido"
        '
        'btnMenuCancela_Item
        '
        Me.btnMenuCancela_Item.Caption = "Cancelar Item (Selecione o Produto e Tecle DEL)"
        Me.btnMenuCancela_Item.Id = 77
        Me.btnMenuCancela_Item.Name = "btnMenuCancela_Item"
        '
        'btnMenuCancelaDesconto
        '
        Me.btnMenuCancelaDesconto.Caption = "Cancela Desconto"
        Me.btnMenuCancelaDesconto.Id = 111
        Me.btnMenuCancelaDesconto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnMenuCancelaDesconto.Name = "btnMenuCancelaDesconto"
        '
        'btnMenuRecebimentoEntregador
        '
        Me.btnMenuRecebimentoEntregador.Caption = "Recebimento por Entregador"
        Me.btnMenuRecebimentoEntregador.Id = 112
        Me.btnMenuRecebimentoEntregador.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.btnMenuRecebimentoEntregador.Name = "btnMenuRecebimentoEntregador"
        '
        'btnMenuHistoricoCliente
        '
        Me.btnMenuHistoricoCliente.Caption = "Histórico do Cliente"
        Me.btnMenuHistoricoCliente.Id = 113
        Me.btnMenuHistoricoCliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys))
        Me.btnMenuHistoricoCliente.Name = "btnMenuHistoricoCliente"
        '
        'btnMenuLancarProdutoCortesia
        '
        Me.btnMenuLancarProdutoCortesia.Caption = "Produto Cortesia para o Cliente"
        Me.btnMenuLancarProdutoCortesia.Id = 114
        Me.btnMenuLancarProdutoCortesia.Name = "btnMenuLancarProdutoCortesia"
        '
        'btnMenuColocaAtendimentoEspera
        '
        Me.btnMenuColocaAtendimentoEspera.Caption = "Colocar Atendimento em Espera - Mapa (PageDown)"
        Me.btnMenuColocaAtendimentoEspera.Id = 115
        Me.btnMenuColocaAtendimentoEspera.Name = "btnMenuColocaAtendimentoEspera"
        '
        'btnMenuLiquidaPontoCliente
        '
        Me.btnMenuLiquidaPontoCliente.Caption = "Liquidar Pontos do Cliente"
        Me.btnMenuLiquidaPontoCliente.Id = 90
        Me.btnMenuLiquidaPontoCliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuLiquidaPontoCliente.Name = "btnMenuLiquidaPontoCliente"
        '
        'btnMenuStatusCaptura
        '
        Me.btnMenuStatusCaptura.Caption = "Status das Lojas"
        Me.btnMenuStatusCaptura.Id = 116
        Me.btnMenuStatusCaptura.Name = "btnMenuStatusCaptura"
        '
        'btnMenuFiscalRelatorio
        '
        Me.btnMenuFiscalRelatorio.Caption = "Relatório Fiscal"
        Me.btnMenuFiscalRelatorio.Id = 91
        Me.btnMenuFiscalRelatorio.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioSintegra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioTipo60Mestre), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioTipo60Analitico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioMapaResumo)})
        Me.btnMenuFiscalRelatorio.Name = "btnMenuFiscalRelatorio"
        '
        'btnMenuFiscalRelatorioSintegra
        '
        Me.btnMenuFiscalRelatorioSintegra.Caption = "Sintegra"
        Me.btnMenuFiscalRelatorioSintegra.Id = 92
        Me.btnMenuFiscalRelatorioSintegra.Name = "btnMenuFiscalRelatorioSintegra"
        '
        'btnMenuFiscalRelatorioTipo60Mestre
        '
        Me.btnMenuFiscalRelatorioTipo60Mestre.Caption = "Tipo 60 Mestre"
        Me.btnMenuFiscalRelatorioTipo60Mestre.Id = 93
        Me.btnMenuFiscalRelatorioTipo60Mestre.Name = "btnMenuFiscalRelatorioTipo60Mestre"
        '
        'btnMenuFiscalRelatorioTipo60Analitico
        '
        Me.btnMenuFiscalRelatorioTipo60Analitico.Caption = "Tipo 60 Analítico"
        Me.btnMenuFiscalRelatorioTipo60Analitico.Id = 94
        Me.btnMenuFiscalRelatorioTipo60Analitico.Name = "btnMenuFiscalRelatorioTipo60Analitico"
        '
        'btnMenuFiscalRelatorioMapaResumo
        '
        Me.btnMenuFiscalRelatorioMapaResumo.Caption = "Mapa Resumo"
        Me.btnMenuFiscalRelatorioMapaResumo.Id = 95
        Me.btnMenuFiscalRelatorioMapaResumo.Name = "btnMenuFiscalRelatorioMapaResumo"
        '
        'btnMenuTEFADMGP
        '
        Me.btnMenuTEFADMGP.Caption = "TEF ADM"
        Me.btnMenuTEFADMGP.Id = 98
        Me.btnMenuTEFADMGP.Name = "btnMenuTEFADMGP"
        '
        'btnMenuProdutosEspeciais
        '
        Me.btnMenuProdutosEspeciais.Caption = "Produtos Especiais"
        Me.btnMenuProdutosEspeciais.Id = 104
        Me.btnMenuProdutosEspeciais.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Insert))
        Me.btnMenuProdutosEspeciais.Name = "btnMenuProdutosEspeciais"
        '
        'btnMenuBNF
        '
        Me.btnMenuBNF.Caption = "BNF"
        Me.btnMenuBNF.Id = 121
        Me.btnMenuBNF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBNF_Receber), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBNF_TEF)})
        Me.btnMenuBNF.Name = "btnMenuBNF"
        '
        'btnBNF_Receber
        '
        Me.btnBNF_Receber.Caption = "Receber BNF"
        Me.btnBNF_Receber.Id = 122
        Me.btnBNF_Receber.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.btnBNF_Receber.Name = "btnBNF_Receber"
        '
        'btnBNF_TEF
        '
        Me.btnBNF_TEF.Caption = "TEF"
        Me.btnBNF_TEF.Id = 123
        Me.btnBNF_TEF.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnBNF_TEF.Name = "btnBNF_TEF"
        '
        'BarMenuDispedicio
        '
        Me.BarMenuDispedicio.Caption = "Baixa de Desperdícios"
        Me.BarMenuDispedicio.Id = 121
        Me.BarMenuDispedicio.Name = "BarMenuDispedicio"
        '
        'btnMenuImprimirSaldoFidelidade
        '
        Me.btnMenuImprimirSaldoFidelidade.Caption = "Imprimir Saldo Fidelidade"
        Me.btnMenuImprimirSaldoFidelidade.Id = 125
        Me.btnMenuImprimirSaldoFidelidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnMenuImprimirSaldoFidelidade.Name = "btnMenuImprimirSaldoFidelidade"
        '
        'btnMenuFidelidadeWeb
        '
        Me.btnMenuFidelidadeWeb.Caption = "Fidelidade Web"
        Me.btnMenuFidelidadeWeb.Id = 127
        Me.btnMenuFidelidadeWeb.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.btnMenuFidelidadeWeb.Name = "btnMenuFidelidadeWeb"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Troca de Tela"
        Me.BarSubItem1.Id = 128
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaBalcao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartaoTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesaTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaBalcaoTouch)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnMenuTelaCartao
        '
        Me.btnMenuTelaCartao.Caption = "Tela de Cartão"
        Me.btnMenuTelaCartao.Id = 81
        Me.btnMenuTelaCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F10))
        Me.btnMenuTelaCartao.Name = "btnMenuTelaCartao"
        '
        'btnMenuTelaMesa
        '
        Me.btnMenuTelaMesa.Caption = "Tela de Mesa"
        Me.btnMenuTelaMesa.Id = 82
        Me.btnMenuTelaMesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F11))
        Me.btnMenuTelaMesa.Name = "btnMenuTelaMesa"
        '
        'btnMenuTelaBalcao
        '
        Me.btnMenuTelaBalcao.Caption = "Tela de Balcão"
        Me.btnMenuTelaBalcao.Id = 84
        Me.btnMenuTelaBalcao.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.F12))
        Me.btnMenuTelaBalcao.Name = "btnMenuTelaBalcao"
        '
        'btnMenuTelaCartaoTouch
        '
        Me.btnMenuTelaCartaoTouch.Caption = "Tela de Cartão Touch"
        Me.btnMenuTelaCartaoTouch.Id = 129
        Me.btnMenuTelaCartaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys))
        Me.btnMenuTelaCartaoTouch.Name = "btnMenuTelaCartaoTouch"
        '
        'btnMenuTelaMesaTouch
        '
        Me.btnMenuTelaMesaTouch.Caption = "Tela de Mesa Touch"
        Me.btnMenuTelaMesaTouch.Id = 130
        Me.btnMenuTelaMesaTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnMenuTelaMesaTouch.Name = "btnMenuTelaMesaTouch"
        '
        'btnMenuTelaBalcaoTouch
        '
        Me.btnMenuTelaBalcaoTouch.Caption = "Tela de Balcão Touch"
        Me.btnMenuTelaBalcaoTouch.Id = 131
        Me.btnMenuTelaBalcaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnMenuTelaBalcaoTouch.Name = "btnMenuTelaBalcaoTouch"
        '
        'btnMenuCaixa
        '
        Me.btnMenuCaixa.Caption = "&Caixa"
        Me.btnMenuCaixa.Id = 21
        Me.btnMenuCaixa.ImageIndex = 2
        Me.btnMenuCaixa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMapaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Cupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Ultimo_Recebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuResumo_Movimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Caixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReimprimeCaixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos_Hora), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Caixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Cupons), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSangria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTroco_Extra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControle_Entregadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaPedidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaResumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCardapio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetiradaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalReducaoZ), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaixaRelatorioComissoesECF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuInutilizarNotasNFCe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaEnvioPontoPendente)})
        Me.btnMenuCaixa.Name = "btnMenuCaixa"
        Me.btnMenuCaixa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMapaEntrega
        '
        Me.btnMapaEntrega.Caption = "Mapa de Entregas"
        Me.btnMapaEntrega.Id = 42
        Me.btnMapaEntrega.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.btnMapaEntrega.Name = "btnMapaEntrega"
        '
        'btnMenuCancela_Ultimo_Cupom
        '
        Me.btnMenuCancela_Ultimo_Cupom.Caption = "Cancela Último Cupom"
        Me.btnMenuCancela_Ultimo_Cupom.Id = 43
        Me.btnMenuCancela_Ultimo_Cupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.btnMenuCancela_Ultimo_Cupom.Name = "btnMenuCancela_Ultimo_Cupom"
        '
        'btnMenuVisualizaRecebimentos
        '
        Me.btnMenuVisualizaRecebimentos.Caption = "Visualiza Todos os Recebimentos no Caixa"
        Me.btnMenuVisualizaRecebimentos.Id = 44
        Me.btnMenuVisualizaRecebimentos.Name = "btnMenuVisualizaRecebimentos"
        '
        'btnMenuVisualiza_Ultimo_Recebimento
        '
        Me.btnMenuVisualiza_Ultimo_Recebimento.Caption = "Visualiza Último Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Id = 45
        Me.btnMenuVisualiza_Ultimo_Recebimento.Name = "btnMenuVisualiza_Ultimo_Recebimento"
        '
        'btnMenuResumo_Movimento
        '
        Me.btnMenuResumo_Movimento.Caption = "Resumo de Movimentos (Mesas em Aberto)"
        Me.btnMenuResumo_Movimento.Id = 47
        Me.btnMenuResumo_Movimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.btnMenuResumo_Movimento.Name = "btnMenuResumo_Movimento"
        Me.btnMenuResumo_Movimento.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'btnMenuFechamento_Caixa
        '
        Me.btnMenuFechamento_Caixa.Caption = "Fechamento de Caixa"
        Me.btnMenuFechamento_Caixa.Id = 48
        Me.btnMenuFechamento_Caixa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.btnMenuFechamento_Caixa.Name = "btnMenuFechamento_Caixa"
        '
        'btnMenuReimprimeCaixas
        '
        Me.btnMenuReimprimeCaixas.Caption = "Reimprime Fechamentos Antigos"
        Me.btnMenuReimprimeCaixas.Id = 117
        Me.btnMenuReimprimeCaixas.Name = "btnMenuReimprimeCaixas"
        '
        'btnMenuVisualiza_Produtos_Vendidos
        '
        Me.btnMenuVisualiza_Produtos_Vendidos.Caption = "Visualiza Produtos Vendidos (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos.Id = 50
        Me.btnMenuVisualiza_Produtos_Vendidos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Produtos_Vendidos.Name = "btnMenuVisualiza_Produtos_Vendidos"
        '
        'btnMenuVisualiza_Produtos_Vendidos_Hora
        '
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Caption = "Visualiza Produtos Vendidos por Hora (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Id = 51
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Name = "btnMenuVisualiza_Produtos_Vendidos_Hora"
        '
        'btnMenuVisualiza_Caixas
        '
        Me.btnMenuVisualiza_Caixas.Caption = "Visualiza Recebimento (Todos os Caixas)"
        Me.btnMenuVisualiza_Caixas.Id = 52
        Me.btnMenuVisualiza_Caixas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Caixas.Name = "btnMenuVisualiza_Caixas"
        '
        'btnMenuVisualiza_Cupons
        '
        Me.btnMenuVisualiza_Cupons.Caption = "Visualiza Cupons (Somente de Caixas Fechados)"
        Me.btnMenuVisualiza_Cupons.Id = 53
        Me.btnMenuVisualiza_Cupons.Name = "btnMenuVisualiza_Cupons"
        '
        'btnMenuSangria
        '
        Me.btnMenuSangria.Caption = "Sangria"
        Me.btnMenuSangria.Id = 54
        Me.btnMenuSangria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnMenuSangria.Name = "btnMenuSangria"
        '
        'btnMenuTroco_Extra
        '
        Me.btnMenuTroco_Extra.Caption = "Troco Extra"
        Me.btnMenuTroco_Extra.Id = 55
        Me.btnMenuTroco_Extra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnMenuTroco_Extra.Name = "btnMenuTroco_Extra"
        '
        'btnMenuControle_Entregadores
        '
        Me.btnMenuControle_Entregadores.Caption = "Controle de Entregadores"
        Me.btnMenuControle_Entregadores.Id = 118
        Me.btnMenuControle_Entregadores.Name = "btnMenuControle_Entregadores"
        '
        'btnMenuVisualizaPedidos
        '
        Me.btnMenuVisualizaPedidos.Caption = "Visualiza Pedidos (Abertos e Recebidos)"
        Me.btnMenuVisualizaPedidos.Id = 119
        Me.btnMenuVisualizaPedidos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.btnMenuVisualizaPedidos.Name = "btnMenuVisualizaPedidos"
        '
        'btnMenuVisualizaResumo
        '
        Me.btnMenuVisualizaResumo.Caption = "Visualiza Resumo de Movimento"
        Me.btnMenuVisualizaResumo.Id = 61
        Me.btnMenuVisualizaResumo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys))
        Me.btnMenuVisualizaResumo.Name = "btnMenuVisualizaResumo"
        '
        'btnMenuCardapio
        '
        Me.btnMenuCardapio.Caption = "Consulta Preços e Código"
        Me.btnMenuCardapio.Id = 59
        Me.btnMenuCardapio.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuCardapio.Name = "btnMenuCardapio"
        '
        'btnMenuRetiradaCaixa
        '
        Me.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa"
        Me.btnMenuRetiradaCaixa.Id = 62
        Me.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa"
        '
        'btnMenuFiscalReducaoZ
        '
        Me.btnMenuFiscalReducaoZ.Caption = "Redução Z"
        Me.btnMenuFiscalReducaoZ.Id = 63
        Me.btnMenuFiscalReducaoZ.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.btnMenuFiscalReducaoZ.Name = "btnMenuFiscalReducaoZ"
        '
        'btnMenuCaixaRelatorioComissoesECF
        '
        Me.btnMenuCaixaRelatorioComissoesECF.Caption = "Relatório de Comissões no ECF"
        Me.btnMenuCaixaRelatorioComissoesECF.Id = 120
        Me.btnMenuCaixaRelatorioComissoesECF.Name = "btnMenuCaixaRelatorioComissoesECF"
        '
        'btnMenuInutilizarNotasNFCe
        '
        Me.btnMenuInutilizarNotasNFCe.Caption = "Inutilizar Notas NFC-e"
        Me.btnMenuInutilizarNotasNFCe.Id = 124
        Me.btnMenuInutilizarNotasNFCe.Name = "btnMenuInutilizarNotasNFCe"
        '
        'btnMenuVisualizaEnvioPontoPendente
        '
        Me.btnMenuVisualizaEnvioPontoPendente.Caption = "Visualiza Envio de Ponto Pendente (Todos os Caixas)"
        Me.btnMenuVisualizaEnvioPontoPendente.Id = 126
        Me.btnMenuVisualizaEnvioPontoPendente.Name = "btnMenuVisualizaEnvioPontoPendente"
        '
        'btnMenuAssinadas
        '
        Me.btnMenuAssinadas.Caption = "&Assinadas"
        Me.btnMenuAssinadas.Id = 22
        Me.btnMenuAssinadas.ImageIndex = 4
        Me.btnMenuAssinadas.Name = "btnMenuAssinadas"
        Me.btnMenuAssinadas.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "Cadastro&s"
        Me.btnMenuCadastros.Id = 23
        Me.btnMenuCadastros.ImageIndex = 5
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Produtos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Tickets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Cartoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Funcionarios), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Clientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Observacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Motivos_Cancelamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Grupo_Subgrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Descontos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Ruas_CEP)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastro_Produtos
        '
        Me.btnMenuCadastro_Produtos.Caption = "Cadastro de Produtos"
        Me.btnMenuCadastro_Produtos.Id = 32
        Me.btnMenuCadastro_Produtos.Name = "btnMenuCadastro_Produtos"
        '
        'btnMenuCadastro_Tickets
        '
        Me.btnMenuCadastro_Tickets.Caption = "Cadastro de Tickets"
        Me.btnMenuCadastro_Tickets.Id = 33
        Me.btnMenuCadastro_Tickets.Name = "btnMenuCadastro_Tickets"
        '
        'btnMenuCadastro_Cartoes
        '
        Me.btnMenuCadastro_Cartoes.Caption = "Cadastro de Cartões"
        Me.btnMenuCadastro_Cartoes.Id = 34
        Me.btnMenuCadastro_Cartoes.Name = "btnMenuCadastro_Cartoes"
        '
        'btnMenuCadastro_Funcionarios
        '
        Me.btnMenuCadastro_Funcionarios.Caption = "Cadastro de Funcionários"
        Me.btnMenuCadastro_Funcionarios.Id = 35
        Me.btnMenuCadastro_Funcionarios.Name = "btnMenuCadastro_Funcionarios"
        '
        'btnMenuCadastro_Clientes
        '
        Me.btnMenuCadastro_Clientes.Caption = "Cadastro de Clientes"
        Me.btnMenuCadastro_Clientes.Id = 36
        Me.btnMenuCadastro_Clientes.Name = "btnMenuCadastro_Clientes"
        '
        'btnMenuCadastro_Observacoes
        '
        Me.btnMenuCadastro_Observacoes.Caption = "Cadastro de Observações"
        Me.btnMenuCadastro_Observacoes.Id = 37
        Me.btnMenuCadastro_Observacoes.Name = "btnMenuCadastro_Observacoes"
        '
        'btnMenuCadastro_Motivos_Cancelamento
        '
        Me.btnMenuCadastro_Motivos_Cancelamento.Caption = "Cadastro de Motivos de Cancelamento"
        Me.btnMenuCadastro_Motivos_Cancelamento.Id = 38
        Me.btnMenuCadastro_Motivos_Cancelamento.Name = "btnMenuCadastro_Motivos_Cancelamento"
        '
        'btnMenuCadastro_Grupo_Subgrupo
        '
        Me.btnMenuCadastro_Grupo_Subgrupo.Caption = "Cadastro de Grupos / Subgrupos"
        Me.btnMenuCadastro_Grupo_Subgrupo.Id = 39
        Me.btnMenuCadastro_Grupo_Subgrupo.Name = "btnMenuCadastro_Grupo_Subgrupo"
        '
        'btnMenuCadastro_Descontos
        '
        Me.btnMenuCadastro_Descontos.Caption = "Cadastro de Desconto"
        Me.btnMenuCadastro_Descontos.Id = 40
        Me.btnMenuCadastro_Descontos.Name = "btnMenuCadastro_Descontos"
        '
        'btnMenuCadastro_Ruas_CEP
        '
        Me.btnMenuCadastro_Ruas_CEP.Caption = "Cadastro de Ruas e CEP"
        Me.btnMenuCadastro_Ruas_CEP.Id = 41
        Me.btnMenuCadastro_Ruas_CEP.Name = "btnMenuCadastro_Ruas_CEP"
        '
        'btnMenuConfiguracoes
        '
        Me.btnMenuConfiguracoes.Caption = "Co&nfigurações"
        Me.btnMenuConfiguracoes.Id = 24
        Me.btnMenuConfiguracoes.ImageIndex = 3
        Me.btnMenuConfiguracoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoLicenca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoSobre)})
        Me.btnMenuConfiguracoes.Name = "btnMenuConfiguracoes"
        Me.btnMenuConfiguracoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConfiguracaoGeral
        '
        Me.btnMenuConfiguracaoGeral.Caption = "Geral"
        Me.btnMenuConfiguracaoGeral.Id = 25
        Me.btnMenuConfiguracaoGeral.Name = "btnMenuConfiguracaoGeral"
        Me.btnMenuConfiguracaoGeral.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'btnMenuConfiguracaoBNF
        '
        Me.btnMenuConfiguracaoBNF.Caption = "BNF"
        Me.btnMenuConfiguracaoBNF.Id = 28
        Me.btnMenuConfiguracaoBNF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFNumero), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFDesbloqueio)})
        Me.btnMenuConfiguracaoBNF.Name = "btnMenuConfiguracaoBNF"
        '
        'btnMenuConfiguracaoBNFNumero
        '
        Me.btnMenuConfiguracaoBNFNumero.Caption = "Ajustar Numeração do Bloco"
        Me.btnMenuConfiguracaoBNFNumero.Id = 29
        Me.btnMenuConfiguracaoBNFNumero.Name = "btnMenuConfiguracaoBNFNumero"
        '
        'btnMenuConfiguracaoBNFDesbloqueio
        '
        Me.btnMenuConfiguracaoBNFDesbloqueio.Caption = "Desbloquear Numeração Atual"
        Me.btnMenuConfiguracaoBNFDesbloqueio.Id = 30
        Me.btnMenuConfiguracaoBNFDesbloqueio.Name = "btnMenuConfiguracaoBNFDesbloqueio"
        '
        'btnMenuConfiguracaoLicenca
        '
        Me.btnMenuConfiguracaoLicenca.Caption = "Licenças"
        Me.btnMenuConfiguracaoLicenca.Id = 27
        Me.btnMenuConfiguracaoLicenca.Name = "btnMenuConfiguracaoLicenca"
        '
        'btnMenuConfiguracaoSobre
        '
        Me.btnMenuConfiguracaoSobre.Caption = "Sobre"
        Me.btnMenuConfiguracaoSobre.Id = 31
        Me.btnMenuConfiguracaoSobre.Name = "btnMenuConfiguracaoSobre"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 572)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 535)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraNomeProprietario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 37)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(794, 36)
        Me.lblBarraNomeProprietario.TabIndex = 477
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'lblRespostaTEF
        '
        Me.lblRespostaTEF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRespostaTEF.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRespostaTEF.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblRespostaTEF.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRespostaTEF.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRespostaTEF.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRespostaTEF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRespostaTEF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRespostaTEF.Location = New System.Drawing.Point(8, 252)
        Me.lblRespostaTEF.Name = "lblRespostaTEF"
        Me.lblRespostaTEF.Size = New System.Drawing.Size(786, 36)
        Me.lblRespostaTEF.TabIndex = 498
        Me.lblRespostaTEF.Text = "Resposta TEF"
        Me.lblRespostaTEF.Visible = False
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.White
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(96, 340)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(404, 32)
        Me.lblAguarde.TabIndex = 511
        Me.lblAguarde.Text = "Aguarde, verificando a loja..."
        Me.lblAguarde.Visible = False
        '
        'lblAguarde2
        '
        Me.lblAguarde2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAguarde2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde2.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde2.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde2.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde2.Location = New System.Drawing.Point(54, 336)
        Me.lblAguarde2.Name = "lblAguarde2"
        Me.lblAguarde2.Size = New System.Drawing.Size(704, 51)
        Me.lblAguarde2.TabIndex = 512
        Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
        Me.lblAguarde2.Visible = False
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtVersaoAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVersaoAtual.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtVersaoAtual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVersaoAtual.Location = New System.Drawing.Point(0, 0)
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.Size = New System.Drawing.Size(391, 20)
        Me.txtVersaoAtual.TabIndex = 513
        Me.txtVersaoAtual.Text = "F3 - Imprime  |  F4 - Último Pedido  |  F5 - Recebe  |  F8 - Cancela Operação  |  " & _
            "(-) Cancela Último"
        '
        'txtHora
        '
        Me.txtHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtHora.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtHora.Location = New System.Drawing.Point(690, 0)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(104, 20)
        Me.txtHora.TabIndex = 516
        Me.txtHora.Text = "Hora"
        '
        'txtOperador
        '
        Me.txtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperador.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtOperador.Location = New System.Drawing.Point(511, 0)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(179, 20)
        Me.txtOperador.TabIndex = 515
        Me.txtOperador.Text = "USUARIO MASTER"
        '
        'lblOperador
        '
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOperador.Location = New System.Drawing.Point(391, 0)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(120, 20)
        Me.lblOperador.TabIndex = 514
        Me.lblOperador.Text = "Op.:  "
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtVersaoAtual)
        Me.Panel3.Controls.Add(Me.lblOperador)
        Me.Panel3.Controls.Add(Me.txtOperador)
        Me.Panel3.Controls.Add(Me.txtHora)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 552)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(794, 20)
        Me.Panel3.TabIndex = 497
        '
        'Servico21
        '
        Me.Servico21.Credentials = Nothing
        Me.Servico21.Url = "http://ws-host.example:87/wsmisterchefnet/Servico2.asmx"
        Me.Servico21.UseDefaultCredentials = False
        '
        'FRM_Vendas_Entrega
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAguarde2)
        Me.Controls.Add(Me.lblRespostaTEF)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pboxSemMesaCartao)
        Me.Controls.Add(Me.pboxMesaCartaoFechado)
        Me.Controls.Add(Me.pboxMesaCartaoAberto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaCartaoAberto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaCartaoFechado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSemMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxProdutos.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PControl_Cliente.ResumeLayout(False)
        Me.PControl_Cliente.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
