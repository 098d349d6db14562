-- Delivery and cashier: the procedures their screens call that the schema lacked
-- the register's local tables its closing stamps with the closing number (the local copies of their central tables)
CREATE TABLE [Produto Composições] (
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[estoque] decimal(18,4) NULL,
[e] varchar(100) NULL,
[Produto Local] varchar(100) NULL,
[Nº Cupom] int NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Composição] bit NULL DEFAULT 0,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Data/Hora Venda] datetime NULL,
[Código Cliente] int NULL,
[Loja Cliente] decimal(18,4) NULL,
[Código] int NULL,
[Cliente] varchar(100) NULL,
[Nº] varchar(100) NULL,
[Cupom] varchar(100) NULL,
[Data] datetime NULL,
[Caixa] int NULL,
[Nº Terminal] int NULL,
[Terminal] int NULL,
[Grupo] varchar(100) NULL,
[SubGrupo] varchar(100) NULL,
[Clientes] varchar(100) NULL,
[C] varchar(100) NULL,
[Lojas] varchar(100) NULL,
[L] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Setor] varchar(100) NULL,
[Período] varchar(100) NULL,
[Cortesia] bit NULL DEFAULT 0,
[COO] varchar(100) NULL,
[Nº NFD] varchar(100) NULL,
[Nº NF] varchar(100) NULL,
[Data Venda] datetime NULL,
[Produto] varchar(100) NULL,
[Garçom] decimal(18,4) NULL,
[Vendedor] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Nº Caixa] int NULL,
[1/3] bit NULL DEFAULT 0,
[Composto] bit NULL DEFAULT 0,
[Operador Venda] varchar(100) NULL,
[Data Movimento] datetime NULL,
[GuidNfe] varchar(50) NULL,
[Hora] decimal(18,4) NULL,
[CodigoAgenteTuristico] int NULL,
[Pendura] bit NULL DEFAULT 0,
[ProdutoHappyHour] varchar(100) NULL,
[R] varchar(100) NULL,
[NumNFe] varchar(100) NULL,
[GuidAdicional] varchar(50) NULL,
[Mesa Agrupada] varchar(100) NULL,
[Nº Dias Para Envio] int NULL,
[Baixa de Estoque] bit NULL DEFAULT 0,
[Nome Cliente] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Promotor] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[Comanda] varchar(100) NULL,
[Contador Unico] int NULL,
[Encerrado] bit NULL DEFAULT 0,
[Impresso] bit NULL DEFAULT 0,
[Impresso Fiscal] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Loja Destino Pedido] varchar(100) NULL,
[Numero Sequencia] int NULL,
[Nº Cupom Balcão] int NULL,
[Nº Cupom Entrega] int NULL,
[Situação] varchar(100) NULL,
[descontoSocioTorcedor] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[Tipo] int NULL,
[Código Loja] int NULL,
[Código Desconto] decimal(18,4) NULL,
[Código Observação] int NULL,
[Abate Produto Happy Hour] varchar(100) NULL,
[Atualizacao Preço] decimal(18,4) NULL,
[Atualização Não exibir no Cardápio] varchar(100) NULL,
[Auditoria] varchar(100) NULL,
[Bloquear Preço] bit NULL DEFAULT 0,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[CFOP] varchar(100) NULL,
[COD_NCM] int NULL,
[CST] varchar(100) NULL,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Codigo Happy Hour] int NULL,
[Complemento] varchar(255) NULL,
[Créditos] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Código Referência] int NULL,
[Data Atualização] datetime NULL,
[Data Atualização Não Exibir no Cardápio] datetime NULL,
[Data Última Compra] datetime NULL,
[Desconto Automatico] varchar(100) NULL,
[Descrição Produto] varchar(255) NULL,
[Dividido por] varchar(100) NULL,
[Encomendado] varchar(100) NULL,
[Estoque Online] bit NULL DEFAULT 0,
[Exibe Adicional] bit NULL DEFAULT 0,
[Exibe Adicional em Cascata] bit NULL DEFAULT 0,
[Exige Observação] varchar(255) NULL,
[IAT] varchar(100) NULL,
[IPI] decimal(18,4) NULL,
[IPPT] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Imprimir Boqueta] varchar(100) NULL,
[Imprimir Monitor] varchar(100) NULL,
[Imprimir Ticket 1 a 1] varchar(100) NULL,
[Integracao Chopp Control] varchar(100) NULL,
[Integracao Digitot] varchar(100) NULL,
[Inventario no Fechamento] varchar(100) NULL,
[Mais Vendidos] varchar(100) NULL,
[Margem Lucro] decimal(18,4) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[Menor de Idade] varchar(100) NULL,
[Nao Vendavel] varchar(100) NULL,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[Novo Preço] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Ordem Mais Vendidos] varchar(100) NULL,
[Ordem Touch] varchar(100) NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Permitir Venda Fracionada] bit NULL DEFAULT 0,
[Pesável] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Pontos Para Troca] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Processado] bit NULL DEFAULT 0,
[Produto Composto] bit NULL DEFAULT 0,
[Produto Happy Hour] varchar(100) NULL,
[Promo Data Fim] datetime NULL,
[Promo Data Inicio] datetime NULL,
[Promo Domingo] varchar(100) NULL,
[Promo Habilitado] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Percentual] varchar(100) NULL,
[Promo Preço] decimal(18,4) NULL,
[Promo Quarta] varchar(100) NULL,
[Promo Quinta] varchar(100) NULL,
[Promo Sabado] varchar(100) NULL,
[Promo Segunda] varchar(100) NULL,
[Promo Sexta] varchar(100) NULL,
[Promo Terça] varchar(100) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Receita] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[Tecla Terminal] varchar(100) NULL,
[Tempo Adicional Entrega] varchar(100) NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[Tributo] varchar(100) NULL,
[Tributo Compra] varchar(100) NULL,
[Um Adicional] bit NULL DEFAULT 0,
[Unidade Compra] varchar(100) NULL,
[Validade1] varchar(100) NULL,
[Validade2] varchar(100) NULL,
[Vender Apenas em Promo] varchar(100) NULL,
[contabilizar_ticket_medio] varchar(100) NULL,
[linha_wisr] varchar(100) NULL,
[CFOP_Venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo] varchar(100) NULL,
[COFINS_Tipo_Calculo_Entrada] varchar(100) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_valor] decimal(18,4) NULL,
[CSOSN] bit NULL DEFAULT 0,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[CST_COFINS] varchar(100) NULL,
[CST_COFINS_Entrada] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[CST_PIS_Entrada] varchar(100) NULL,
[CodServicoAbrasf] decimal(18,4) NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[ExigibilidadeISS] varchar(100) NULL,
[IndicadorIncentivoFiscal] bit NULL DEFAULT 0,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[PIS_Tipo_Calculo_Entrada] varchar(100) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[TIPO_ITEM] varchar(100) NULL,
[UtilizaCodigoBarras] bit NULL DEFAULT 0,
[Marcar] bit NULL DEFAULT 0,
[DESCONTO] decimal(18,4) NULL,
[SEQITEM] int NULL,
[DT_RETORNO] datetime NULL,
[ID_IDENTIFICACAO] int NULL,
[ID_LOJA] int NULL,
[ID_PEDIDO] int NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[BloquearTipoCalculo] varchar(100) NULL,
[CalculoAutomatico] varchar(100) NULL,
[Código CST] int NULL,
[Nome CST] varchar(100) NULL,
[ObrigatoriedadeInformacoesFiscais] bit NULL DEFAULT 0,
[TipoCalculoPadrao] int NULL
)
GO
CREATE TABLE [Giro de Mesas Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Mesa] int NULL,
[Faturamento] varchar(100) NULL,
[Data Caixa] datetime NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Transferencia Mesa Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Nome Produto] varchar(100) NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL
)
GO
CREATE TABLE [PedidosOnline Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[CodigoIntegracao] int NULL,
[CodigoExterno] varchar(100) NULL,
[ValorTotal] decimal(18,4) NULL,
[PagoOnline] bit NULL DEFAULT 0,
[Data] datetime NULL
)
GO
CREATE TABLE [Fidelidade Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Data Operação] datetime NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Valor] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Cartão] float NULL,
[Nº Cupom] int NULL,
[Código Cliente] varchar(20) NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [ComissoesCanceladas Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0
)
GO
CREATE PROCEDURE [Visualiza_Produto_Por_Hora_Select]
@Loja int = NULL,
@Valor bit = 0,
@PorCaixa bit = 0,
@Todos bit = 0
AS
-- the products sold per hour of sale (quantity, or value with @Valor 1): the registers' received
-- items, and with @Todos 1 also the open items of [Movimentação]; per register with @PorCaixa 1
SELECT X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Código Produto], X.[Nome Produto],
SUM(CASE WHEN X.[Hora] = 0 THEN X.[Valor] ELSE 0 END) AS [00],
SUM(CASE WHEN X.[Hora] = 1 THEN X.[Valor] ELSE 0 END) AS [01],
SUM(CASE WHEN X.[Hora] = 2 THEN X.[Valor] ELSE 0 END) AS [02],
SUM(CASE WHEN X.[Hora] = 3 THEN X.[Valor] ELSE 0 END) AS [03],
SUM(CASE WHEN X.[Hora] = 4 THEN X.[Valor] ELSE 0 END) AS [04],
SUM(CASE WHEN X.[Hora] = 5 THEN X.[Valor] ELSE 0 END) AS [05],
SUM(CASE WHEN X.[Hora] = 6 THEN X.[Valor] ELSE 0 END) AS [06],
SUM(CASE WHEN X.[Hora] = 7 THEN X.[Valor] ELSE 0 END) AS [07],
SUM(CASE WHEN X.[Hora] = 8 THEN X.[Valor] ELSE 0 END) AS [08],
SUM(CASE WHEN X.[Hora] = 9 THEN X.[Valor] ELSE 0 END) AS [09],
SUM(CASE WHEN X.[Hora] = 10 THEN X.[Valor] ELSE 0 END) AS [10],
SUM(CASE WHEN X.[Hora] = 11 THEN X.[Valor] ELSE 0 END) AS [11],
SUM(CASE WHEN X.[Hora] = 12 THEN X.[Valor] ELSE 0 END) AS [12],
SUM(CASE WHEN X.[Hora] = 13 THEN X.[Valor] ELSE 0 END) AS [13],
SUM(CASE WHEN X.[Hora] = 14 THEN X.[Valor] ELSE 0 END) AS [14],
SUM(CASE WHEN X.[Hora] = 15 THEN X.[Valor] ELSE 0 END) AS [15],
SUM(CASE WHEN X.[Hora] = 16 THEN X.[Valor] ELSE 0 END) AS [16],
SUM(CASE WHEN X.[Hora] = 17 THEN X.[Valor] ELSE 0 END) AS [17],
SUM(CASE WHEN X.[Hora] = 18 THEN X.[Valor] ELSE 0 END) AS [18],
SUM(CASE WHEN X.[Hora] = 19 THEN X.[Valor] ELSE 0 END) AS [19],
SUM(CASE WHEN X.[Hora] = 20 THEN X.[Valor] ELSE 0 END) AS [20],
SUM(CASE WHEN X.[Hora] = 21 THEN X.[Valor] ELSE 0 END) AS [21],
SUM(CASE WHEN X.[Hora] = 22 THEN X.[Valor] ELSE 0 END) AS [22],
SUM(CASE WHEN X.[Hora] = 23 THEN X.[Valor] ELSE 0 END) AS [23],
SUM(X.[Valor]) AS [Total]
FROM (SELECT CASE WHEN @PorCaixa = 1 THEN P.[Nº Caixa] ELSE NULL END AS [Caixa], P.[Grupo], P.[Subgrupo], P.[Código Produto], P.[Nome Produto], DATEPART(hh, P.[Data/Hora Venda]) AS [Hora],
CASE WHEN @Valor = 1 THEN P.[Quantidade] * P.[Preço] ELSE P.[Quantidade] END AS [Valor]
FROM [Produto Local] P WHERE P.[Loja] = @Loja AND ISNULL(P.[Composição], 0) = 0
UNION ALL
SELECT NULL, E.[Grupo], E.[Subgrupo], M.[Código Produto], M.[Nome Produto], DATEPART(hh, M.[Data/Hora]),
CASE WHEN @Valor = 1 THEN M.[Quantidade] * M.[Preço] ELSE M.[Quantidade] END
FROM [Movimentação] M INNER JOIN [Estoque] E ON E.[Código Produto] = M.[Código Produto] AND E.[Loja] = @Loja
WHERE @Todos = 1) X
GROUP BY X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Código Produto], X.[Nome Produto]
ORDER BY X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Nome Produto]
GO
CREATE PROCEDURE [Mapa_Entrega_Pedidos_Novo]
@Loja int = NULL,
@Cliente int = 0,
@EntregaProgramada bit = 0,
@Filtro varchar(500) = ''
AS
-- the closed delivery orders waiting in [Movimentação] under the delivery table -8888 for their
-- dispatch and return (one row per order, with its customer), for
-- one customer when @Cliente is not 0; with @EntregaProgramada 1 the scheduled ones, narrowed by
-- the map filter's clause (@Filtro, "And ..." on M. and C.)
DECLARE @SQL varchar(4000)
SET @SQL = 'SELECT CAST(M.[Nº Cupom Entrega] AS varchar(20)) AS [Pedido], MAX(ISNULL(C.[Nome Cliente], M.[Nome Cliente])) AS [Nome], MAX(ISNULL(C.[Telefone], M.[telefone])) AS [Telefone], '
 + 'MAX(C.[Bairro]) AS [Bairro], MAX(C.[Endereço]) AS [Endereco], MIN(M.[Data/Hora]) AS [Hora], MAX(ISNULL(M.[Horario Previsto], M.[Data/Hora])) AS [Previsao], '
 + 'DATEDIFF(minute, MIN(M.[Data/Hora]), GETDATE()) AS [Minutos], CASE WHEN MAX(M.[Nome Funcionário]) IS NULL THEN NULL ELSE MAX(M.[Hora]) END AS [Saida], '
 + 'MAX(M.[Nome Funcionário]) AS [Entregador], MAX(M.[Operador]) AS [Operador], ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' AS [Loja], MAX(M.[CodigoExterno]) AS [CodigoExterno], '
 + 'MAX(CAST(ISNULL(M.[Retirada Balcão], 0) AS int)) AS [RetiradaBalcao], MAX(C.[NomeIntegracao]) AS [NomeIntegracao], MAX(M.[PagoOnline]) AS [PagoOnline], '
 + 'SUM(M.[Quantidade] * M.[Preço]) AS [Valor], MAX(M.[Código Cliente]) AS [Código Cliente] '
 + 'FROM [Movimentação] M LEFT JOIN [Clientes] C ON C.[Código Cliente] = M.[Código Cliente] AND C.[Loja] = ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' '
 + 'WHERE M.[Nº Cupom Entrega] IS NOT NULL AND M.[Mesa] = -8888 AND ISNULL(M.[loja], ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ') = ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' '
