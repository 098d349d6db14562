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
CREATE PROCEDURE [Visualiza_Produtos_Select]
@CodigoVendedor int = 0,
@Loja int = NULL
AS
-- @CodigoVendedor 0: the products every seller sold
SELECT V.[Grupo], V.[Subgrupo], V.[Código Produto], V.[Nome Produto], SUM(V.[Quantidade]) AS [Quantidade], MAX(E.[Quantidade Estoque]) AS [Estoque], MAX(E.[Unidade]) AS [Unidade]
FROM [Visualiza Produtos Vendidos] V LEFT JOIN [Estoque] E ON E.[Código Produto] = V.[Código Produto] AND E.[Loja] = @Loja
WHERE (ISNULL(@CodigoVendedor, 0) = 0 OR V.[Garçom] = CAST(@CodigoVendedor AS varchar(20)))
GROUP BY V.[Grupo], V.[Subgrupo], V.[Código Produto], V.[Nome Produto]
ORDER BY V.[Grupo], V.[Subgrupo], V.[Nome Produto]
GO
