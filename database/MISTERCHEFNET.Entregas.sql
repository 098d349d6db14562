-- Delivery and cashier (054 jobs J-054-77..95): the procedures their screens call that the schema lacked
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
