CREATE PROCEDURE [Grafico_Vendas_Grupo]
@Ano int = NULL,
@Loja int = NULL
AS
-- chart 0006: the store's sales of the year (products, not their parts) by group
SELECT ISNULL([Grupo], '') AS [Grupo], SUM([Quantidade] * [Preço]) AS [Total] FROM [Produto]
WHERE ISNULL([Composição], 0) = 0 AND YEAR([Data Caixa]) = @Ano AND [Loja] = @Loja
GROUP BY ISNULL([Grupo], '')
ORDER BY [Total] DESC
GO
