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
CREATE PROCEDURE [FuncionariosAcessoSelectSetores]
@Usuario varchar(50) = NULL,
@Loja int = NULL,
@Tela varchar(100) = NULL
AS
-- the active sales sectors (of the screen @Tela, when named), each with the screen it opens
-- unused: @Usuario @Loja (no rights table names the sectors; [SetoresVenda] keeps no store)
SELECT [ID], [IDTIPOTELA] AS [IDTipoTela], [Ativo], [Tela], [Setor], [Tela] AS [TelaAcesso], [CorTela], [DataCriacao], [DataModificacao]
FROM [SetoresVenda]
WHERE ISNULL([Ativo], 0) = 1 AND (@Tela IS NULL OR [Tela] = @Tela)
ORDER BY [IDTIPOTELA]
GO
