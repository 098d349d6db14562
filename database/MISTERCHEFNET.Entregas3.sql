-- Delivery and cashier: the procedures the suite executes that the schema lacked (the delivery
-- screen's F8 and customer update, the driver's dispatch cancelled, the delivery map, the
-- register's drawer openings, the received closings, the pending accounts 066 settles ...)
-- each opening of the register's drawer (063's AbreGavetaECF logs it before it opens the drawer)
CREATE TABLE [Abertura Gaveta] (
[Loja] int NULL,
[Operador] varchar(100) NULL,
[Nº Caixa] int NULL,
[Data/Hora] datetime NULL
)
GO
CREATE PROCEDURE [Abertura_Gaveta_Inserir]
@Loja int = NULL,
@Operador varchar(100) = NULL,
@Caixa int = NULL
AS
-- one row for each opening of the drawer: the store, the operator and the register, at this time
INSERT INTO [Abertura Gaveta] ([Loja], [Operador], [Nº Caixa], [Data/Hora]) VALUES (@Loja, @Operador, @Caixa, GETDATE())
GO
CREATE PROCEDURE [CONTAS_ANTIGAS_ABERTAS]
@DataMovimento datetime = NULL
AS
-- the accounts still open in [Movimentação] from before the business day, one row per account,
-- for 066 to settle each through the screen it was opened on, under the number that screen takes:
-- a delivery's order, a counter's pending coupon, a table's or card's number
SELECT A.[NumConta], A.[TipoTela],
ISNULL(MAX(A.[Forma Pagamento]), 'DINHEIRO') AS [TipoPagamento],
SUM(A.[Quantidade] * A.[Preço]) AS [ValorSubtotal],
SUM(ISNULL(A.[Valor Desconto], 0)) AS [ValorDesconto],
SUM(ISNULL(A.[AcrescimoFracionado], 0)) AS [ValorAcrescimo],
SUM(A.[Quantidade] * A.[Preço]) - SUM(ISNULL(A.[Valor Desconto], 0)) + SUM(ISNULL(A.[AcrescimoFracionado], 0)) AS [ValorTotal]
FROM (SELECT M.[Quantidade], M.[Preço], M.[Valor Desconto], M.[AcrescimoFracionado], M.[Forma Pagamento],
  CASE WHEN M.[Nº Cupom Entrega] IS NOT NULL THEN M.[Nº Cupom Entrega] WHEN M.[Nº Cupom Balcão] IS NOT NULL THEN M.[Nº Cupom Balcão] ELSE M.[MESA] END AS [NumConta],
  CASE WHEN M.[Nº Cupom Entrega] IS NOT NULL OR M.[Formulario] = 'Entrega' THEN 'Entrega'
       WHEN M.[Nº Cupom Balcão] IS NOT NULL OR M.[Formulario] IN ('Balcão', 'Balcao') THEN 'Balcão'
       WHEN M.[Formulario] IN ('Cartão', 'Cartao') THEN 'Cartão'
       ELSE 'Mesa' END AS [TipoTela]
  FROM [Movimentação] M
  WHERE M.[MESA] IS NOT NULL AND ISNULL(M.[ItemCancelado], 0) = 0
  AND M.[Data/Hora] < @DataMovimento) A