IF ISNULL(@Cliente, 0) <> 0
SET @SQL = @SQL + 'And M.[Código Cliente] = ' + CAST(@Cliente AS varchar(10)) + ' '
IF @EntregaProgramada = 1
SET @SQL = @SQL + 'And M.[Nº Entrega Programada] IS NOT NULL ' + ISNULL(@Filtro, '') + ' '
SET @SQL = @SQL + 'GROUP BY M.[Nº Cupom Entrega] ORDER BY M.[Nº Cupom Entrega]'
EXEC(@SQL)
GO
CREATE PROCEDURE [Mapa_Entrega_Produtos_Novo]
@Pedido int = NULL
AS
-- the items of one delivery order on the map
SELECT [Código Produto] AS [Codigo], [Nome Produto] AS [Produto], [Quantidade], ([Quantidade] * [Preço]) AS [Valor], [Observação] AS [Observacao], [Contador Inteiros] AS [Item]
FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND [Mesa] = -8888
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Numero_Cupom_Zerado_Inserir]
@Data datetime = NULL,
@Caixa int = NULL,
@Operador varchar(100) = NULL,
@Cupom int = NULL,
@Zerado bit = 0
AS
-- the day's receipt-number reading (or reset) of a register, as the opening records it
INSERT INTO [Nº Cupons Zerados] ([Data Zeramento], [Nº Caixa], [Operador], [Nº Cupom], [Zerado]) VALUES (@Data, @Caixa, @Operador, @Cupom, @Zerado)
GO
CREATE PROCEDURE [Sangria_Verifica_Saldo]
AS
-- the cash in the register: the float of its open opening, plus cash received, less the drops
SELECT ISNULL((SELECT SUM([Troco]) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL), 0)
 + ISNULL((SELECT SUM(CASE WHEN [Tipo Pagamento] = 'DINHEIRO' THEN [Valor Líquido] WHEN [Tipo Pagamento] = 'SANGRIA DINHEIRO' THEN -[Valor Líquido] ELSE 0 END) FROM [Recebimentos]
   WHERE [Data] >= (SELECT MIN([Data/Hora Abertura]) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL)), 0) AS [Saldo Caixa]
