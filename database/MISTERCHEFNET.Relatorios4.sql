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