GROUP BY A.[TipoTela], A.[NumConta]
ORDER BY A.[TipoTela], A.[NumConta]
GO
CREATE PROCEDURE [Cancela_Saida_Entregador]
@Pedido int = NULL
AS
-- a delivery order's departure undone, with a driver or picked up at the counter (the delivery
-- screen's "cancel dispatch or pickup"): no driver, no departure, no return, no trip
UPDATE [Movimentação] SET [Nome Funcionário] = NULL, [Horário Saída] = NULL, [Hora Retorno] = NULL, [Tempo Viagem] = NULL WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrega_F8]
@Pedido int = NULL
AS
-- how many items the delivery order still holds (F8 moves an order that has items and cancels
-- one left empty)
SELECT COUNT(*) AS [Produto] FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND ISNULL([ItemCancelado], 0) = 0
GO
CREATE PROCEDURE [Entrega_Impresso_Fiscal_Update]
@Pedido int = NULL,
@Impresso_Fiscal bit = NULL
AS
-- whether the delivery order's fiscal receipt was printed
UPDATE [Movimentação] SET [Impresso Fiscal] = @Impresso_Fiscal WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrega_Update_Cliente]
@Codigo int = NULL,
@Loja int = NULL,
@Nome_Cliente varchar(100) = NULL,
@Data_Atualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Cartao_Credito varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@Taxa_Entrega decimal(18,4) = NULL,
@CPF varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@Tipo_Pessoa int = NULL,
@FidelidadeWeb bit = NULL,
@CpfNoCupomFiscal bit = NULL
AS
-- the delivery customer's record as the delivery screen edited it (ClienteAtualizaEntrega, in the
-- order of its fuller overload, the one 054's delivery screen calls)
UPDATE [Clientes] SET [Nome Cliente] = @Nome_Cliente, [Data Atualização] = @Data_Atualizacao, [Operador] = @Operador,
[Endereço] = @Endereco, [Bairro] = @Bairro, [Telefone] = @Telefone, [Cartão de Crédito] = @Cartao_Credito,
[Observação] = @Observacao, [Taxa Entrega] = @Taxa_Entrega, [CPF] = @CPF, [CNPJ] = @CNPJ, [Numero] = @Numero,
[Complemento] = @Complemento, [Tipo_Pessoa] = @Tipo_Pessoa, [FidelidadeWeb] = @FidelidadeWeb,
[CpfNoCupomFiscalFidelidade] = @CpfNoCupomFiscal
WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Fechamentos_Recebidos_Insert]
@Fechamento int = NULL,
@Loja int = NULL,
@Periodo varchar(100) = NULL,
@Caixa int = NULL,
@Tabela varchar(100) = NULL,
@DataCaixa datetime = NULL
AS
-- a register's closing file received into a table (LJ<store>CX<register>DT<day>No<closing>Per<period>),
-- in Fechamentos_Recebidos_Select's order; [Nº Fechamento 2] is the number the next closing follows
INSERT INTO [Fechamentos Recebidos] ([Nº Caixa], [Nº Fechamento], [Loja], [Data Caixa], [Nº Fechamento 2], [Período], [Tabela])
VALUES (@Caixa, @Fechamento, @Loja, @DataCaixa, @Fechamento, @Periodo, @Tabela)
GO
CREATE PROCEDURE [Fechamentos_Recebidos_Update]
@Loja int = NULL,
@Caixa int = NULL,
@Fechamento int = NULL
AS
-- the register set to receive the closing after @Fechamento next (Ferramentas' adjustment): the
-- highest closing taken for it becomes @Fechamento
DECLARE @Maximo int
SELECT @Maximo = MAX([Nº Fechamento 2]) FROM [Fechamentos Recebidos] WHERE [Loja] = @Loja AND [Nº Caixa] = @Caixa
IF @Maximo IS NULL
INSERT INTO [Fechamentos Recebidos] ([Nº Caixa], [Nº Fechamento], [Loja], [Nº Fechamento 2]) VALUES (@Caixa, @Fechamento, @Loja, @Fechamento)
ELSE
UPDATE [Fechamentos Recebidos] SET [Nº Fechamento 2] = @Fechamento WHERE [Loja] = @Loja AND [Nº Caixa] = @Caixa AND ([Nº Fechamento 2] > @Fechamento OR [Nº Fechamento 2] = @Maximo)
GO
CREATE PROCEDURE [Imprime_Resumo_Movimento]
AS
-- the open accounts of the tables and cards (not the counter's nor the deliveries'), each with
-- its state and total, for the movement summary slip
SELECT [MESA] AS [Mesa], MAX([Situação]) AS [Situação], SUM([Quantidade] * [Preço]) AS [Total Mesa]
FROM [Movimentação]
WHERE [MESA] IS NOT NULL AND ISNULL([ItemCancelado], 0) = 0 AND [Nº Cupom Entrega] IS NULL AND [Nº Cupom Balcão] IS NULL
AND ISNULL([Formulario], '') NOT IN ('Balcão', 'Balcao', 'Entrega')
GROUP BY [MESA]
ORDER BY [MESA]
GO
CREATE PROCEDURE [Mapa_Entrega_Pedidos]
@Loja int = NULL,
@Codigo_Cliente int = 0
AS
-- the delivery orders waiting in [Movimentação] under the delivery table -8888, one row per order
-- with its customer, for one customer when @Codigo_Cliente is not 0 (the delivery map's list)
SELECT M.[Nº Cupom Entrega], MAX(ISNULL(C.[Telefone], M.[telefone])) AS [Telefone], MAX(ISNULL(C.[Nome Cliente], M.[Nome Cliente])) AS [Nome Cliente],
MAX(C.[Endereço]) AS [Endereço], MIN(ISNULL(M.[Data Entrega], M.[Data/Hora])) AS [Data Entrega],
DATEDIFF(minute, MIN(ISNULL(M.[Data Entrega], M.[Data/Hora])), GETDATE()) AS [Minutos], MAX(M.[Horário Saída]) AS [Horário Saída],
MAX(ISNULL(M.[Horario Previsto], M.[Data/Hora])) AS [Previsao], MAX(M.[Nome Funcionário]) AS [Nome Funcionário], MAX(M.[Código Cliente]) AS [Código Cliente],
MAX(CAST(ISNULL(M.[Retirada Balcão], 0) AS int)) AS [Retirada Balcão]
FROM [Movimentação] M LEFT JOIN [Clientes] C ON C.[Código Cliente] = M.[Código Cliente] AND C.[Loja] = @Loja
WHERE M.[Nº Cupom Entrega] IS NOT NULL AND M.[Mesa] = -8888 AND ISNULL(M.[loja], @Loja) = @Loja
AND (ISNULL(@Codigo_Cliente, 0) = 0 OR M.[Código Cliente] = @Codigo_Cliente)
GROUP BY M.[Nº Cupom Entrega]
ORDER BY M.[Nº Cupom Entrega]
GO
CREATE PROCEDURE [Mapa_Entrega_Produtos]
@Pedido int = NULL
AS
-- the items of one waiting delivery order (the delivery map's product list)
SELECT [Código Produto], [Nome Produto], [Quantidade], ([Quantidade] * [Preço]) AS [Valor Total], [Observação], [Contador Inteiros]
FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND [Mesa] = -8888 AND ISNULL([ItemCancelado], 0) = 0
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Seleciona_Infos_Local_Impressao_Recebidos]
@Cupom int = NULL,
@Caixa int = NULL
AS
-- the production points that received the items of a coupon of this register (one slip each
-- when the coupon is cancelled)
SELECT DISTINCT [Local Impressão] FROM [Produto Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND ISNULL([Local Impressão], '') <> ''
GO
CREATE PROCEDURE [Seleciona_Infos_Produtos_Recebidos]
@Cupom int = NULL,
@Caixa int = NULL,
@Local_Impressao varchar(100) = NULL
AS
-- the items of a coupon of this register that one production point received
SELECT [Quantidade], [Nome Produto], [Código Produto], [Observação] FROM [Produto Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Local Impressão] = @Local_Impressao
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Visualiza_Recebimento]
@Data datetime = NULL,
@Loja int = NULL
AS
-- the day's receipts of a store by kind (the safe's movement report recalculates them from the
-- register's records), with the day's customers and items sold
SELECT
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'CHEQUE%' THEN C.[Valor Líquido] ELSE 0 END) AS [Cheque],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'CART%' THEN C.[Valor Líquido] ELSE 0 END) AS [Cartão],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'TICKET%' THEN C.[Valor Líquido] ELSE 0 END) AS [Ticket],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'CONTRA%' THEN C.[Valor Líquido] ELSE 0 END) AS [Contra-Vale],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'ASSINADA%' OR C.[Tipo Pagamento] LIKE 'PENDURA%' THEN C.[Valor Líquido] ELSE 0 END) AS [Assinada],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'CORTESIA%' THEN C.[Valor Líquido] ELSE 0 END) AS [Cortesia],
SUM(CASE WHEN C.[Tipo Pagamento] LIKE 'DINHEIRO%' THEN C.[Valor Líquido] ELSE 0 END) AS [Dinheiro],
SUM(ISNULL(C.[Número Pessoas], 0)) AS [Clientes],
(SELECT SUM(P.[Quantidade]) FROM [Produto] P WHERE P.[Loja] = @Loja AND CONVERT(date, P.[Data Caixa]) = CONVERT(date, @Data)) AS [Produtos]
FROM [Caixa] C
WHERE C.[loja] = @Loja AND CONVERT(date, C.[data caixa]) = CONVERT(date, @Data) AND ISNULL(C.[Sangria], 0) = 0
GO
CREATE PROCEDURE [Visualiza_Ultimo_Recebimento]
@Somente_Fiscal bit = 1,
@COO int = NULL
AS
-- the last coupon this register received ([Caixa Local]), with its fiscal document and TEF state,
-- for cancelling or viewing it: with @Somente_Fiscal 1 the last one printed on the fiscal
-- printer (having a COO), with @COO the one of that COO (the printer's last)
SELECT TOP 1 L.[Nº Cupom], L.[Último Apagado], L.[coo] AS [COO],
CASE WHEN ISNULL(E.[cupom fiscal], 0) = 0 THEN E.[num_cupom] END AS [BNF],
L.[Setor], ISNULL(G.[Vinculado], 0) AS [Vinculado], ISNULL(G.[TEF], 0) AS [TEF], L.[Data Operação],
E.[GuidVenda], ISNULL(E.[NFCe], 0) AS [NFCe], E.[GuidNFe] AS [GuidNfe], ISNULL(E.[SAT], 0) AS [SAT], E.[chaveCFe] AS [ChaveCFe],
CASE WHEN EXISTS (SELECT 1 FROM [Divide Cupom] D WHERE D.[GuidVenda] = E.[GuidVenda]) THEN 1 ELSE 0 END AS [Cupom Dividido],
L.[Mesa]
FROM [Caixa Local] L
LEFT JOIN [ECF Log Local] E ON E.[Nº Cupom] = L.[Nº Cupom]
LEFT JOIN (SELECT [Nº Cupom], MAX(CAST(ISNULL([Vinculado], 0) AS int)) AS [Vinculado], MAX(CAST(ISNULL([TEF], 0) AS int)) AS [TEF] FROM [G-ECF Comandos] GROUP BY [Nº Cupom]) G ON G.[Nº Cupom] = L.[Nº Cupom]
WHERE L.[Nº Cupom] IS NOT NULL AND ISNULL(L.[sangria], 0) = 0
AND (@Somente_Fiscal = 0 OR L.[coo] IS NOT NULL)
AND (@COO IS NULL OR L.[coo] = @COO)
ORDER BY L.[Data Operação] DESC, L.[Nº Cupom] DESC
GO
-- the loyalty points a register could not send to the loyalty web service, kept to be sent again
CREATE TABLE [FidelidadeWebFilaReenvio] (
[Contador] int IDENTITY(1,1) NOT NULL,
[LojaId] int NULL,
[Identificacao] varchar(100) NULL,
[Documento] varchar(100) NULL,
[GuidVenda] varchar(50) NULL,
[DataVenda] datetime NULL,
[DataLancamento] datetime NULL,
[Motivo] varchar(255) NULL,
[TipoLancamento] int NULL,
[Pontos] int NULL,
CONSTRAINT [PK_FidelidadeWebFilaReenvio] PRIMARY KEY ([Contador])
)
GO
CREATE PROCEDURE [FidelidadeWebFilaReenvioInsert]
@LojaId int = NULL,
@Identificacao varchar(100) = NULL,
@Documento varchar(100) = NULL,
@GuidVenda varchar(50) = NULL,
@DataVenda datetime = NULL,
@DataLancamento datetime = NULL,
@Motivo varchar(255) = NULL,
@TipoLancamento int = NULL,
@Pontos int = NULL
AS
-- a sale's points queued to be sent again (FidelidadeWeb.GravarFilaReenvio, by name)
INSERT INTO [FidelidadeWebFilaReenvio] ([LojaId], [Identificacao], [Documento], [GuidVenda], [DataVenda], [DataLancamento], [Motivo], [TipoLancamento], [Pontos])
VALUES (@LojaId, @Identificacao, @Documento, @GuidVenda, @DataVenda, @DataLancamento, @Motivo, @TipoLancamento, @Pontos)
GO
CREATE PROCEDURE [VisualizaPendenciaPontoCaixas]
@LojaId int = NULL
AS
-- the loyalty points of the store (its loyalty web id) this register still has to send, and since
-- when; no row when none is waiting
SELECT COUNT(*) AS [QuantidadePendente], MIN([DataLancamento]) AS [DataProblema]
FROM [FidelidadeWebFilaReenvio] WHERE [LojaId] = @LojaId
HAVING COUNT(*) > 0
GO
CREATE PROCEDURE [Digitot_Exporta_Arquivo]
@Loja int = NULL,
@Inicio datetime = NULL,
@Fim datetime = NULL
AS
-- the Digitot flow meters' day files: each day's sales of the store's products linked to a meter,
-- one row per meter, product and day, in day order; the quantity and value sold, and the
-- quantity the value makes at the menu price and the value the quantity makes at it
SELECT P.[Data Caixa], E.[Medidor Fluxo Digitot], P.[Código Produto], MAX(E.[Nome Produto]) AS [Nome Produto],
SUM(P.[Quantidade]) AS [Quantidade], SUM(P.[Quantidade] * P.[Preço]) AS [Valor],
CASE WHEN MAX(E.[Preço Venda]) > 0 THEN SUM(P.[Quantidade] * P.[Preço]) / MAX(E.[Preço Venda]) END AS [Quantidade Por Preco],
SUM(P.[Quantidade]) * MAX(E.[Preço Venda]) AS [Valor Por Preco]
FROM [Produto] P INNER JOIN [Estoque] E ON E.[Código Produto] = P.[Código Produto] AND E.[Loja] = P.[Loja]
WHERE P.[Loja] = @Loja AND E.[Integracao Digitot] = 1 AND P.[Data Caixa] >= @Inicio AND P.[Data Caixa] <= @Fim
GROUP BY P.[Data Caixa], E.[Medidor Fluxo Digitot], P.[Código Produto]
ORDER BY P.[Data Caixa], E.[Medidor Fluxo Digitot], P.[Código Produto]
GO
CREATE PROCEDURE [Pagamento_Seleciona_Produtos]
@Mesa int = NULL,
@Loja int = NULL,
@Balcao bit = 0
AS
-- the items of an account being paid (a counter sale's, @Balcao 1, stand under its number as a
-- table's do: a plain counter sale has no counter coupon number), with
-- the product's tax data of the store (and the taxes' approximate share), for the receipt (the
-- SAT CF-e's items) and the spreading of discounts and surcharges; the columns the spreading fills start at 0
SELECT M.[Código Produto], M.[Nome Produto], M.[Operador], M.[Quantidade], ISNULL(M.[Unidade], E.[Unidade]) AS [Unidade],
E.[Grupo], E.[Subgrupo] AS [SubGrupo], M.[Preço], M.[Preço] AS [PRECO_ITEM], E.[Fornecedor], M.[Composição], M.[Observação],
M.[Garçom], M.[Contador Inteiros], M.[Local Impressão], M.[Cobrar Serviço], M.[Hora], M.[Terminal], M.[Código Cliente],
M.[Promotor], M.[Créditos], ISNULL(M.[Imposto], E.[Imposto]) AS [Imposto], ISNULL(M.[Tributo], E.[Tributo]) AS [Tributo],
M.[1/3], M.[Código Adicional], M.[Impresso], M.[Loja Cliente], M.[Pontos], M.[Data/Hora], M.[Baixa de Estoque],
M.[Baixa de Estoque] AS [BAIXOU_ESTOQUE], M.[COO], M.[Serie Fiscal], M.[ECF] AS [Nº do ECF], M.[Nº NFD], 0 AS [Vários Cartões],
ISNULL(M.[AcrescimoFracionado], 0) AS [AcrescimoFracionado], CAST(M.[guidVenda] AS uniqueidentifier) AS [GuidVenda],
E.[Preço Compra], E.[Dividido por], E.[Pesável], E.[Produto Composto], E.[Não exibir no cardápio] AS [Não Exibir no Cardápio],
E.[CFOP_Venda] AS [CFOP_venda], E.[CFOP_Venda] AS [CFOP], E.[CST], E.[CSOSN], E.[CST_CSOSN_Venda], E.[CST_PIS], E.[CST_COFINS],
E.[PIS], E.[PIS_Tipo_Calculo], E.[PIS_valor], E.[COFINS], E.[COFINS_TIPO_CALCULO], E.[COFINS_VALOR],
ISNULL(E.[PER_REDUCAO_BC_ICMS], 0) AS [PER_REDUCAO_BC_ICMS], E.[TIPO_ITEM],
CAST(CASE WHEN ISNULL(E.[Promo Preço], 0) > 0 THEN 1 ELSE 0 END AS bit) AS [Promocao], ISNULL(E.[Promo Habilitado], 0) AS [PromocaoHabilitada],
E.[Promo Preço] AS [Preco_Promo], ISNULL(E.[Promo Percentual], 0) AS [PromoPercentual], E.[Promo Data Inicio] AS [PromoDataInicio],
E.[Promo Data Fim] AS [PromoDataFim], E.[Promo Hora Inicio] AS [PromoHoraInicio], E.[Promo Hora Fim] AS [PromoHoraFim],
ISNULL(M.[Valor Desconto], 0) AS [Desconto], CAST(0 AS decimal(18,4)) AS [Acrescimo], CAST(0 AS decimal(18,4)) AS [DescontoCalculoRateio],
M.[Preço] AS [ValorUnitario], M.[Quantidade] * M.[Preço] AS [ValorLiquido],
CAST(0 AS decimal(18,4)) AS [BaseCalculoICMS], CAST(0 AS decimal(18,4)) AS [ValorICMS], CAST(0 AS decimal(18,4)) AS [BaseCalculoPIS],
CAST(0 AS decimal(18,4)) AS [ValorPIS], CAST(0 AS decimal(18,4)) AS [BaseCalculoCOFINS], CAST(0 AS decimal(18,4)) AS [ValorCOFINS],
M.[Mesa Original], M.[Data Movimento ECF], M.[GuidNfe], M.[OfertaFidelidadeWeb], M.[CodigoAgenteTuristico], E.[ProdutoHappyHour],
M.[Preço Original], CAST(E.[COD_NCM] AS varchar(8)) AS [COD_NCM], ISNULL(E.[CSOSN], 0) AS [EhCSOSN], E.[CodServicoAbrasf], E.[IndicadorNaturezaOperacaoISSQN], E.[IndicadorIncentivoFiscal],
ISNULL(E.[ValorTributosFederais], 0) AS [ValorTributosFederais], ISNULL(E.[ValorTributosEstaduais], 0) AS [ValorTributosEstaduais],
ISNULL(E.[ValorTributosMunicipais], 0) AS [ValorTributosMunicipais], E.[Fonte], E.[Chave], ISNULL(M.[descontoSocioTorcedor], 0) AS [descontoSocioTorcedor],
ISNULL(M.[Valor Desconto], 0) AS [valorDesconto], CAST(0 AS decimal(18,4)) AS [AcrescimoRateado], CAST(0 AS decimal(18,4)) AS [DescontoRateado],
ROW_NUMBER() OVER (ORDER BY M.[Contador Unico]) AS [numeroItem]
FROM [Movimentação] M LEFT JOIN [Estoque] E ON E.[Código Produto] = M.[Código Produto] AND E.[Loja] = @Loja
WHERE M.[MESA] = @Mesa AND ISNULL(M.[ItemCancelado], 0) = 0
ORDER BY M.[Contador Unico]
GO