GO
CREATE PROCEDURE [PEDIDO_ATUALIZA_DADOS_CAIXA]
@Loja int = NULL,
@Caixa int = NULL,
@Fechamento int = NULL
AS
-- the orders received at the register since its last closing get the closing's number
UPDATE [pedido] SET [Nº Fechamento] = @Fechamento WHERE [Código Loja] = @Loja AND [Nº Caixa] = @Caixa AND [Nº Fechamento] IS NULL
GO
CREATE PROCEDURE [Seleciona_Produtos_Compostos_Agrupados]
AS
-- the register's composed items sold and not yet taken from stock, per product, with the period of its opening
SELECT P.[Código Produto], SUM(P.[Quantidade]) AS [Quantidade], ISNULL(MAX(A.[Período Abertura]), '') AS [Período], MAX(P.[Data Caixa]) AS [Data Caixa]
FROM [Produto Local] P LEFT JOIN [Abertura Caixa] A ON A.[Data/Hora Fechamento] IS NULL
WHERE P.[Composição] = 1 AND ISNULL(P.[Baixa de Estoque], 0) = 0
GROUP BY P.[Código Produto]
GO
CREATE PROCEDURE [Fita_Caixa_Seleciona_Zera_Caixa]
AS
-- the closing being made (not yet finalised), whose totals the closing tape prints
SELECT TOP 1 * FROM [Fechamento de Caixa] WHERE ISNULL([Finalizado], 0) = 0 ORDER BY [Contador] DESC
GO
CREATE PROCEDURE [Table_Live_Reenvio]
@Caixa int = NULL,
@Reenvio bit = 0
AS
-- the register's live-sent receipts are marked to be sent again (or not)
UPDATE [Table Live] SET [Cupom Reenvio] = @Reenvio WHERE [Nº Caixa] = @Caixa
GO
