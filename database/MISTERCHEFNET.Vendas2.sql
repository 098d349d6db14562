CREATE PROCEDURE [VERIFICA_TAXA_CLIENTE]
@Codigo_pessoa int = NULL,
@Loja int = NULL
AS
-- the customer's delivery fee, and whether the store has the fee's product (997) to charge it with
SELECT ISNULL((SELECT MAX([Taxa Entrega]) FROM [Clientes] WHERE [Código Cliente] = @Codigo_pessoa AND [Loja] = @Loja), 0) AS [Taxa],
CAST(CASE WHEN EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = @Loja) THEN 1 ELSE 0 END AS bit) AS [Existe_Taxa]
GO
CREATE PROCEDURE [CarregaNumeroDeMesas]
AS
-- the tables (or cards, kept in the same column) open now
SELECT COUNT(DISTINCT [MESA]) AS [Quantidade] FROM [Movimentação]
WHERE ISNULL([Encerrado], 0) = 0 AND [MESA] IS NOT NULL AND [MESA] <> 0
GO
