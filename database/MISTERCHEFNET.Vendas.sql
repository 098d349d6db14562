CREATE PROCEDURE [MapaMesaCarregaMapa]
AS
SELECT M.[MESA], MAX(M.[Situação]) AS [Situação]
FROM [Movimentação] M
WHERE ISNULL(M.[Encerrado], 0) = 0 AND M.[MESA] IS NOT NULL
GROUP BY M.[MESA]
ORDER BY M.[MESA]
GO
CREATE PROCEDURE [MapaMesaSelecionaNumeroMesasFechadas]
AS
SELECT DISTINCT [MESA] FROM [Movimentação]
WHERE ISNULL([Encerrado], 0) = 0 AND [Situação] = 'MESA FECHADA'
GO
CREATE PROCEDURE [MapaMesaSelecionaProdutosEmAberto]
AS
SELECT SUM([Quantidade] * [Preço]) AS [Total] FROM [Movimentação]
WHERE ISNULL([Encerrado], 0) = 0 AND [MESA] IS NOT NULL
GO
CREATE PROCEDURE [VisualizaProdutosLimpa]
AS
DELETE FROM [Visualiza Produtos Vendidos]
GO
CREATE PROCEDURE [VisualizaComissoesLimpa]
AS
DELETE FROM [Visualiza Comissões Pendentes]
GO
