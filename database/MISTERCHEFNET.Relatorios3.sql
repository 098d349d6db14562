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
CREATE PROCEDURE [Proc_Rel_16_CompraProdutosDiaria]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Bonificados bit = 0,
@NaoBonificados bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 16: the purchases delivered in the period, day by day, as the screen's own query reads them;
-- only bonus deliveries (@Bonificados without @NaoBonificados) or only the others (the reverse);
-- @SelecaoLojas: the screen's store condition (e.g. ([Pedidos Compras Entregues].Loja =1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Pedidos Compras Entregues].[Data Entrega], [Pedidos Compras Entregues].[Código Produto], ISNULL([Nome Produto], ''PRODUTO DELETADO'') AS [Nome Produto], [Unidade Compra],'
SET @Comando = @Comando + N' [Pedidos Compras Entregues].[Grupo], [Pedidos Compras Entregues].[Subgrupo], [Pedidos Compras Entregues].[Fornecedor], [Pedidos Compras Entregues].[Quantidade Entregue] AS [Quantidade], [Pedidos Compras Entregues].[Quantidade Entregue] * [Preço] AS [Valor]'
SET @Comando = @Comando + N' FROM [Pedidos Compras Entregues] LEFT OUTER JOIN [Estoque] ON [Pedidos Compras Entregues].[Código Produto] = [Estoque].[Código Produto] AND [Pedidos Compras Entregues].[Loja] = [Estoque].[Loja]'
SET @Comando = @Comando + N' WHERE ISNULL([Deletado], 0) = 0'
IF @Bonificados = 1 AND @NaoBonificados = 0 SET @Comando = @Comando + N' AND [Bonificado] = 1'
IF @Bonificados = 0 AND @NaoBonificados = 1 SET @Comando = @Comando + N' AND ISNULL([Bonificado], 0) = 0'
SET @Comando = @Comando + N' AND [Pedidos Compras Entregues].[Data Entrega] >= @Inicio AND [Pedidos Compras Entregues].[Data Entrega] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' ORDER BY [Pedidos Compras Entregues].[Data Entrega], [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_17_PrecoMedio]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Fornecedor bit = 0,
@Bonificados bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 17: the average price of each product delivered in the period (by supplier with @Fornecedor),
-- as the screen's own query reads it; @Bonificados: the bonus deliveries only
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N'[Pedidos Compras Entregues].[Código Produto], [Nome Produto], [Unidade Compra], [Pedidos Compras Entregues].[Grupo], [Pedidos Compras Entregues].[Subgrupo]'
IF @Fornecedor = 1 SET @Colunas = @Colunas + N', [Pedidos Compras Entregues].[Fornecedor]'
SET @Comando = N'SELECT ' + @Colunas + N', AVG([Preço]) AS [Valor] FROM [Pedidos Compras Entregues]'
SET @Comando = @Comando + N' INNER JOIN [Estoque] ON [Pedidos Compras Entregues].[Código Produto] = [Estoque].[Código Produto] AND [Pedidos Compras Entregues].[Loja] = [Estoque].[Loja] WHERE'
IF @Bonificados = 1 SET @Comando = @Comando + N' [Bonificado] = 1 AND'
SET @Comando = @Comando + N' ISNULL([Deletado], 0) = 0 AND [Pedidos Compras Entregues].[Data Entrega] >= @Inicio AND [Pedidos Compras Entregues].[Data Entrega] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
