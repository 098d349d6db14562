CREATE PROCEDURE [REL_VENDAS_POR_SETORES]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@Setores varchar(4000) = NULL,
@Tipo varchar(1) = 'P'
AS
-- report 83: the sales (products, not their parts) of the till days of the period by store, sector, group and product;
-- @Lojas and @Setores: the chosen stores and sectors, separated by commas (empty: all);
-- @Tipo Q: the quantities sold, P: their value
SELECT P.[Loja], P.[Setor], P.[Grupo], P.[Subgrupo], P.[Código Produto] AS [CodProd], P.[Nome Produto],
SUM(CASE WHEN @Tipo = 'Q' THEN P.[Quantidade] ELSE P.[Quantidade] * P.[Preço] END) AS [Total]
FROM [Produto] P
WHERE ISNULL(P.[Composição], 0) = 0 AND P.[Data Caixa] >= @DataInicio AND P.[Data Caixa] <= @DataFim
AND (ISNULL(REPLACE(@Lojas, ' ', ''), '') = '' OR CHARINDEX(',' + CAST(P.[Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0)
AND (ISNULL(@Setores, '') = '' OR CHARINDEX(',' + ISNULL(P.[Setor], '') + ',', ',' + @Setores + ',') > 0)
GROUP BY P.[Loja], P.[Setor], P.[Grupo], P.[Subgrupo], P.[Código Produto], P.[Nome Produto]
ORDER BY P.[Loja], P.[Setor], P.[Grupo], P.[Subgrupo], P.[Nome Produto]
GO
CREATE PROCEDURE [Proc_Rel_87_Registro_Analitico_Movimento_Diario]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Multilojas bit = 0,
@Periodo bit = 0,
@Caixa bit = 0,
@Lojas varchar(4000) = NULL,
@NFCe bit = 0,
@SAT bit = 0
AS
-- report 87: the analytic record of the daily movement, the sales (products, not their parts) of the till days
-- of the period by store, day (by period and till when asked), tax situation, CFOP, CST and rate, with their
-- total, ICMS/ISS base (the taxed sales) and tax; @Lojas: the chosen stores, each followed by a comma;
-- @NFCe / @SAT: the NFC-e / SAT receipts (neither: the other receipts); without the multi-store licence
-- (@Multilojas 0) the list is not read: such a licence has its one store
SELECT P.[Loja], P.[Data Caixa] AS [Data movimento],
CASE WHEN @Periodo = 1 THEN P.[Período] END AS [Periodo], CASE WHEN @Caixa = 1 THEN P.[Nº Caixa] END AS [Nº Caixa],
P.[Tributo], P.[CFOP], P.[CST], ISNULL(P.[Imposto], 0) AS [Aliquota],
SUM(P.[Quantidade] * P.[Preço]) AS [ValorTotal],
SUM(CASE WHEN ISNULL(P.[Imposto], 0) > 0 THEN P.[Quantidade] * P.[Preço] ELSE 0 END) AS [BaseCalculoIcmsIss],
SUM(P.[Quantidade] * P.[Preço] * ISNULL(P.[Imposto], 0) / 100) AS [ValorIcmsIss]
FROM [Produto] P
WHERE ISNULL(P.[Composição], 0) = 0 AND P.[Data Caixa] >= @DataInicio AND P.[Data Caixa] <= @DataFim
AND (@Multilojas = 0 OR CHARINDEX(',' + CAST(P.[Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '')) > 0)
AND ((@NFCe = 1 AND ISNULL(P.[NFCe], 0) = 1) OR (@SAT = 1 AND ISNULL(P.[SAT], 0) = 1)
OR (@NFCe = 0 AND @SAT = 0 AND ISNULL(P.[NFCe], 0) = 0 AND ISNULL(P.[SAT], 0) = 0))
GROUP BY P.[Loja], P.[Data Caixa], CASE WHEN @Periodo = 1 THEN P.[Período] END, CASE WHEN @Caixa = 1 THEN P.[Nº Caixa] END, P.[Tributo], P.[CFOP], P.[CST], ISNULL(P.[Imposto], 0)
ORDER BY P.[Loja], P.[Data Caixa], 3, 4, P.[Tributo], P.[CFOP], P.[CST]
GO
CREATE PROCEDURE [Relatorio_Combos_Vendidos]
@sLOJAS varchar(4000) = NULL,
@sCOMBOS varchar(4000) = NULL,
@dDATA_INI datetime = NULL,
@dDATA_FIM datetime = NULL
AS
-- report 82: the combos sold in the period by store, combo and day: how many, the combo's price (its items),
-- its discount, the discounts and the total; @sLOJAS and @sCOMBOS: the chosen stores and combos, separated by commas
SELECT V.[NumLoja], C.[Descricao], COUNT(*) AS [QtdCombosVendidos], SUM(V.[Valor]) / COUNT(*) AS [ValorCombo],
ISNULL(V.[ValorDesconto], 0) AS [ValorDescontoUnit], SUM(ISNULL(V.[ValorDesconto], 0)) AS [ValorDescontoTotal],
SUM(V.[Valor]) - SUM(ISNULL(V.[ValorDesconto], 0)) AS [ValorTotal], V.[DataVenda]
FROM (SELECT L.[NumLoja], L.[CodigoCombo], L.[ValorDesconto], CAST(L.[DataVenda] AS date) AS [DataVenda],
ISNULL((SELECT SUM(I.[Valor] * I.[Quantidade]) FROM [CombosVendidosItens Local] I WHERE I.[ComboVendidoId] = L.[ID]), 0) AS [Valor]
FROM [CombosVendidos local] L
WHERE L.[DataVenda] >= @dDATA_INI AND L.[DataVenda] < DATEADD(day, 1, @dDATA_FIM)
AND CHARINDEX(',' + CAST(L.[NumLoja] AS varchar(20)) + ',', ',' + REPLACE(@sLOJAS, ' ', '') + ',') > 0
AND CHARINDEX(',' + CAST(L.[CodigoCombo] AS varchar(20)) + ',', ',' + REPLACE(@sCOMBOS, ' ', '') + ',') > 0) V
INNER JOIN [Combo] C ON C.[codigo] = V.[CodigoCombo] AND C.[CodigoLoja] = V.[NumLoja]
GROUP BY V.[NumLoja], C.[Descricao], ISNULL(V.[ValorDesconto], 0), V.[DataVenda]
ORDER BY V.[NumLoja], C.[Descricao], V.[DataVenda]
GO
CREATE PROCEDURE [Relatorio_Venda_Sintetica]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Modelo int = 0,
@Area int = 0,
@Categorias varchar(4000) = NULL
AS
-- report 81: the synthetic sales of the period: each product (not the parts of a composed one) of the chosen
-- subgroups with its quantity, average price, discount, total and share of the sales, and on each row the totals
-- of the period: receipts (QTDEVENDA) and their value, average ticket, people served (a day's average too), items
-- sold (VOLUME), cancelled items and their value, drawer openings (each receipt and each cash drop), the products'
-- total, the cash drops (DESPESA) and the receipts less the drops (DIFERENCA);
-- @Modelo / @Area: the stores of that model / area (0: all); @Categorias: the subgroups quoted, as 'A','B' (empty: all)
DECLARE @Lojas TABLE ([Loja] int)
INSERT INTO @Lojas ([Loja]) SELECT [Código Loja] FROM [Lojas]
WHERE (ISNULL(@Area, 0) = 0 OR [CODIGO_AREA] = @Area) AND (ISNULL(@Modelo, 0) = 0 OR [ID_MODELOLOJA] = CAST(@Modelo AS varchar(50)))
IF ISNULL(@Area, 0) = 0 AND ISNULL(@Modelo, 0) = 0 INSERT INTO @Lojas ([Loja]) SELECT DISTINCT [Loja] FROM [Produto] WHERE [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] NOT IN (SELECT [Loja] FROM @Lojas)
DECLARE @QtdeVenda decimal(18,4), @TotalVenda decimal(18,4), @Atendimento decimal(18,4), @Dias int, @Gaveta int, @Despesa decimal(18,4)
SELECT @QtdeVenda = COUNT(*), @TotalVenda = ISNULL(SUM([Valor Total]), 0), @Atendimento = ISNULL(SUM(ISNULL([Número Pessoas], 1)), 0), @Dias = COUNT(DISTINCT [Data Caixa])
FROM [Caixa] WHERE ISNULL([Sangria], 0) = 0 AND [Valor Total] > 0 AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] IN (SELECT [Loja] FROM @Lojas)
SELECT @Despesa = ISNULL(SUM(ABS([Valor Total])), 0) FROM [Caixa] WHERE [Sangria] = 1 AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] IN (SELECT [Loja] FROM @Lojas)
SELECT @Gaveta = COUNT(*) FROM [Caixa] WHERE ([Sangria] = 1 OR [Valor Total] > 0) AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] IN (SELECT [Loja] FROM @Lojas)
DECLARE @VolumeCancelado decimal(18,4), @TotalCancelado decimal(18,4)
SELECT @VolumeCancelado = ISNULL(SUM([Quantidade]), 0), @TotalCancelado = ISNULL(SUM([Quantidade] * [Preço]), 0) FROM [Pedidos Cancelados]
WHERE [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] IN (SELECT [Loja] FROM @Lojas)
DECLARE @Vendas TABLE ([SubGrupo] varchar(100), [Nome Produto] varchar(255), [Quantidade] decimal(18,4), [Valor] decimal(18,4), [Desconto] decimal(18,4))
INSERT INTO @Vendas SELECT [Subgrupo], [Nome Produto], SUM([Quantidade]), SUM([Quantidade] * [Preço]), SUM(ISNULL([DESCONTO], 0)) FROM [Produto]
WHERE ISNULL([Composição], 0) = 0 AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim AND [Loja] IN (SELECT [Loja] FROM @Lojas)
AND (ISNULL(@Categorias, '') = '' OR CHARINDEX('''' + ISNULL([Subgrupo], '') + '''', @Categorias) > 0)
GROUP BY [Subgrupo], [Nome Produto]
DECLARE @TotalGeral decimal(18,4), @Volume decimal(18,4)
SELECT @TotalGeral = ISNULL(SUM([Valor] - [Desconto]), 0), @Volume = ISNULL(SUM([Quantidade]), 0) FROM @Vendas
SELECT [SubGrupo], [Nome Produto], [Quantidade] AS [QTDEVENDAPRODUTO], CASE WHEN [Quantidade] <> 0 THEN [Valor] / [Quantidade] ELSE 0 END AS [PRECOPRODUTO],
[Desconto] AS [DESCONTOPRODUTO], [Valor] - [Desconto] AS [VLRTOTALPRODUTO], CASE WHEN @TotalGeral <> 0 THEN ([Valor] - [Desconto]) * 100 / @TotalGeral ELSE 0 END AS [PERCENTUALVENDAS],
@QtdeVenda AS [QTDEVENDA], @TotalVenda AS [TOTALVENDA], CASE WHEN @QtdeVenda <> 0 THEN @TotalVenda / @QtdeVenda ELSE 0 END AS [TICKETMEDIOVENDA],
@Atendimento AS [TOTALATENDIMENTO], @Volume AS [VOLUME], @VolumeCancelado AS [VOLUMEVENDACANCELADA], @TotalCancelado AS [TOTALVENDACANCELADA],
CASE WHEN @Dias <> 0 THEN @Atendimento / @Dias ELSE 0 END AS [MEDIAATENDIMENTODIA], @Gaveta AS [ABERTURAGAVETA], @TotalGeral AS [TOTALGERALVENDA],
@Despesa AS [DESPESA], @TotalVenda - @Despesa AS [DIFERENCA]
FROM @Vendas ORDER BY [SubGrupo], [Nome Produto]
GO
CREATE PROCEDURE [Relatorio_Mapa_Resumo_ECF]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- report 67: the ECF summary map, each Z reduction of the store's fiscal printers in the period (the fiscal books):
-- its grand total, gross sale (the grand total's rise), cancellations, discounts (the rest of the rise), net sale,
-- ISS, exempt, not taxed and substituted totals, and each ICMS rate (TP 01..08) with its base and tax
SELECT [Data Movimento], [Nº ECF Estabelecimento] AS [Nº ECF], [Contador Z Final] AS [CRZ], [coo final] AS [COO],
CAST([tg final] AS decimal(18,4)) AS [Totalizador Geral], CAST([tg final] AS decimal(18,4)) - ISNULL([tg inicial], 0) AS [Venda Bruta],
ISNULL([Cancelamentos], 0) AS [Totalizador de Cancelamentos],
CAST([tg final] AS decimal(18,4)) - ISNULL([tg inicial], 0) - ISNULL([Cancelamentos], 0) - ISNULL([Valor Contabil], 0) AS [Totalizador de Descontos],
ISNULL([Valor Contabil], 0) AS [Venda Líquida], ISNULL([ISS], 0) AS [Valor ISS], ISNULL([Isento], 0) AS [Totalizador de Insenção],
ISNULL([Nao Tributado], 0) AS [Totalizador de Nao Incidencia], ISNULL([Base Retencao 1], 0) + ISNULL([Base Retencao 2], 0) + ISNULL([Base Retencao 3], 0) AS [Totalizador de Substituição],
CASE WHEN [Aliquota 1] IS NOT NULL THEN 'T' END AS [Tipo TP 01], [Aliquota 1] AS [TP 01], [Base ICMS 1] AS [Base Calculo TP 01], [Valor ICMS 1] AS [Valor TP 01],
CASE WHEN [Aliquota 2] IS NOT NULL THEN 'T' END AS [Tipo TP 02], [Aliquota 2] AS [TP 02], [Base ICMS 2] AS [Base Calculo TP 02], [Valor ICMS 2] AS [Valor TP 02],
CASE WHEN [Aliquota 3] IS NOT NULL THEN 'T' END AS [Tipo TP 03], [Aliquota 3] AS [TP 03], [Base ICMS 3] AS [Base Calculo TP 03], [Valor ICMS 3] AS [Valor TP 03],
CASE WHEN [Aliquota 4] IS NOT NULL THEN 'T' END AS [Tipo TP 04], [Aliquota 4] AS [TP 04], [Base ICMS 4] AS [Base Calculo TP 04], [Valor ICMS 4] AS [Valor TP 04],
CASE WHEN [Aliquota 5] IS NOT NULL THEN 'T' END AS [Tipo TP 05], [Aliquota 5] AS [TP 05], [Base ICMS 5] AS [Base Calculo TP 05], [Valor ICMS 5] AS [Valor TP 05],
CASE WHEN [Aliquota 6] IS NOT NULL THEN 'T' END AS [Tipo TP 06], [Aliquota 6] AS [TP 06], [Base ICMS 6] AS [Base Calculo TP 06], [Valor ICMS 6] AS [Valor TP 06],
CASE WHEN [Aliquota 7] IS NOT NULL THEN 'T' END AS [Tipo TP 07], [Aliquota 7] AS [TP 07], [Base ICMS 7] AS [Base Calculo TP 07], [Valor ICMS 7] AS [Valor TP 07],
CASE WHEN [Aliquota 8] IS NOT NULL THEN 'T' END AS [Tipo TP 08], [Aliquota 8] AS [TP 08], [Base ICMS 8] AS [Base Calculo TP 08], [Valor ICMS 8] AS [Valor TP 08],
CAST(NULL AS varchar(1)) AS [Tipo TP 09], CAST(NULL AS decimal(18,4)) AS [TP 09], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 09], CAST(NULL AS decimal(18,4)) AS [Valor TP 09],
CAST(NULL AS varchar(1)) AS [Tipo TP 10], CAST(NULL AS decimal(18,4)) AS [TP 10], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 10], CAST(NULL AS decimal(18,4)) AS [Valor TP 10],
CAST(NULL AS varchar(1)) AS [Tipo TP 11], CAST(NULL AS decimal(18,4)) AS [TP 11], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 11], CAST(NULL AS decimal(18,4)) AS [Valor TP 11],
CAST(NULL AS varchar(1)) AS [Tipo TP 12], CAST(NULL AS decimal(18,4)) AS [TP 12], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 12], CAST(NULL AS decimal(18,4)) AS [Valor TP 12],
CAST(NULL AS varchar(1)) AS [Tipo TP 13], CAST(NULL AS decimal(18,4)) AS [TP 13], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 13], CAST(NULL AS decimal(18,4)) AS [Valor TP 13],
CAST(NULL AS varchar(1)) AS [Tipo TP 14], CAST(NULL AS decimal(18,4)) AS [TP 14], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 14], CAST(NULL AS decimal(18,4)) AS [Valor TP 14],
CAST(NULL AS varchar(1)) AS [Tipo TP 15], CAST(NULL AS decimal(18,4)) AS [TP 15], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 15], CAST(NULL AS decimal(18,4)) AS [Valor TP 15],
CAST(NULL AS varchar(1)) AS [Tipo TP 16], CAST(NULL AS decimal(18,4)) AS [TP 16], CAST(NULL AS decimal(18,4)) AS [Base Calculo TP 16], CAST(NULL AS decimal(18,4)) AS [Valor TP 16]
FROM [Livros Fiscais]
WHERE [Data Movimento] >= @DataInicio AND [Data Movimento] <= @DataFim AND [Loja] = @Loja
ORDER BY [Data Movimento], [Nº ECF Estabelecimento], [Contador Z Final]
GO
CREATE PROCEDURE [Proc_Rel_92_ConsumoClientesDetalhado]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@TiposNota varchar(4000) = NULL,
@CupomFiscal bit = 0
AS
-- report 92: each customer's consumption in the till days of the period, from the documents of the chosen stores
-- (the ECF log): the notes of the chosen types and, with @CupomFiscal, the fiscal receipts; with its value,
-- value less the discounts, net value, last visit, visits, points, type, phone and district;
-- @Lojas: the stores separated by commas; @TiposNota: the note types, each after a comma (,1,2)
SELECT L.[codigo_cliente] AS [CodigoCliente], MAX(C.[Nome Cliente]) AS [NomeCliente],
SUM(ISNULL(L.[SUBTOTAL DOCUMENTO], L.[Total Documento])) AS [Valor],
SUM(ISNULL(L.[SUBTOTAL DOCUMENTO], L.[Total Documento]) - ISNULL(L.[DESCONTO SUBTOTAL], 0)) AS [ValorComDesconto],
SUM(L.[Total Documento]) AS [ValorLiquido], MAX(L.[Data Caixa]) AS [UltimaVisita], COUNT(*) AS [Visitas],
MAX(C.[Pontos]) AS [Pontos], L.[Loja], MAX(C.[Tipo]) AS [TipoCliente], MAX(C.[Telefone]) AS [Telefone], MAX(C.[Bairro]) AS [Bairro]
FROM [ECF Log] L LEFT OUTER JOIN [Clientes] C ON C.[Código Cliente] = L.[codigo_cliente] AND C.[Loja] = L.[Loja]
WHERE L.[codigo_cliente] IS NOT NULL AND L.[Data Caixa] >= @DataInicio AND L.[Data Caixa] <= @DataFim
AND ISNULL(L.[Cancelado], '0') IN ('0', '', 'N')
AND CHARINDEX(',' + CAST(L.[Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
AND (CHARINDEX(',' + CAST(L.[TipoNota] AS varchar(20)) + ',', ISNULL(@TiposNota, '') + ',') > 0 OR (@CupomFiscal = 1 AND L.[cupom fiscal] = 1))
GROUP BY L.[codigo_cliente], L.[Loja]
ORDER BY MAX(C.[Nome Cliente])
GO
CREATE PROCEDURE [TipoNota_Carrega_Grade]
AS
-- the note types (code and description), as the report screens list them to choose from
SELECT [Codigo], [Descricao] FROM [TipoNota] ORDER BY [Codigo]
GO
CREATE PROCEDURE [Proc_Rel_92_ConsumoClientesDetalhado_Cupons]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@CodigoCliente int = NULL,
@Loja int = NULL,
@TiposNota varchar(4000) = NULL,
@CupomFiscal bit = 0
AS
-- report 92: the customer's documents of the period in the store (as Proc_Rel_92_ConsumoClientesDetalhado counts them),
-- each with its kind, number, value, freight, net value and, for a note, its series, number and guid
SELECT L.[codigo_cliente] AS [CodigoCliente], L.[Data Caixa],
CASE WHEN L.[cupom fiscal] = 1 THEN 'CUPOM FISCAL' WHEN L.[nf-e] = 1 THEN 'NF-E' WHEN L.[NFCe] = 1 THEN 'NFC-E' WHEN L.[PED] = 1 THEN 'PED' ELSE 'NOTA' END AS [TipoVenda],
L.[Nº Cupom] AS [NumeroCupom], ISNULL(L.[SUBTOTAL DOCUMENTO], L.[Total Documento]) AS [Valor], L.[Frete], L.[Total Documento] AS [ValorLiquido], L.[Loja],
L.[Num_Serie_NF] AS [SerieNota], CASE WHEN L.[GuidNfe] IS NOT NULL THEN L.[num_cupom] END AS [NumeroNota], L.[GuidNfe] AS [GuidNFe]
FROM [ECF Log] L
WHERE L.[codigo_cliente] = @CodigoCliente AND L.[Loja] = @Loja AND L.[Data Caixa] >= @DataInicio AND L.[Data Caixa] <= @DataFim
AND ISNULL(L.[Cancelado], '0') IN ('0', '', 'N')
AND (CHARINDEX(',' + CAST(L.[TipoNota] AS varchar(20)) + ',', ISNULL(@TiposNota, '') + ',') > 0 OR (@CupomFiscal = 1 AND L.[cupom fiscal] = 1))
ORDER BY L.[Data Caixa], L.[Nº Cupom]
GO
CREATE PROCEDURE [Proc_Rel_92_ConsumoClientesDetalhado_Produtos]
@DataCaixa datetime = NULL,
@DataVisita datetime = NULL,
@CodigoCliente int = NULL,
@Loja int = NULL,
@Cupom int = NULL,
@NumeroNota varchar(100) = NULL,
@GuidNFe varchar(50) = NULL
AS
-- report 92: the products of one of the customer's documents: the receipt's sales of that till day in the store
-- (a note's by its guid), with quantity, value, discount and net value
-- unused: @DataVisita (the receipt is found by its till day and number), @CodigoCliente (the receipt or note
-- picked is already the customer's), @NumeroNota (a note is found by its guid)
SELECT P.[Código Produto], P.[Nome Produto], SUM(P.[Quantidade]) AS [Quantidade], SUM(P.[Quantidade] * P.[Preço]) AS [Valor],
SUM(ISNULL(P.[DESCONTO], 0)) AS [Desconto], SUM(P.[Quantidade] * P.[Preço]) - SUM(ISNULL(P.[DESCONTO], 0)) AS [Valor Liquido]
FROM [Produto] P
WHERE ISNULL(P.[Composição], 0) = 0 AND P.[Loja] = @Loja AND P.[Data Caixa] >= @DataCaixa AND P.[Data Caixa] < DATEADD(day, 1, @DataCaixa)
AND ((@GuidNFe IS NULL AND P.[Nº Cupom] = @Cupom) OR (@GuidNFe IS NOT NULL AND P.[GuidNfe] = @GuidNFe))
GROUP BY P.[Código Produto], P.[Nome Produto]
ORDER BY P.[Nome Produto]
GO
CREATE PROCEDURE [FluxoCaixa_Insert]
@Data datetime = NULL,
@Receber decimal(18,4) = 0,
@Pagar decimal(18,4) = 0,
@Saldo decimal(18,4) = 0
AS
-- report 6: one day's amount to receive or to pay, which the cash-flow screen sums day by day
INSERT INTO [Fluxo de Caixa] ([Data], [receber], [pagar], [Saldo]) VALUES (@Data, @Receber, @Pagar, @Saldo)
GO
CREATE PROCEDURE [Proc_Rel_87_DebitoAutomatico]
@Lojas varchar(4000) = NULL,
@Contas varchar(4000) = NULL,
@LojaPadrao int = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorDataRemessa bit = 0,
@PorDataVencimento bit = 0,
@Conciliados bit = 0,
@NaoConciliados bit = 0
AS
-- report 90 (automatic debit): the fees sent to the bank for automatic debit (the remittance control) of the chosen
-- stores and financial accounts whose remittance date (@PorDataRemessa) or due date (@PorDataVencimento) falls in the
-- period, reconciled and/or not; with the store's state and city, the account, document, remittance and return file
-- numbers (NSA), the fee's kind (1 franchise, 2 advertising), value and the sales period it charges;
-- @Lojas, @Contas: codes separated by commas
SELECT L.[UF], L.[Cidade], R.[CodigoLoja] AS [Loja], CF.[Nome Conta] AS [NomeConta], R.[NumeroDocumento] AS [Documento],
R.[DataGeracao] AS [DataRemessa], R.[DataVencimento], R.[DataConciliacao], R.[NumeroSequencialArquivo] AS [NSARemessa],
R.[NumeroSequencialArquivoRetorno] AS [NSARetorno],
CASE R.[TipoTaxa] WHEN 1 THEN 'TAXA DE FRANQUIA' WHEN 2 THEN 'TAXA DE PROPAGANDA' END AS [Tipo], R.[ValorTaxa] AS [Valor],
CONVERT(varchar(10), R.[DataInicial], 103) + ' a ' + CONVERT(varchar(10), R.[DataFinal], 103) AS [Periodo]
FROM [ControleRemessaDebitoAutomatico] R
LEFT OUTER JOIN [Lojas] L ON L.[Código Loja] = R.[CodigoLoja]
LEFT OUTER JOIN [Contas Financeiras] CF ON CF.[Código Conta] = R.[CodigoContaFinanceira] AND CF.[Loja] = @LojaPadrao
WHERE CHARINDEX(',' + CAST(R.[CodigoLoja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
AND CHARINDEX(',' + CAST(R.[CodigoContaFinanceira] AS varchar(20)) + ',', ',' + REPLACE(@Contas, ' ', '') + ',') > 0
AND ((@PorDataRemessa = 1 AND R.[DataGeracao] >= @DataInicio AND R.[DataGeracao] < DATEADD(day, 1, @DataFim))
OR (@PorDataVencimento = 1 AND R.[DataVencimento] >= @DataInicio AND R.[DataVencimento] < DATEADD(day, 1, @DataFim)))
AND ((@Conciliados = 1 AND R.[Conciliado] = 1) OR (@NaoConciliados = 1 AND ISNULL(R.[Conciliado], 0) = 0))
ORDER BY R.[CodigoLoja], R.[DataVencimento]
GO
