Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary>
    ''' Carrega na tela as configurações do computador escolhido (redeConfig): os campos que atualiza()
    ''' grava, lidos das mesmas tabelas, e as chaves que grava no INI deste computador.
    ''' </summary>
    Private Function telaCarrega() As Boolean
        Dim dr As DataRow
        Try

            dr = LinhaConfiguracao("Configurações Balcao")
            If dr IsNot Nothing Then
                CampoCarrega(chkBalcao_Imprimir_Bar, dr, "Imprimir Bar Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa, dr, "Imprimir Copa Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa2, dr, "Imprimir Copa2 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa3, dr, "Imprimir Copa3 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Cozinha, dr, "Imprimir Cozinha Balcão")
                CampoCarrega(chkBalcao_Gravar_Historico_Cancelamentos_Menos, dr, "Gravar Cancelamentos Histórico F9 Balcão")
                CampoCarrega(chkBalcao_Pedir_Senha_Cancelamentos_F8, dr, "Pedir Senha Cancelamentos F8 Balcão")
                CampoCarrega(chkBalcao_Perguntar_Nomes_Recebimento, dr, "Perguntar Nomes Recebimento Balcão")
                CampoCarrega(chkBalcao_Imprimir_Tickets1a1, dr, "Balcao Imprimir Tickets1a1")
                CampoCarrega(chkBalcao_Nao_Usar_Observacoes, dr, "Balcao Nao Usar Observacoes")
                CampoCarrega(chkBalcao_Imprimir_Todos_Produtos_Relancamento, dr, "Imprimir Todos Produtos no Relançamento")
                CampoCarrega(chkBalcao_Imprimir_Conferencia_ao_Suspender, dr, "Imprimir Conferência de Produtos ao Suspender Balcão")
                CampoCarrega(txtBalcao_Palavra_Chave_Ticket_1_a_1, dr, "Palavra Chave Ticket 1 a 1")
                CampoCarrega(chkBalcao_Bloquear_Pedido_Pendente, dr, "Bloquear Pedido Pendente")
                CampoCarrega(chkBalcao_Digitacao_Codigo_Touch_Screen, dr, "Digitacao por Codigo no Touch")
                CampoCarrega(chkBalcao_Imprimir_Copa4, dr, "Imprimir Copa4 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa5, dr, "Imprimir Copa5 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa6, dr, "Imprimir Copa6 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa7, dr, "Imprimir Copa7 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa8, dr, "Imprimir Copa8 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa9, dr, "Imprimir Copa9 Balcão")
                CampoCarrega(chkBalcao_Imprimir_Copa10, dr, "Imprimir Copa10 Balcão")
                CampoCarrega(chkBalcaoMotivoCancelamentoTouchScreen, dr, "MotivoCancelamentoTouchScreen")
                CampoCarrega(chkBalcao_PedirAtendenteAgente, dr, "PedirAtendenteAgente")
                CampoCarrega(chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento, dr, "Balcao Pedir Dados Consumidor ECF Recebimento")
            End If

            dr = LinhaConfiguracao("Configurações Boqueta")
            If dr IsNot Nothing Then
                CampoCarrega(chkBoqueta_Imprimir_Mesa, dr, "Imprimir Boqueta Mesa")
                CampoCarrega(chkBoqueta_Imprimir_Mesa_Bar, dr, "Imprimir Boqueta Mesa Bar")
                CampoCarrega(chkBoqueta_Imprimir_Mesa_Copa, dr, "Imprimir Boqueta Mesa Copa")
                CampoCarrega(chkBoqueta_Imprimir_Mesa_Cozinha, dr, "Imprimir Boqueta Mesa Cozinha")
                CampoCarrega(chkBoqueta_Imprimir_Mesa_Nenhum, dr, "Imprimir Boqueta Mesa Nenhum")
                CampoCarrega(chkBoqueta_Imprimir_Cartao, dr, "Imprimir Boqueta Cartao")
                CampoCarrega(chkBoqueta_Imprimir_Cartao_Bar, dr, "Imprimir Boqueta Cartao Bar")
                CampoCarrega(chkBoqueta_Imprimir_Cartao_Copa, dr, "Imprimir Boqueta Cartao Copa")
                CampoCarrega(chkBoqueta_Imprimir_Cartao_Cozinha, dr, "Imprimir Boqueta Cartao Cozinha")
                CampoCarrega(chkBoqueta_Imprimir_Cartao_Nenhum, dr, "Imprimir Boqueta Cartao Nenhum")
                CampoCarrega(chkBoqueta_Imprimir_Balcao, dr, "Imprimir Boqueta Balcao")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Bar, dr, "Imprimir Boqueta Balcao Bar")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Copa, dr, "Imprimir Boqueta Balcao Copa")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Cozinha, dr, "Imprimir Boqueta Balcao Cozinha")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Nenhum, dr, "Imprimir Boqueta Balcao Nenhum")
                CampoCarrega(chkBoqueta_Imprimir_Entrega, dr, "Imprimir Boqueta Entrega")
                CampoCarrega(chkBoqueta_Imprimir_Entrega_Bar, dr, "Imprimir Boqueta Entrega Bar")
                CampoCarrega(chkBoqueta_Imprimir_Entrega_Copa, dr, "Imprimir Boqueta Entrega Copa")
                CampoCarrega(chkBoqueta_Imprimir_Entrega_Cozinha, dr, "Imprimir Boqueta Entrega Cozinha")
                CampoCarrega(chkBoqueta_Imprimir_Entrega_Nenhum, dr, "Imprimir Boqueta Entrega Nenhum")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Fiscal, dr, "Imprimir Boqueta Balcao Fiscal")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Fiscal_Bar, dr, "Imprimir Boqueta Balcao Fiscal Bar")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Fiscal_Copa, dr, "Imprimir Boqueta Balcao Fiscal Copa")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha, dr, "Imprimir Boqueta Balcao Fiscal Cozinha")
                CampoCarrega(chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum, dr, "Imprimir Boqueta Balcao Fiscal Nenhum")
            End If

            dr = LinhaConfiguracao("Configurações Cartão")
            If dr IsNot Nothing Then
                CampoCarrega(chkCartao_Cobrar_Consumacao, dr, "Cobrar Consumação")
                CampoCarrega(txtCartao_Consumacao_Homem, dr, "Valor Consumação Homem")
                CampoCarrega(txtCartao_Consumacao_Mulher, dr, "Valor Consumação Mulher")
                CampoCarrega(txtCartao_Valor_Limite, dr, "Valor Limite Homem")
                CampoCarrega(chkCartao_Cadastro_Portaria, dr, "Cadastro de Portaria")
                CampoCarrega(chkCartao_Necessario_Gerar_Cartoes, dr, "Necessário Gerar Cartões")
                CampoCarrega(chkCartao_Ingresso_Obrigatorio_Portaria, dr, "Ingresso Obrigatório Portaria")
                CampoCarrega(chkCartao_Gerar_Cartoes_Automatico, dr, "Gerar Cartão Automático")
                CampoCarrega(chkCartao_Validar_Cartao_Micro_Terminal, dr, "Liberar Micro Terminal")
                CampoCarrega(chkCartao_Nomes_Recebimento, dr, "Exibir Nomes Recebimento")
                CampoCarrega(chkCartao_Bloquear_Apos_Venda, dr, "Bloquear Cartão Após Venda")
                CampoCarrega(chkCartao_Cadastrar_Clientes_Mala_Direta, dr, "Cadastrar Mala Direta")
                CampoCarrega(chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao, dr, "Não Cobrar Serviço Abaixo Consumação")
                CampoCarrega(chkCartao_NaoExibir_Total, dr, "Não Exibir Total Cartão")
                CampoCarrega(chkCartao_Entrar_NoMapa_Sem_Perguntar, dr, "Entrar Mapa Sem Perguntar")
                CampoCarrega(chkCartao_Entregar_NaMesa, dr, "Entregar na Mesa")
                CampoCarrega(txtCartao_Happy_Hour_Inicio, dr, "Happy Hour Inicio")
                CampoCarrega(txtCartao_Happy_Hour_Fim, dr, "Happy Hour Fim")
                CampoCarrega(chkCartao_Consumacao_Individual, dr, "Consumação Individual por Cartão")
                CampoCarrega(chkCartao_Foto_Portaria, dr, "Foto Portaria")
                CampoCarrega(chkCartao_Enter_Para_Agrupamento, dr, "Enter Para Agrupamento")
                CampoCarrega(chkCartao_Imprimir_FreePass, dr, "Imprimir Free Pass")
                CampoCarrega(txtCartao_Palavra_Chave_FrePass, dr, "Palavra Chave Free Pass")
                CampoCarrega(chkCartao_RG_Obrigatorio, dr, "RG Obrigatório Portaria")
                CampoCarrega(chkCartao_Cobrar_Servico_Sobre_Consumacao, dr, "Cobrar Serviço Sobre Consumação Mínima")
                CampoCarrega(chkCartao_Imprimir_Nome_Cliente_Ponto_Producao, dr, "Imprimir Nome Cliente no Ponto Produção")
                CampoCarrega(chkCartao_Pre_Pago, dr, "Cartão Pré Pago")
                CampoCarrega(chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago, dr, "Limpar Cadastro Portaria no Abatimento Pré Pago")
                CampoCarrega(chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago, dr, "Imprimir Conferência no Recebimento Pré Pago")
                CampoCarrega(chkCartao_Busca_Telefone_Portaria, dr, "Busca Por Telefone na Portaria")
                CampoCarrega(chkCartao_Happy_Hour_Habilitado, dr, "Happy Hour Ativado")
                CampoCarrega(chkCartao_Controle_Menor_Idade, dr, "Controle de Menor Idade")
            End If

            dr = LinhaConfiguracao("Configurações Conta")
            If dr IsNot Nothing Then
                CampoCarrega(chkConta_Imprimir_Comprovante_Pagamento, dr, "Imprimir Comprovante Pagamento")
                CampoCarrega(chkConta_Receber_Sem_Imprimir_Produtos, dr, "Permitir Receber Sem Imprimir Produtos")
                CampoCarrega(chkConta_Receber_Sem_Impressao_DeConferencia, dr, "Permitir Receber Sem Imprimir Conferência")
                CampoCarrega(chkConta_Frase_Servico_NaoObrigatoria, dr, "Imprimir Frase Serviço Não Obrigatório")
                CampoCarrega(chkConta_Imprimir_Produtos_Preco_Zero, dr, "Imprimir Produtos Preço Zero")
                CampoCarrega(chkConta_Exibir_Fracoes_Conta, dr, "Exibir Frações na Conta")
                CampoCarrega(chkConta_Fechar_Para_Operador, dr, "Fechar Conta  Operador")
                CampoCarrega(chkConta_Exibir_Todos_Atendentes_NaConta, dr, "Exibir Todos Atendentes na Conta")
                CampoCarrega(chkConta_Senha_Para_Fechar_F6, dr, "Senha para Fechar F6")
                CampoCarrega(chkConta_Imprimir_Tempo_Permanencia, dr, "Exibir Tempo Permanência")
                CampoCarrega(chkConta_Exibir_Msg_Troco, dr, "Exibir Mensagem Troco")
                CampoCarrega(chkConta_Imprimir_Via_Cliente_Conta_Assinada, dr, "Imprimir Via Cliente Conta Assinada")
                CampoCarrega(chkConta_Pedir_Dados_Cheque, dr, "Pedir Dados Cheque")
                CampoCarrega(txtConta_Numero_Pessoas_Padrao, dr, "Número Pessoas Padrão Conta")
                CampoCarrega(chkConta_Contra_Vale_Obrigatorio, dr, "Contra Vale Obrigatório")
                CampoCarrega(txtConta_Valor_Minimo_Contra_Vale, dr, "Valor Mínimo Contra Vale")
                CampoCarrega(txtConta_Maximo_Repique, dr, "Máximo Valor Repique")
                CampoCarrega(chkConta_NaoPermitir_Fechamento_F4, dr, "Não Permitir Fechamento F4")
                CampoCarrega(chkConta_NaoPermitir_Fechamento_F5, dr, "Não Permitir Fechamento F5")
                CampoCarrega(chkConta_Pedir_Senha_Reabertura, dr, "Pedir Senha Reabertura de Conta")
                CampoCarrega(chkConta_Imprimir_Primeiro_Pedido, dr, "Exibir Primeiro Pedido")
                CampoCarrega(chkConta_Imprime_Produto_2_Linha, dr, "Imprime Produto 2 Linhas")
                CampoCarrega(chkConta_Imprime_Cupom_Senha_Expandido, dr, "Imprime Cupom Como Senha Expandido")
                CampoCarrega(chkConta_Imprime_Observacao_Produto, dr, "Imprime Observacao do Produto")
                CampoCarrega(chkConta_Alertar_Repique_Dinheiro, dr, "Alertar Repique Dinheiro")
                CampoCarrega(chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao, dr, "PerguntarDesejaImprimirProdutosPontoProducao")
                CampoCarrega(chkConta_Imprimir_Valores_Na_Conferencia_De_Conta, dr, "ImprimirValoresConferenciaConta")
                CampoCarrega(chkImprimirSomenteNomeESaldoParaRecebimentoAssinada, dr, "ImprimirSomenteNomeESaldoParaRecebimentoAssinada")
            End If

            dr = LinhaConfiguracao("Configurações Compras")
            If dr IsNot Nothing Then
                CampoCarrega(chkCompras_Enviar_Pedido_Email, dr, "Enviar Pedido Email")
                CampoCarrega(chkCompras_Atualizar_Preco_Custo_Compostos, dr, "Atualizar Custo dos Produtos Compostos")
            End If

            dr = LinhaConfiguracao("Configurações Controles")
            If dr IsNot Nothing Then
                CampoCarrega(chkControle_Nao_Usar_Mesas, dr, "Não Usar Tela Mesas")
                CampoCarrega(chkControle_Nao_Usar_Cartao, dr, "Não Usar Tela Cartão")
                CampoCarrega(chkControle_Nao_Usar_Balcao, dr, "Não Usar Tela Balcão")
                CampoCarrega(chkControle_Nao_Usar_Delivery, dr, "Não Usar Tela Delivery")
                CampoCarrega(chkControle_Fidelidade, dr, "Controle de Fidelidade")
                CampoCarrega(chkControle_Exibir_Mensagem_Assinada_Bloqueada, dr, "Exibir Mensagem Pendura Bloqueada Delivery")
                CampoCarrega(chkControle_Usar_Busca_Cliente_Loja, dr, "Usar Busca de Cliente por Loja")
                CampoCarrega(chkControle_Copia_Dados_Local, dr, "Copia Dados Local")
                CampoCarrega(chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos, dr, "Fornecedor Obrigatório no Cadastro de Produtos")
                CampoCarrega(chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto, dr, "Permitir Alterar Preço Compra Produto Composto")
                CampoCarrega(chkControle_Senha_Teclado_Virtual, dr, "senha_teclado_virtual")
                CampoCarrega(chkControle_Contabilizar_Ticket_Medio_Produto, dr, "contabilizar_ticket_medio_produto")
                CampoCarrega(chkControle_Ticket_Medio_Na_Tela, dr, "ticket_medio_na_tela")
                CampoCarrega(chkGeraBlocoHMensal, dr, "GeraBlocoHMensal")
                CampoCarrega(chkGeraBlocoHFev, dr, "GeraBlocoHFev")
                CampoCarrega(chkControle_Solicitar_Sangria, dr, "Solicitar_Sangria")
                CampoCarrega(txtControle_Valor_Sangria, dr, "Valor_Sangria")
                CampoCarrega(chkLancarDespedicioCancelamentoItem, dr, "LancarDespedicioCancelamentoItem")
                CampoCarrega(chkBaixarDespedicioFechamentoCaixa, dr, "BaixarDespedicioFechamentoCaixa")
                CampoCarrega(chkControle_Receber_Com_Enter_telas_Touch, dr, "Teclado_Virtual_Para_Buscar_Cliente_Assinada")
                CampoCarrega(chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal, dr, "Adicionar_Cliente_Assinada_com_Tecla_Enter")
                CampoCarrega(chkEntradaMercadoriaBaixarXMLNFe, dr, "Receber_Com_Enter_telas_Touch")
                CampoCarrega(chkEntradaMercadoriaValidarNFeOnline, dr, "ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal")
            End If

            dr = LinhaConfiguracao("Configurações Financeiro")
            If dr IsNot Nothing Then
                CampoCarrega(chkFinanceiro_Usar_Controle, dr, "Usar Controle Financeiro")
            End If

            dr = LinhaConfiguracao("Configurações Periféricos")
            If dr IsNot Nothing Then
                CampoCarrega(chkPerifericos_Imprimir_Conferencia_Produtos, dr, "Imprimir Conferência Produtos")
                CampoCarrega(chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom, dr, "Não Imprimir Código Interno Cupom")
                CampoCarrega(cbPerifericos_Modelo_ECF, dr, "Modelo ECF")
                CampoCarrega(cbPerifericos_Modelo_Gaveta, dr, "Modelo Gaveta")
                CampoCarrega(chkPerifericos_Controle_Abertura_Gaveta, dr, "Controle Abertura Gaveta")
                CampoCarrega(cbPerifericos_Serial_Display_Torre, dr, "Serial Display Torre Cliente")
                CampoCarrega(cbPerifericos_PinPad_Pendura, dr, "Modelo PinPad Pendura")
                CampoCarrega(cbPerifericos_Etiqueta_Balanca, dr, "Modelo Etiqueta Balança")
                CampoCarrega(txtPerifericos_Caminho_TEF_Discado, dr, "Caminho TEF Discado")
                CampoCarrega(txtPerifericos_Vias_TEF, dr, "Número Vias TEF")
                CampoCarrega(chkPerifericos_TEF_Varios_Cupons_Cartao, dr, "Dividir Vários Cupons Para Cartão Crédito")
                CampoCarrega(cbPerifericos_Serial_PinPad_Pendura, dr, "Serial PinPad Pendura")
                CampoCarrega(cbPerifericos_Balanca_Serial, dr, "Balança Porta Serial")
                CampoCarrega(cbPerifericos_Balanca_Bits_Segundo, dr, "Balança Bits por Segundo")
                CampoCarrega(cbPerifericos_Balanca_Paridade, dr, "Balança Paridade")
                CampoCarrega(cbPerifericos_Balanca_Bits_Dados, dr, "Balança Bits de Dados")
                CampoCarrega(cbPerifericos_Balanca_Bits_Parada, dr, "Balança Bits de Parada")
                CampoCarrega(chkPerifericos_Senha_Abertura_Gaveta, dr, "Senha Abertura Gaveta")
                CampoCarrega(txtPerifericos_Caminho_TEF_Hipercard, dr, "Caminho TEF Hipercard")
                CampoCarrega(txtIPServidorTEF, dr, "IPServidorTEF")
                CampoCarrega(txtCodigoEmpresaTEF, dr, "CodigoEmpresaTEF")
                CampoCarrega(txtCaminhoArquivoIntegracaoCatraca, dr, "CaminhoArquivoIntegracaoCatraca")
                CampoCarrega(txtMascaraIntegracaoCatraca, dr, "MascaraIntegracaoCatraca")
            End If

            dr = LinhaConfiguracao("Configurações Vendas")
            If dr IsNot Nothing Then
                CampoCarrega(chkVendas_Cobrar_Servico, dr, "Cobrar Serviço")
                CampoCarrega(txtVendas_Valor_Servico, dr, "Valor Serviço")
                CampoCarrega(chkVendas_Pedir_Atendente, dr, "Pedir Atendente")
                CampoCarrega(chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior, dr, "Cobrar Frações Pelo Preço Maior")
                CampoCarrega(chkVendas_Enter_Para_Cardapio, dr, "Enter Para Cardápio")
                CampoCarrega(chkVendas_Nao_Imprimir_ProdutosF3, dr, "Não Imprimir Produtos F3")
                CampoCarrega(chkVendas_Ocultar_Detalhes_Mapa, dr, "Ocultar Detalhes Mapa")
                CampoCarrega(chkVendas_Bloquear_Enter_Mapa, dr, "Bloquear Enter Para Mapa")
                CampoCarrega(chkVendas_Controle_Tablita, dr, "Controle de Tablita")
                CampoCarrega(chkVendas_Baixar_Estoque_OnLine, dr, "Baixar Estoque On Line")
                If dr.Table.Columns.Contains("Busca Padrão Pendura") AndAlso Not IsDBNull(dr("Busca Padrão Pendura")) Then cbVendas_Busca_Padrao_Pedura.SelectedIndex = CInt(dr("Busca Padrão Pendura"))
                CampoCarrega(chkVendas_Senha_Para_Cortesia, dr, "Senha Para Cortesia")
                CampoCarrega(txtVendas_Texto_Servico, dr, "Texto Serviço")
                CampoCarrega(chkVendas_Checar_Importacao_Tabela_Precos, dr, "Checar Importação Tabela Produtos")
                CampoCarrega(chkVendas_Checar_Importacao_Clientes, dr, "Checar Importação Clientes")
                CampoCarrega(chkVendas_Usar_Observacao_Por_Subgrupo, dr, "Usar Observações por Subgrupo")
                CampoCarrega(chkVendas_Imprimir_Comprovante_Transferencia_Mesa, dr, "Imprimir Comprovante de Transferência de Item")
                CampoCarrega(chkVendas_Pedir_Senha_Transferencia_Item, dr, "Pedir Senha para Transferência de Item")
                CampoCarrega(chkVendas_Tecla_Atalho_Sem_Quantidade, dr, "Tecla de Atalho sem Quantidade")
                CampoCarrega(chkVendas_Nao_Carrega_Ultimo_Atendente, dr, "Não Carrega Ultimo Atendente")
                CampoCarrega(chkVendas_Pede_Senha_Atendente, dr, "Pede Senha do Atendente")
                CampoCarrega(chkVendas_Trazer_Itens_Como_Transferidos, dr, "Trazer Itens Como Transferidos")
                CampoCarrega(chkVendas_Imprimir_Comprovante_Cancelamento_F9, dr, "Imprimir Comprovante Cancelamento F9")
                CampoCarrega(chkVendas_Desconto_Padrao_Somente_Subtotal, dr, "Aplicar Desconto Padrão Somente Subtotal")
                CampoCarrega(chkVendas_Optar_Por_Repique, dr, "Optar Por Repique")
                CampoCarrega(chkVendas_RS_Obriga_ID_Consumidor, dr, "RS_Obriga_ID_Consumidor")
                CampoCarrega(chkPedirSomenteCPF, dr, "PedirSomenteCPF")
                CampoCarrega(chkVendas_GravarServicoComoProduto, dr, "GravarServicoComoProduto")
                CampoCarrega(chkVendas_Impressao_Pendente, dr, "ImpressaoPendente")
            End If

            dr = LinhaConfiguracao("Configurações Fechamento Caixa")
            If dr IsNot Nothing Then
                CampoCarrega(chkCaixa_Manter_Vendas_Local, dr, "Manter Vendas Local")
                CampoCarrega(chkCaixa_Baixar_Estoque_Local, dr, "Baixar Estoque Local")
                CampoCarrega(chkCaixa_FTP, dr, "FTP")
                CampoCarrega(chkCaixa_Arquivo, dr, "Arquivo")
                CampoCarrega(chkCaixa_Nao_Visualizar_Fechamento, dr, "Não Visualizar Fechamento")
                CampoCarrega(chkCaixa_Atualizar_Preco_Compra_Central, dr, "Atualizar Preço de Compra na Importação")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Sangria, dr, "Imprimir Detalhes de Assinadas")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Contas_Canceladas, dr, "Imprimir Detalhes de Contas Canceladas")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Produtos_Cancelados, dr, "Imprimir Detalhes de Produtos Cancelados")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Produtos_Vendidos, dr, "Imprimir Detalhes de Produtos Vendidos")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Creditos, dr, "Imprimir Detalhes de Créditos")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Cupons_Recebidos, dr, "Imprimir Detalhes de Cupons Recebidos")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Contas_Reimpressas, dr, "Imprimir Detalhes de Contas Reimpressas")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Ticket_Medio, dr, "Imprimir Detalhes de Ticket Medio")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Venda_Hora, dr, "Imprimir Detalhes de Venda Hora")
                CampoCarrega(chkCaixa_Copia_2_FTP, dr, "Copia 2 FTP")
                CampoCarrega(chkCaixa_Copia_3_FTP, dr, "Copia 3 FTP")
                CampoCarrega(txtCaixa_Subdiretorio_FTP, dr, "Subdiretorio FTP")
                CampoCarrega(chkCaixa_Copia_Subdiretorio_2_FTP, dr, "Copia Subdiretorio 2 FTP")
                CampoCarrega(chkCaixa_Copia_Subdiretorio_3_FTP, dr, "Copia Subdiretorio 3 FTP")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo, dr, "Imprimir Detalhes de Produtos Vendidos Código")
                CampoCarrega(chkCaixa_Imprimir_Detalhes_Comissoes, dr, "Imprimir Detalhes de Comissoes")
            End If

            dr = LinhaConfiguracao("Configurações Entrega")
            If dr IsNot Nothing Then
                CampoCarrega(chkEntrega_Taxa_Entrega_Porcentagem, dr, "Taxa Entrega Porcentagem")
                CampoCarrega(chkEntrega_Habilitar_Entrega_Programada, dr, "Habilitar Entrega Programada")
                CampoCarrega(chkEntrega_Imprimir_Dados_Cliente_Pedido, dr, "Imprimir Dados Cliente no Pedido")
                CampoCarrega(chkEntrega_Imprimir_Cupom_Expedicao, dr, "Imprimir Cupom na Expedição")
                CampoCarrega(txtEntrega_Tempo_Limite_Padrao, dr, "Tempo Limite Padrão")
                CampoCarrega(txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao, dr, "Muda Cor Faltando Quanto para Padrão")
                CampoCarrega(txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada, dr, "Muda Cor Faltando Quanto para Hora Combinada")
                CampoCarrega(chkEntrega_Imprimir_Troco_no_Caixa, dr, "Imprimir Comprovante Troco no Caixa")
                CampoCarrega(chkEntrega_Usar_Cadastro_Rua_CEP, dr, "Usar Cadastro de Ruas e CEP")
                CampoCarrega(chkEntrega_Imprimir_Todos_Produtos_Relancamento, dr, "Imprimir Todos Produtos no Relançamento")
                CampoCarrega(chkEntrega_Usar_Controle_Tempo_Pedidos, dr, "Usar Controle de Tempo de Pedidos")
                CampoCarrega(chkEntrega_Habilitar_Pedido_Espera, dr, "Habilitar Pedido em Espera")
                CampoCarrega(chkEntrega_Taxa_Entrega_Quantidade, dr, "Taxa de Entrega por Quantidade")
                CampoCarrega(chkEntrega_Usar_Central_Entrega, dr, "Usar Central de Entregas")
                CampoCarrega(txt_Entrega_Numero_Loja_Central, dr, "Numero Loja Central")
                CampoCarrega(chkEntrega_Alerta_Historico_Cliente, dr, "Alerta Historico Cliente")
                CampoCarrega(chkEntrega_Avisar_Cliente_Inativo, dr, "Avisar Cliente Inativo")
                CampoCarrega(txt_Entrega_Numero_Dias_Cliente_Inativo, dr, "Nº Dias Cliente Inativo")
                CampoCarrega(chkEntrega_Avisar_Aniversariante_Mes, dr, "Avisar Aniversariante do Mes")
                CampoCarrega(chkEntrega_Imprimir_Conferencia_Finalizacao, dr, "Imprimir_Conferencia_Finalizacao")
                CampoCarrega(chkEntrega_Imprimir_Conferencia_ExpedicaoPedido, dr, "Imprimir_Conferencia_Expedicao_Pedido")
                CampoCarrega(txtEntrega_Tempo_Entrega_Padrao, dr, "Tempo Entrega Padrão")
                CampoCarrega(txtEntrega_N_Pedidos_Entregues_Tempo_Padrao, dr, "Numero de Pedidos Entregue no Tempo Padrão")
                CampoCarrega(txtEntrega_Tempo_Adicional_Pedidos, dr, "Tempo Adicional para Pedidos")
            End If

            dr = LinhaConfiguracao("Configurações Geral")
            If dr IsNot Nothing Then
                CampoCarrega(txtGeral_Bairro, dr, "Bairro")
                CampoCarrega(txtGeral_DDD, dr, "DDD")
                CampoCarrega(txtGeral_Pais, dr, "País")
                CampoCarrega(chkVendas_Pedir_Dados_Consumidor_ECF, dr, "Pedir Dados Consumidor ECF")
                CampoCarrega(txtGeral_Email, dr, "Email")
                CampoCarrega(chkConcessaoDF, dr, "ConcessaoDF")
                CampoCarrega(chkEnderecoCliFinalNaNfeRetornoConsignacao, dr, "EnderecoCliFinalNaNfeRetornoConsignacao")
                CampoCarrega(chkEnderecoCliFinalNaNfeRetornoComodato, dr, "EnderecoCliFinalNaNfeRetornoComodato")
                CampoCarrega(txtNFe_CFOP_Subs, dr, "CFOP Substituicao")
                CampoCarrega(txtNFe_CFOP_Tributado, dr, "CFOP Tributado")
                CampoCarrega(txtNFe_CFOP_Servico, dr, "cfop_servico")
            End If

            dr = LinhaConfiguracao("Configurações Multilojas")
            If dr IsNot Nothing Then
                CampoCarrega(chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria, dr, "MultiLojas Gerar Contas Pagar Transferencia Mercadoria")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Caixa, dr, "MultiLojas Importar Tabela Cartao Ocorrencia")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido, dr, "Importar Tabela Contra Vale Emitido")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Conciliacao_Caixa, dr, "Importar Tabela Conciliacao de Caixa")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Conta_Cancelada, dr, "Importar Tabela Conta Cancelada")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Pedido_Cancelado, dr, "Importar Tabela Pedido Cancelado")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada, dr, "Importar Tabela Conta Corrente Assinada")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Livro_Fiscal, dr, "Importar Tabela Livro Fiscal")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Conta_Reimpressa, dr, "Importar Tabela Conta Reimpressa")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Giro_Mesa, dr, "Importar Tabela Giro de Mesa")
                CampoCarrega(chkMultiLojas_Importar_Tabela_Transferencia_Mesa, dr, "Importar Tabela Transferencia Mesa")
                CampoCarrega(chkMultiLojas_Nao_Importar_Preco_Venda_Estoque, dr, "MultiLojas Nao Importar Preco Venda Estoque")
                CampoCarrega(chkMultiLojas_Bloquear_Cadastro_Ruas_CEP, dr, "Bloquear Cadastro de Ruas e CEP")
                CampoCarrega(chkMultiLojas_Importar_Importar_Ponto_Cliente, dr, "MultiLojas Importar Importar Ponto Cliente")
                CampoCarrega(chkMultiLojas_Importar_Importar_Mapa_Resumo, dr, "Importar Tabela Mapa Resumo")
                CampoCarrega(chkMultiLojas_Atualiza_Preco_Compra_Tranferencia, dr, "MultiLojas Atualiza Preco Compra Tranferencia")
                CampoCarrega(chkMultiLojas_Nao_Importar_Fornecedor, dr, "Cadastro Produtos Não Importar Fornecedor")
                CampoCarrega(chkMultiLojas_Nao_Importar_Codigo_Referencia, dr, "Cadastro Produtos Não Importar Codigo Referencia")
                CampoCarrega(chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio, dr, "Cadastro Produtos Não Importar Nao Exibir Cardapio")
                CampoCarrega(rbMultilojas_ReplicaLoja, dr, "Multilojas ReplicaLoja")
                CampoCarrega(rbMultilojas_ReplicaMix, dr, "Multilojas ReplicaMix")
                CampoCarrega(txtMultilojasNotificacaoEmailDestinatario, dr, "EmailNotificacao")
                CampoCarrega(txtMultilojasNotificacaoRemetente, dr, "EmailNotificacaoRemetente")
                CampoCarrega(txtMultilojasNotificacaoSenha, dr, "EmailNotificacaoSenha")
                CampoCarrega(txtMultilojasNotificacaoServidor, dr, "EmailNotificacaoServidor")
                CampoCarrega(txtMultilojasNotificacaoPorta, dr, "EmailNotificacaoPorta")
            End If

            dr = LinhaConfiguracao("Configurações Monitor")
            If dr IsNot Nothing Then
                CampoCarrega(chkMonitor_Imprimir_Mesa, dr, "Imprimir Monitor Mesa")
                CampoCarrega(chkMonitor_Imprimir_Mesa_Bar, dr, "Imprimir Monitor Mesa Bar")
                CampoCarrega(chkMonitor_Imprimir_Mesa_Copa, dr, "Imprimir Monitor Mesa Copa")
                CampoCarrega(chkMonitor_Imprimir_Mesa_Cozinha, dr, "Imprimir Monitor Mesa Cozinha")
                CampoCarrega(chkMonitor_Imprimir_Mesa_Nenhum, dr, "Imprimir Monitor Mesa Nenhum")
                CampoCarrega(chkMonitor_Imprimir_Cartao, dr, "Imprimir Monitor Cartao")
                CampoCarrega(chkMonitor_Imprimir_Cartao_Bar, dr, "Imprimir Monitor Cartao Bar")
                CampoCarrega(chkMonitor_Imprimir_Cartao_Copa, dr, "Imprimir Monitor Cartao Copa")
                CampoCarrega(chkMonitor_Imprimir_Cartao_Cozinha, dr, "Imprimir Monitor Cartao Cozinha")
                CampoCarrega(chkMonitor_Imprimir_Cartao_Nenhum, dr, "Imprimir Monitor Cartao Nenhum")
                CampoCarrega(chkMonitor_Imprimir_Balcao, dr, "Imprimir Monitor Balcao")
                CampoCarrega(chkMonitor_Imprimir_Balcao_Bar, dr, "Imprimir Monitor Balcao Bar")
                CampoCarrega(chkMonitor_Imprimir_Balcao_Copa, dr, "Imprimir Monitor Balcao Copa")
                CampoCarrega(chkMonitor_Imprimir_Balcao_Cozinha, dr, "Imprimir Monitor Balcao Cozinha")
                CampoCarrega(chkMonitor_Imprimir_Balcao_Nenhum, dr, "Imprimir Monitor Balcao Nenhum")
                CampoCarrega(chkMonitor_Imprimir_Entrega, dr, "Imprimir Monitor Entrega")
                CampoCarrega(chkMonitor_Imprimir_Entrega_Bar, dr, "Imprimir Monitor Entrega Bar")
                CampoCarrega(chkMonitor_Imprimir_Entrega_Copa, dr, "Imprimir Monitor Entrega Copa")
                CampoCarrega(chkMonitor_Imprimir_Entrega_Cozinha, dr, "Imprimir Monitor Entrega Cozinha")
                CampoCarrega(chkMonitor_Imprimir_Entrega_Nenhum, dr, "Imprimir Monitor Entrega Nenhum")
                CampoCarrega(cbBar, dr, "Bar")
                CampoCarrega(cbCozinha, dr, "Cozinha")
                CampoCarrega(cbNenhum, dr, "Nenhum")
                CampoCarrega(cbCopa, dr, "Copa")
                CampoCarrega(cbCopa2, dr, "Copa2")
                CampoCarrega(cbCopa3, dr, "Copa3")
                CampoCarrega(cbCopa4, dr, "Copa4")
                CampoCarrega(cbCopa5, dr, "Copa5")
                CampoCarrega(cbCopa6, dr, "Copa6")
                CampoCarrega(cbCopa7, dr, "Copa7")
                CampoCarrega(cbCopa8, dr, "Copa8")
                CampoCarrega(cbCopa9, dr, "Copa9")
                CampoCarrega(cbCopa10, dr, "Copa10")
                CampoCarrega(cbBar_S, dr, "Bar S")
                CampoCarrega(cbCozinha_S, dr, "Cozinha S")
                CampoCarrega(cbNenhum_S, dr, "Nenhum S")
                CampoCarrega(cbCopa_S, dr, "Copa S")
                CampoCarrega(cbCopa2_S, dr, "Copa2 S")
                CampoCarrega(cbCopa3_S, dr, "Copa3 S")
                CampoCarrega(cbCopa4_S, dr, "Copa4 S")
                CampoCarrega(cbCopa5_S, dr, "Copa5 S")
                CampoCarrega(cbCopa6_S, dr, "Copa6 S")
                CampoCarrega(cbCopa7_S, dr, "Copa7 S")
                CampoCarrega(cbCopa8_S, dr, "Copa8 S")
                CampoCarrega(cbCopa9_S, dr, "Copa9 S")
                CampoCarrega(cbCopa10_S, dr, "Copa10 S")
            End If

            dr = LinhaConfiguracao("Configurações Fiscais")
            If dr IsNot Nothing Then
                CampoCarrega(chkPermitirMultiplosPISeCOFINSporProduto, dr, "MultiplosPISeCOFINSporProduto")
            End If

            dr = LinhaConfiguracao("Configurações Convenio09")
            If dr IsNot Nothing Then
                CampoCarrega(chkTransmitirReducaoZSefaz, dr, "TransmitirDadosReducaoZSefaz")
                CampoCarrega(chkProgramarHorarioVeraoECF, dr, "ProgramarHorarioVeraoImpressoraFiscal")
                CampoCarrega(chkAtivarGuilhotinhaFechamentoCupom, dr, "Ativar Guilhotinha Fechamento Cupom")
                CampoCarrega(chkImprimirCupomAdicionalFechamento, dr, "ImprimeCupomAdicionalFechamento")
            End If

            dr = LinhaConfiguracao("ConfiguracoesFidelidadeWEB")
            If dr IsNot Nothing Then
                CampoCarrega(chkFidelidade_FidelidadeWeb, dr, "FidelidadeWeb")
                CampoCarrega(chkFidelidade_ImprimirSaldoFidelidade, dr, "ImprimirSaldo")
                CampoCarrega(chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente, dr, "AbrirTelaFidelidadeWebAutomaticamente")
                CampoCarrega(txtFidelidade_DiasParaConsultarOsPontos, dr, "DiasParaConsultarPontos")
                CampoCarrega(chkFidelidade_PontosDobroSemanaAniversario, dr, "PontoDobroSemanaAniversario")
            End If

            dr = LinhaConfiguracao("NFe")
            If dr IsNot Nothing Then
                CampoCarrega(chkNFe_Impressao_DANFE_Retrato, dr, "ImpressaoRetratoDanfe")
                CampoCarrega(chkNFe_Homologacao, dr, "Homologacao")
                CampoCarrega(txtNFe_Versao_Emissor, dr, "VersaoEmissor")
                CampoCarrega(cbNFe_Versao_Layout, dr, "VersaoLayout")
                CampoCarrega(txtNFe_NatOp, dr, "NaturezaOp")
                CampoCarrega(chkAssinarXMLNFe, dr, "AssinarXMLNFe")
                CampoCarrega(txtNFe_Caminho_Retorno, dr, "CaminhoRetorno")
                CampoCarrega(txtNFe_Caminho_Backup, dr, "CaminhoBackup")
                CampoCarrega(txtNFe_Caminho_Erro, dr, "CaminhoErro")
                CampoCarrega(chkNFCe_Homologacao, dr, "Homologacao_NFCe")
                CampoCarrega(chkNFCe_AssinarXML, dr, "AssinarXML_NFCe")
                CampoCarrega(chkNFCe_ProcessamentoSincrono, dr, "ProcessamentoSincrono_NFCe")
                CampoCarrega(chkNFCe_IndicadorPresencialDomicilioTelaEnrtega, dr, "IndicadorPresencialDomicilioTelaEnrtega_NFCe")
                CampoCarrega(chkNFCe_ValidarNCM, dr, "ValidarNCM_NFCe")
                CampoCarrega(chkNFCe_SincronizarRelogio, dr, "SincronizarRelogio_NFCe")
                CampoCarrega(txtNFCe_Numero_Serie, dr, "NumeroSerie_NFCe")
                CampoCarrega(txtNFCe_URL_Servico_FM, dr, "URL_Servico_FM_NFCe")
                CampoCarrega(chkNFe_ApresentarTextoLeiOlhoNoImposto, dr, "ApresentarTextoLeiOlhoNoImposto_NFe")
                CampoCarrega(chkNFCe_ApresentarTextoLeiOlhoNoImposto, dr, "ApresentarTextoLeiOlhoNoImposto_NFCe")
                CampoCarrega(txtNFCe_Numero_Nota_Atual, dr, "NumeroNotaAtual_NFCe")
            End If

            ' O número e a série atuais da NFC-e, que atualiza() compara com os digitados
            Num_NFe_Atual_NFCe = CStr(Val(txtNFCe_Numero_Nota_Atual.Text))
            Num_Serie_Atual_NFCe = txtNFCe_Numero_Serie.Text

            dr = LinhaConfiguracao("Configurações MelneLix")
            If dr IsNot Nothing Then
                CampoCarrega(txtUsuarioConecta, dr, "Usuario")
                CampoCarrega(txtSenhaConecta, dr, "Senha")
                CampoCarrega(txtUsuarioConectaProxy, dr, "UsuarioProxy")
                CampoCarrega(txtSenhaConectaProxy, dr, "SenhaProxy")
                CampoCarrega(txtDominioConectaProxy, dr, "DominioProxy")
            End If

            dr = LinhaConfiguracao("ConfiguracoesSocioTorcedor")
            If dr IsNot Nothing Then
                CampoCarrega(chkHabilitarSocioTorcedor, dr, "Habilitado")
                CampoCarrega(chkGravarLogUploadSocioTorcedor, dr, "GravarLog")
                CampoCarrega(txtCaminhoIntegracaoSocioTorcedor, dr, "CaminhoIntegracao")
                CampoCarrega(txtNomeArquivoAssociadoSocioTorcedor, dr, "NomeArquivoAssociado")
                CampoCarrega(txtNomeArquivoProdutoSocioTorcedor, dr, "NomeArquivoProduto")
                CampoCarrega(txtServidorFTPSocioTorcedor, dr, "ServidorFTP")
                CampoCarrega(txtPortaFTPSocioTorcedor, dr, "Porta")
                CampoCarrega(txtUsuarioFTPSocioTorcedor, dr, "Usuario")
                If Not IsDBNull(dr("Senha")) Then txtSenhaFTPSocioTorcedor.Text = seg.CriptografaMisterChef(dr("Senha").ToString)
                CampoCarrega(txtCaminhoSaidaIntegracaoSocioTorcedor, dr, "CaminhoSaidaIntegracao")
            End If

            dr = LinhaConfiguracao("ConfiguracoesCombo")
            If dr IsNot Nothing AndAlso Not IsDBNull(dr("Prioridade")) AndAlso CInt(dr("Prioridade")) < cboPrioridade_Combo.Items.Count Then
                cboPrioridade_Combo.SelectedIndex = CInt(dr("Prioridade"))
            End If

            dr = LinhaConfiguracao("ConfiguracaoDadosFiscaisCNFM")
            If dr IsNot Nothing Then
                CampoCarrega(txtAliquotaCnfm, dr, "Aliquota")
                CampoCarrega(cboTributoCnfm, dr, "Tributo")
                CampoCarrega(txtCfopCnfm, dr, "CFOP")
                CampoCarrega(txtCstCnfm, dr, "CST")
                CampoCarrega(chkCsosn, dr, "CSOSN")
            End If

            ' FTP, e-mail, o texto do e-mail de aniversário e o pedido de venda: as classes que os gravam
            FTPFlex.PesquisaTabelaFTP()
            txtDominioFTP.Text = FTPFlex.Dominio
            txtUsuarioFTP.Text = FTPFlex.Usuario
            txtSenhaFTP.Text = FTPFlex.Senha
            If FTPFlex.Porta <> 0 Then txtPortaFTP.Text = FTPFlex.Porta

            With New ClassesMisterChefNet.EMail
                .PesquisaConfiguracao()
                txtServidorSMTP.Text = .ServidorSMTP
                txtRemetente.Text = .Remetente
                txtUsuarioEMail.Text = .Usuario
                txtSenhaEMail.Text = .Senha
                If .PortaHasValue AndAlso .Porta <> 0 Then txtPorta.Text = .Porta
                chkSSL.Checked = .SSL
                chkEnviarCopiaDeEmailParaCentral.Checked = .EnviarCopiaEmailParaCentral
                txtEmailDestinatarioTestes.Text = .EmailDestinatarioTestes
            End With

            With New ClassesMisterChefNet.ConteudoEmail
                .PesquisaConteudoEmail(ConteudoEmail.TipoEmailEnum.Aniversario)
                txtAssunto.Text = .Subject
                txtConteudo.Text = .Body
            End With

            With New ClassesMisterChefNet.PedidoVenda(ComCLS)
                .PesquisaConfiguracao()
                cboPrioridade_Entrega1.SelectedIndex = SelecionaItem(cboPrioridade_Entrega1, .PrioridadeNota1)
                cboPrioridade_Entrega2.SelectedIndex = SelecionaItem(cboPrioridade_Entrega2, .PrioridadeNota2)
                cboPrioridade_Entrega3.SelectedIndex = SelecionaItem(cboPrioridade_Entrega3, .PrioridadeNota3)
                cboPrioridade_Entrega4.SelectedIndex = SelecionaItem(cboPrioridade_Entrega4, .PrioridadeNota4)
                txtQtdAntecedenciaComodato.Text = .QtdDiasAntecedenciaContratoComodato
                chkCobrarTaxaEntregaComoFrete.Checked = .CobrarTaxaEntregaComoFrete
                cboModalidadeFrete.SelectedValue = .ModalidadeFrete
            End With

            ' Os clientes de TEF cadastrados e o escolhido
            CarregaConfiguracoesTef()

            ' O INI é o deste computador
            If MinhaConfiguracao() Then
                txtPerifericos_Servidor_GECF.Text = ConfigFile.Ler("Rede GECF", "Servidor", txtPerifericos_Servidor_GECF.Text, ConfigFile.file)
                txtPerifericos_Caminho_TEF_Discado.Text = ConfigFile.Ler("TEF Padrao", "Caminho", txtPerifericos_Caminho_TEF_Discado.Text, ConfigFile.file)
                txtPerifericos_Caminho_TEF_Hipercard.Text = ConfigFile.Ler("TEF Hipercard", "Caminho", txtPerifericos_Caminho_TEF_Hipercard.Text, ConfigFile.file)
                txtPerifericos_Vias_TEF.Text = ConfigFile.Ler("TEF Padrao", "Vias", txtPerifericos_Vias_TEF.Text, ConfigFile.file)
                txtRede_Servidor.Text = ConfigFile.Ler("Rede", "Servidor", txtRede_Servidor.Text, ConfigFile.file)
                txtRede_Servidor_Local.Text = ConfigFile.Ler("Rede Local", "Servidor", txtRede_Servidor_Local.Text, ConfigFile.file)
                ' a loja em que o programa roda, quando o INI deste computador não a tem
                txtLoja.Text = ConfigFile.Ler("Dados do Cliente", "Loja", ClasseFuncoesGerais.ConfigLoja, ConfigFile.file)
                chkNFe_Habilitado.Checked = (ConfigFile.Ler("NFE", "Habilitado", "0", ConfigFile.file) = "1")
            End If

            Return True
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A linha de configuração de uma tabela (cada tabela de configuração tem uma), ou Nothing.
    ''' </summary>
    Private Function LinhaConfiguracao(ByVal Tabela As String) As DataRow
        Dim dt As DataTable = ComCLS.GetDataTable(redeConfig, "SELECT * FROM [" & Tabela & "]", True)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then Return dt.Rows(0)
        Return Nothing
    End Function

    ''' <summary>
    ''' Põe o valor do campo no controle: marcado para as caixas de marcar, texto para os demais. Um
    ''' campo nulo deixa o controle como está.
    ''' </summary>
    Private Sub CampoCarrega(ByVal Controle As Object, ByVal dr As DataRow, ByVal Campo As String)
        If Not dr.Table.Columns.Contains(Campo) OrElse IsDBNull(dr(Campo)) Then Exit Sub
        If TypeOf Controle Is DevExpress.XtraEditors.CheckEdit OrElse TypeOf Controle Is CheckBox Then
            Controle.Checked = CBool(dr(Campo))
        Else
            Controle.Text = dr(Campo).ToString
        End If
    End Sub

End Class
