CREATE PROCEDURE [Grafico_Vendas_Ano]
@Loja int = NULL
AS
SELECT DISTINCT YEAR([data caixa]) AS [Ano] FROM [Caixa]
WHERE [loja] = @Loja AND [data caixa] IS NOT NULL
ORDER BY [Ano] DESC
GO
CREATE PROCEDURE [GraficoFaturamentoAno]
@Loja int = NULL,
@AnoInicial int = NULL,
@AnoFinal int = 0
AS
-- @Loja 0: every store; @AnoFinal 0: no last year
SELECT YEAR([data caixa]) AS [Ano], SUM([Valor Total]) AS [Total] FROM [Caixa]
WHERE (@Loja = 0 OR [loja] = @Loja) AND ISNULL([Sangria], 0) = 0
AND YEAR([data caixa]) >= @AnoInicial AND (ISNULL(@AnoFinal, 0) = 0 OR YEAR([data caixa]) <= @AnoFinal)
GROUP BY YEAR([data caixa])
ORDER BY [Ano]
GO
CREATE PROCEDURE [GraficoFaturamentoMesAno]
@Ano int = NULL,
@Loja int = NULL
AS
SELECT MONTH([data caixa]) AS [Mes], SUM([Valor Total]) AS [Total] FROM [Caixa]
WHERE YEAR([data caixa]) = @Ano AND (@Loja = 0 OR [loja] = @Loja) AND ISNULL([Sangria], 0) = 0
GROUP BY MONTH([data caixa])
ORDER BY [Mes]
GO
CREATE PROCEDURE [Grafico_Faturamento_Lojas_ano]
@Ano int = NULL
AS
SELECT L.[NOME LOJA] AS [Nome Loja], SUM(C.[Valor Total]) AS [Total]
FROM [Caixa] C INNER JOIN [Lojas] L ON L.[Código Loja] = C.[loja]
WHERE YEAR(C.[data caixa]) = @Ano AND ISNULL(C.[Sangria], 0) = 0
GROUP BY L.[NOME LOJA]
ORDER BY [Total] DESC
GO
