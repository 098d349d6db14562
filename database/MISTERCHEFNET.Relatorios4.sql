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
-- @NFCe / @SAT: the NFC-e / SAT receipts (neither: the other receipts)
SELECT P.[Loja], P.[Data Caixa] AS [Data movimento],
CASE WHEN @Periodo = 1 THEN P.[Período] END AS [Periodo], CASE WHEN @Caixa = 1 THEN P.[Nº Caixa] END AS [Nº Caixa],
P.[Tributo], P.[CFOP], P.[CST], ISNULL(P.[Imposto], 0) AS [Aliquota],
SUM(P.[Quantidade] * P.[Preço]) AS [ValorTotal],
SUM(CASE WHEN ISNULL(P.[Imposto], 0) > 0 THEN P.[Quantidade] * P.[Preço] ELSE 0 END) AS [BaseCalculoIcmsIss],
SUM(P.[Quantidade] * P.[Preço] * ISNULL(P.[Imposto], 0) / 100) AS [ValorIcmsIss]
FROM [Produto] P
WHERE ISNULL(P.[Composição], 0) = 0 AND P.[Data Caixa] >= @DataInicio AND P.[Data Caixa] <= @DataFim
AND CHARINDEX(',' + CAST(P.[Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '')) > 0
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
