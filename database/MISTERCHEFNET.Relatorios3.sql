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
SET @Comando = @Comando + N' [Pedidos Compras Entregues].[Grupo], [Pedidos Compras Entregues].[Subgrupo], [Pedidos Compras Entregues].[Fornecedor], [Pedidos Compras Entregues].[Quantidade Entregue] AS [Quantidade], [Pedidos Compras Entregues].[Quantidade Entregue] * [Estoque].[Preço] AS [Valor]'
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
SET @Comando = N'SELECT ' + @Colunas + N', AVG([Estoque].[Preço]) AS [Valor] FROM [Pedidos Compras Entregues]'
SET @Comando = @Comando + N' INNER JOIN [Estoque] ON [Pedidos Compras Entregues].[Código Produto] = [Estoque].[Código Produto] AND [Pedidos Compras Entregues].[Loja] = [Estoque].[Loja] WHERE'
IF @Bonificados = 1 SET @Comando = @Comando + N' [Bonificado] = 1 AND'
SET @Comando = @Comando + N' ISNULL([Deletado], 0) = 0 AND [Pedidos Compras Entregues].[Data Entrega] >= @Inicio AND [Pedidos Compras Entregues].[Data Entrega] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_15_CompraProdutos]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Fornecedor bit = 0,
@Bonificados bit = 0,
@NaoBonificados bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 15: the quantity and value of each product delivered in the period (by supplier with @Fornecedor),
-- as the screen's own query reads them; only bonus deliveries or only the others when one of the two is checked
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N'[Pedidos Compras Entregues].[Código Produto], [Nome Produto], [Unidade Compra], [Pedidos Compras Entregues].[Grupo], [Pedidos Compras Entregues].[Subgrupo]'
IF @Fornecedor = 1 SET @Colunas = @Colunas + N', [Pedidos Compras Entregues].[Fornecedor]'
SET @Comando = N'SELECT ' + REPLACE(@Colunas, N'[Nome Produto]', N'ISNULL([Nome Produto], ''PRODUTO DELETADO'') AS [Nome Produto]')
SET @Comando = @Comando + N', SUM([Pedidos Compras Entregues].[Quantidade Entregue]) AS [Quantidade], SUM([Pedidos Compras Entregues].[Quantidade Entregue] * [Estoque].[Preço]) AS [Valor]'
SET @Comando = @Comando + N' FROM [Pedidos Compras Entregues] LEFT OUTER JOIN [Estoque] ON [Pedidos Compras Entregues].[Código Produto] = [Estoque].[Código Produto] AND [Pedidos Compras Entregues].[Loja] = [Estoque].[Loja] WHERE'
IF @Bonificados = 1 AND @NaoBonificados = 0 SET @Comando = @Comando + N' [Bonificado] = 1 AND'
IF @Bonificados = 0 AND @NaoBonificados = 1 SET @Comando = @Comando + N' ISNULL([Bonificado], 0) = 0 AND'
SET @Comando = @Comando + N' ISNULL([Deletado], 0) = 0 AND [Pedidos Compras Entregues].[Data Entrega] >= @Inicio AND [Pedidos Compras Entregues].[Data Entrega] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_18_CompraMensalFornecedor]
@Bonificados bit = 0,
@NaoBonificados bit = 0,
@Ano int = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 18: each supplier's deliveries of the year by month and in all, as the screen's own query sums
-- their [Valor]; only bonus deliveries or only the others when one of the two is checked;
-- @SelecaoLojas: the screen's store condition on R (e.g. (R.Loja =1))
DECLARE @Comando nvarchar(4000)
DECLARE @Mes int
SET @Comando = N'SELECT R.[Fornecedor]'
SET @Mes = 1
WHILE @Mes <= 12
BEGIN
    SET @Comando = @Comando + N', SUM(CASE WHEN MONTH(R.[Data Entrega]) = ' + CAST(@Mes AS nvarchar(2)) + N' THEN R.[Valor] ELSE 0 END) AS [' +
        CASE @Mes WHEN 1 THEN N'Jan' WHEN 2 THEN N'Fev' WHEN 3 THEN N'Mar' WHEN 4 THEN N'Abr' WHEN 5 THEN N'Mai' WHEN 6 THEN N'Jun'
        WHEN 7 THEN N'Jul' WHEN 8 THEN N'Ago' WHEN 9 THEN N'Set' WHEN 10 THEN N'Out' WHEN 11 THEN N'Nov' ELSE N'Dez' END + N']'
    SET @Mes = @Mes + 1
END
SET @Comando = @Comando + N', SUM(R.[Valor]) AS [Total] FROM [Pedidos Compras Entregues] R WHERE ISNULL(R.[Deletado], 0) = 0'
IF @Bonificados = 1 AND @NaoBonificados = 0 SET @Comando = @Comando + N' AND R.[Bonificado] = 1'
IF @Bonificados = 0 AND @NaoBonificados = 1 SET @Comando = @Comando + N' AND ISNULL(R.[Bonificado], 0) = 0'
SET @Comando = @Comando + N' AND R.[Valor] > 0 AND YEAR(R.[Data Entrega]) = @AnoFiltro AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY R.[Fornecedor] ORDER BY R.[Fornecedor]'
EXEC sp_executesql @Comando, N'@AnoFiltro int', @Ano
GO
CREATE PROCEDURE [Proc_Rel_19_ComprasMensaisFornecedores]
@Bonificados bit = 0,
@NaoBonificados bit = 0,
@Ano int = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 19: each product's deliveries of the year by store, month and in all, as the screen's own query
-- sums their [Valor]; only bonus deliveries or only the others when one of the two is checked;
-- @SelecaoLojas: the screen's store condition on R (e.g. (R.Loja =1))
DECLARE @Comando nvarchar(4000)
DECLARE @Mes int
SET @Comando = N'SELECT R.[Loja], R.[Código Produto], [Estoque].[Nome Produto], R.[Grupo], R.[Subgrupo]'
SET @Mes = 1
WHILE @Mes <= 12
BEGIN
    SET @Comando = @Comando + N', SUM(CASE WHEN MONTH(R.[Data Entrega]) = ' + CAST(@Mes AS nvarchar(2)) + N' THEN R.[Valor] ELSE 0 END) AS [' +
        CASE @Mes WHEN 1 THEN N'Jan' WHEN 2 THEN N'Fev' WHEN 3 THEN N'Mar' WHEN 4 THEN N'Abr' WHEN 5 THEN N'Mai' WHEN 6 THEN N'Jun'
        WHEN 7 THEN N'Jul' WHEN 8 THEN N'Ago' WHEN 9 THEN N'Set' WHEN 10 THEN N'Out' WHEN 11 THEN N'Nov' ELSE N'Dez' END + N']'
    SET @Mes = @Mes + 1
END
SET @Comando = @Comando + N', SUM(R.[Valor]) AS [Total] FROM [Pedidos Compras Entregues] R'
SET @Comando = @Comando + N' LEFT OUTER JOIN [Estoque] ON R.[Código Produto] = [Estoque].[Código Produto] AND R.[Loja] = [Estoque].[Loja] WHERE ISNULL(R.[Deletado], 0) = 0'
IF @Bonificados = 1 AND @NaoBonificados = 0 SET @Comando = @Comando + N' AND R.[Bonificado] = 1'
IF @Bonificados = 0 AND @NaoBonificados = 1 SET @Comando = @Comando + N' AND ISNULL(R.[Bonificado], 0) = 0'
SET @Comando = @Comando + N' AND R.[Valor] > 0 AND YEAR(R.[Data Entrega]) = @AnoFiltro AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY R.[Loja], R.[Código Produto], [Estoque].[Nome Produto], R.[Grupo], R.[Subgrupo] ORDER BY [Estoque].[Nome Produto]'
EXEC sp_executesql @Comando, N'@AnoFiltro int', @Ano
GO
CREATE PROCEDURE [Proc_Rel_49_FaturamentoPeriodo]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja bit = 0,
@Caixa bit = 0,
@ContraVale bit = 0,
@Assinada bit = 0,
@Cortesias bit = 0,
@Sangria bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 49: the takings of the till days of the period by shift (Período 1, 2, 3) and in all, by day (and
-- store, till), as the screen's query in 055 reads [Recebimentos]: contra vales, signed tabs and courtesies
-- only when their box is checked, cash drops never, and with @Sangria the drops of each shift taken off;
-- @SelecaoLojas: the screen's store condition (e.g. (Loja = 1))
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
DECLARE @Tipos nvarchar(1000)
DECLARE @Periodo int
SET @Colunas = N'[Data Caixa]'
IF @Loja = 1 SET @Colunas = @Colunas + N', [Loja]'
IF @Caixa = 1 SET @Colunas = @Colunas + N', [Nº Caixa]'
SET @Tipos = N'[Tipo Pagamento] <> ''SANGRIA DINHEIRO'''
IF @ContraVale = 0 SET @Tipos = @Tipos + N' AND [Tipo Pagamento] <> ''CONTRA VALE'''
IF @Assinada = 0 SET @Tipos = @Tipos + N' AND [Tipo Pagamento] <> ''ASSINADA'''
IF @Cortesias = 0 SET @Tipos = @Tipos + N' AND [Tipo Pagamento] <> ''CORTESIA'''
SET @Comando = N'SELECT ' + @Colunas
SET @Periodo = 1
WHILE @Periodo <= 3
BEGIN
    SET @Comando = @Comando + N', SUM(CASE WHEN ' + @Tipos + N' AND [Período] = ''' + CAST(@Periodo AS nvarchar(1)) + N''' THEN [Valor Total] END)'
    IF @Sangria = 1 SET @Comando = @Comando + N' - ISNULL(SUM(CASE WHEN [Tipo Pagamento] = ''SANGRIA DINHEIRO'' AND [Período] = ''' + CAST(@Periodo AS nvarchar(1)) + N''' THEN [Valor Total] END), 0)'
    SET @Comando = @Comando + N' AS [' + CAST(@Periodo AS nvarchar(1)) + N']'
    SET @Periodo = @Periodo + 1
END
SET @Comando = @Comando + N', SUM(CASE WHEN ' + @Tipos + N' THEN [Valor Total] END)'
IF @Sangria = 1 SET @Comando = @Comando + N' - ISNULL(SUM(CASE WHEN [Tipo Pagamento] = ''SANGRIA DINHEIRO'' THEN [Valor Total] END), 0)'
SET @Comando = @Comando + N' AS [Total] FROM [Recebimentos] WHERE [Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' HAVING SUM(CASE WHEN ' + @Tipos + N' THEN 1 ELSE 0 END) > 0 ORDER BY ' + @Colunas
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_75_DescidaProduto]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja bit = 0,
@Fornecedor bit = 0,
@Grupo bit = 0,
@Subgrupo bit = 0,
@Percentual1 decimal(18,4) = 0,
@Percentual2 decimal(18,4) = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 75: what to bring down of each product, as the screen's own query reads the items sold (not the
-- composed ones) in the till days of the period: the quantity, its cost ([Preço Compra] by [Dividido por])
-- and the quantity grown by each of the two percentages; @SelecaoLojas: the screen's store condition
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N'[Código Produto], [Nome Produto], [Unidade]'
IF @Loja = 1 SET @Colunas = @Colunas + N', [Loja]'
IF @Fornecedor = 1 SET @Colunas = @Colunas + N', [Fornecedor]'
IF @Grupo = 1 SET @Colunas = @Colunas + N', [Grupo]'
IF @Subgrupo = 1 SET @Colunas = @Colunas + N', [Subgrupo]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM([Quantidade]) AS [Quantidade], SUM([Quantidade] * ([Preço Compra] / [Dividido por])) AS [Valor]'
SET @Comando = @Comando + N', SUM([Quantidade]) + ((SUM([Quantidade]) / 100) * @P1) AS [Percentual1], SUM([Quantidade]) + ((SUM([Quantidade]) / 100) * @P2) AS [Percentual2]'
SET @Comando = @Comando + N' FROM [Produto] WHERE ISNULL([Composto], 0) = 0 AND [Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @P1 decimal(18,4), @P2 decimal(18,4)', @DataInicio, @DataFim, @Percentual1, @Percentual2
GO
CREATE PROCEDURE [Proc_Rel_69_TransferenciaProdutos]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 69: the products moved between tables in the till days of the period, with their value, as the
-- screen's query in 055 reads [Transferencia Mesa] (the name from the stock when the transfer has none);
-- @SelecaoLojas: the screen's store condition on T (e.g. (T.Loja =1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT (T.[Preço] * T.[Quantidade]) AS [Total], ISNULL(T.[Nome Produto], E.[Nome Produto]) AS [Nome Produto],'
SET @Comando = @Comando + N' T.[Código Produto], T.[Quantidade], T.[Preço], T.[Loja], T.[Data Caixa]'
SET @Comando = @Comando + N' FROM [Transferencia Mesa] T LEFT OUTER JOIN [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja]'
SET @Comando = @Comando + N' WHERE T.[Data Caixa] >= @Inicio AND T.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' ORDER BY T.[Data Caixa]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Relatorio_Diferenca_Caixa]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja varchar(4000) = NULL
AS
-- report 44: the register differences of the period in the stores of @Loja (codes separated by commas, e.g. 1,3) by
-- day, shift, till, operator, closing and payment type, with what the system held and what was counted, as the screen's
-- query in 055 joins them
SELECT D.[Loja], D.[Data Caixa], D.[Período], D.[Nº Caixa], D.[Operador], D.[Nº Fechamento], D.[Tipo Pagamento],
SUM(C.[Valor Banco Dados]) AS [VlrSistema], SUM(C.[Valor Apurado]) AS [VlrApurado], SUM(D.[Diferença]) AS [Diferença]
FROM [Diferenças de Caixa] D INNER JOIN [Conciliação de Caixa] C ON C.[Loja] = D.[Loja] AND C.[Nº Caixa] = D.[Nº Caixa]
AND C.[Tipo Pagamento] = D.[Tipo Pagamento] AND C.[Nº Fechamento] = D.[Nº Fechamento] AND C.[Período] = D.[Período]
WHERE D.[Data Caixa] >= @DataInicio AND D.[Data Caixa] <= @DataFim
  AND CHARINDEX(',' + CONVERT(varchar(20), D.[Loja]) + ',', ',' + REPLACE(ISNULL(@Loja, ''), ' ', '') + ',') > 0
GROUP BY D.[Loja], D.[Data Caixa], D.[Período], D.[Nº Caixa], D.[Operador], D.[Nº Fechamento], D.[Tipo Pagamento]
ORDER BY D.[Data Caixa], D.[Período], D.[Nº Caixa]
GO
CREATE PROCEDURE [Proc_Rel_40_SaidaAlmoxarifado]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja bit = 0,
@Saida bit = 0,
@Operador bit = 0,
@Grupo bit = 0,
@Subgrupo bit = 0,
@Motivo bit = 0,
@Data bit = 0,
@PrecoUn bit = 0,
@ProdutoComposto bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 40: the storeroom issues of the period, quantity and value of each product by the columns checked,
-- as the screen's query in 055 reads [Transferencia Estoques]; with @ProdutoComposto the issues of composed
-- products instead of their parts; @SelecaoLojas: the screen's store condition on T (e.g. (T.Loja =1))
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N''
IF @Loja = 1 SET @Colunas = @Colunas + N'T.[Loja], '
IF @Saida = 1 SET @Colunas = @Colunas + N'T.[Código Transferencia], '
IF @Operador = 1 SET @Colunas = @Colunas + N'T.[Operador], '
IF @Grupo = 1 SET @Colunas = @Colunas + N'E.[Grupo], '
IF @Subgrupo = 1 SET @Colunas = @Colunas + N'E.[Subgrupo], '
IF @Motivo = 1 SET @Colunas = @Colunas + N'T.[Motivo], '
IF @Data = 1 SET @Colunas = @Colunas + N'T.[Data], '
IF @PrecoUn = 1 SET @Colunas = @Colunas + N'T.[Preço], '
SET @Colunas = @Colunas + N'T.[Código Produto], E.[Nome Produto], E.[Unidade]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM(T.[Quantidade]) AS [Quantidade], SUM(T.[Valor]) AS [Valor]'
SET @Comando = @Comando + N' FROM [Transferencia Estoques] T LEFT OUTER JOIN [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja]'
SET @Comando = @Comando + N' WHERE T.[Data] >= @Inicio AND T.[Data] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
IF @ProdutoComposto = 0 SET @Comando = @Comando + N' AND T.[Almoxarifado] = 1'
ELSE SET @Comando = @Comando + N' AND ((T.[Almoxarifado] = 1 AND ISNULL(T.[Parte Composto], 0) = 0) OR T.[Almoxarifado Composto] = 1)'
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY E.[Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_53_ProducaoPerdasProd]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Perda bit = 0,
@Loja bit = 0,
@Producao bit = 0,
@Operador bit = 0,
@Grupo bit = 0,
@Subgrupo bit = 0,
@Data bit = 0,
@PrecoUn bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 53: the production of the period (processed stock movements), quantity and value of each product by
-- the columns checked, and with @Perda its losses and what remains, as the screen's query in 055 reads
-- [Transferencia Estoques]; @SelecaoLojas: the screen's store condition on T (e.g. (T.Loja =1))
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N''
IF @Loja = 1 SET @Colunas = @Colunas + N'T.[Loja], '
IF @Producao = 1 SET @Colunas = @Colunas + N'T.[Código Transferencia], '
IF @Operador = 1 SET @Colunas = @Colunas + N'T.[Operador], '
IF @Grupo = 1 SET @Colunas = @Colunas + N'E.[Grupo], '
IF @Subgrupo = 1 SET @Colunas = @Colunas + N'E.[Subgrupo], '
IF @Data = 1 SET @Colunas = @Colunas + N'T.[Data], '
IF @PrecoUn = 1 SET @Colunas = @Colunas + N'T.[Preço], '
SET @Colunas = @Colunas + N'T.[Código Produto], E.[Nome Produto], E.[Unidade]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM(T.[Quantidade]) AS [Quantidade], SUM(T.[Valor]) AS [Valor]'
IF @Perda = 1 SET @Comando = @Comando + N', SUM(T.[Perdas]) AS [Perdas], SUM(T.[Quantidade]) - SUM(T.[Perdas]) AS [Diferença], SUM(T.[Perdas] * T.[Preço]) AS [Valor Perda], SUM(T.[Valor]) - SUM(T.[Perdas] * T.[Preço]) AS [Valor Diferença]'
SET @Comando = @Comando + N' FROM [Transferencia Estoques] T LEFT OUTER JOIN [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja]'
SET @Comando = @Comando + N' WHERE T.[Data] >= @Inicio AND T.[Data] < DATEADD(day, 1, @Fim) AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1') + N' AND T.[Processamento] = 1'
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY E.[Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_80_ComodatoConsignacaoAtraso]
@Loja int = NULL
AS
-- report 80: the store's loaned and consigned items (note types 2 and 3) of orders not cancelled whose
-- return date has passed and that were not returned, with their identifier and days late, as the screen's
-- own query reads them
SELECT CASE I.[ID_TIPO_NOTA] WHEN 2 THEN 'Comodato' WHEN 3 THEN 'Consignação' END AS [MODALIDADE],
I.[Código Produto] AS [COD_PRODUTO], P.[ID_PEDIDO] AS [COD_PEDIDO], I.[Nome Produto] AS [NM_PRODUTO],
PRI.[COD_IDENT] AS [COD_IDENTIFICACAO], DATEDIFF(DAY, P.[DT_RETORNO_PREVISTO], GETDATE()) AS [QTD_DIAS_ATRASO]
FROM [pedido_item] I
INNER JOIN [pedido] P ON P.[ID_PEDIDO] = I.[ID_PEDIDO] AND P.[Código Loja] = I.[Loja]
LEFT JOIN [PEDIDOITEM_IDENTIFICADOR] PID ON PID.[ID_PEDIDO] = P.[ID_PEDIDO] AND PID.[Código Loja] = P.[Código Loja] AND PID.[SEQ_ITEM_PEDIDO] = I.[SEQ_ITEM_PEDIDO]
LEFT JOIN [PRODUTO_NUMIDENT] PRI ON PRI.[ID_IDENT] = PID.[Id_Identificacao]
WHERE P.[DT_RETORNO_PREVISTO] < GETDATE() AND P.[STATUS] <> 9 AND P.[DT_RETORNO] IS NULL
AND I.[ID_TIPO_NOTA] IN (2, 3) AND P.[Código Loja] = @Loja
ORDER BY [QTD_DIAS_ATRASO] DESC
GO
CREATE PROCEDURE [Proc_Rel_61_TotalRefeicaoEmpregados]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja bit = 0,
@Grupo bit = 0,
@Data bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 61: the meals (products, not their parts) sold between the two moments to each company's employees
-- (the customer's [Nome Empresa]), by store, group and day when checked, as the screen's own query reads them;
-- @SelecaoLojas: the screen's store condition on P (e.g. (P.Loja =1))
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N''
IF @Loja = 1 SET @Colunas = @Colunas + N'P.[Loja], '
IF @Grupo = 1 SET @Colunas = @Colunas + N'P.[Grupo], '
SET @Comando = N'SELECT ' + @Colunas
IF @Data = 1 SET @Comando = @Comando + N'P.[Data Caixa], DAY(P.[Data/Hora Venda]) AS [Dia], MONTH(P.[Data/Hora Venda]) AS [Mes], YEAR(P.[Data/Hora Venda]) AS [Ano], '
SET @Comando = @Comando + N'C.[Nome Empresa], P.[Código Produto], P.[Nome Produto], SUM(P.[Quantidade]) AS [Quantidade]'
SET @Comando = @Comando + N' FROM [Produto] P LEFT OUTER JOIN [Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja]'
SET @Comando = @Comando + N' WHERE P.[Data/Hora Venda] >= @Inicio AND P.[Data/Hora Venda] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1') + N' AND ISNULL(P.[Composição], 0) = 0'
SET @Comando = @Comando + N' GROUP BY ' + @Colunas
IF @Data = 1 SET @Comando = @Comando + N'P.[Data Caixa], DAY(P.[Data/Hora Venda]), MONTH(P.[Data/Hora Venda]), YEAR(P.[Data/Hora Venda]), '
SET @Comando = @Comando + N'C.[Nome Empresa], P.[Código Produto], P.[Nome Produto] ORDER BY C.[Nome Empresa], P.[Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_71_ConsumoCliente]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Telefone bit = 0,
@Visitas bit = 0,
@UltimaVisita bit = 0,
@Pontos bit = 0,
@Loja bit = 0,
@Setor bit = 0,
@DataCaixa bit = 0,
@Periodo bit = 0,
@Caixa bit = 0,
@Grupo bit = 0,
@Subgrupo bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 71: the products (not their parts) each customer consumed in the till days of the period, quantity
-- and value, with the customer's and the sale's columns checked, as the screen's own query reads them;
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.[Loja] = 1))
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N'C.[Código Cliente], L.[Nome Cliente], C.[Loja Cliente], '
IF @Telefone = 1 SET @Colunas = @Colunas + N'L.[Telefone], '
IF @Visitas = 1 SET @Colunas = @Colunas + N'L.[Visitas], '
IF @UltimaVisita = 1 SET @Colunas = @Colunas + N'L.[Última Visita], '
IF @Pontos = 1 SET @Colunas = @Colunas + N'L.[Pontos], '
IF @Loja = 1 SET @Colunas = @Colunas + N'C.[Loja], '
IF @Setor = 1 SET @Colunas = @Colunas + N'C.[Setor], '
IF @DataCaixa = 1 SET @Colunas = @Colunas + N'C.[Data Caixa], '
IF @Periodo = 1 SET @Colunas = @Colunas + N'C.[Período], '
IF @Caixa = 1 SET @Colunas = @Colunas + N'C.[Nº Caixa], '
IF @Grupo = 1 SET @Colunas = @Colunas + N'C.[Grupo], '
IF @Subgrupo = 1 SET @Colunas = @Colunas + N'C.[Subgrupo], '
SET @Colunas = @Colunas + N'C.[Código Produto], C.[Nome Produto]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM(C.[Quantidade]) AS [Quantidade], SUM(C.[Quantidade] * C.[Preço]) AS [Valor], C.[Unidade]'
SET @Comando = @Comando + N' FROM [Produto] C INNER JOIN [Clientes] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja]'
SET @Comando = @Comando + N' WHERE C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1') + N' AND ISNULL(C.[Composição], 0) = 0'
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N', C.[Unidade] ORDER BY L.[Nome Cliente], C.[Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_13_GastosInsumos]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Grupo bit = 0,
@Subgrupo bit = 0,
@Fornecedor bit = 0,
@Loja bit = 0,
@SemCortesias bit = 0,
@Lojas varchar(4000) = NULL
AS
-- report 13: the ingredients spent (the parts of the products sold) in the till days of the period, quantity
-- and cost ([Preço Compra] by [Dividido por]), by the columns checked, as the screen's query in 055 reads
-- them; @SemCortesias leaves courtesies out; @Lojas: the chosen stores, separated by commas
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N'[Código Produto], [Nome Produto], [Unidade]'
IF @Loja = 1 SET @Colunas = @Colunas + N', [Loja]'
IF @Fornecedor = 1 SET @Colunas = @Colunas + N', [Fornecedor]'
IF @Grupo = 1 SET @Colunas = @Colunas + N', [Grupo]'
IF @Subgrupo = 1 SET @Colunas = @Colunas + N', [Subgrupo]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM([Quantidade]) AS [Quantidade], SUM([Quantidade] * ([Preço Compra] / [Dividido por])) AS [Valor] FROM [Produto] WHERE [Composição] = 1'
IF @SemCortesias = 1 SET @Comando = @Comando + N' AND ISNULL([Cortesia], 0) = 0'
SET @Comando = @Comando + N' AND [Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim AND CHARINDEX('','' + CAST([Loja] AS varchar(20)) + '','', '','' + @ListaLojas + '','') > 0'
SET @Comando = @Comando + N' GROUP BY ' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @ListaLojas varchar(4000)', @DataInicio, @DataFim, @Lojas
GO
CREATE PROCEDURE [Proc_Rel_73_TaxaFranquia]
@MesInicio int = NULL,
@MesFim int = NULL,
@Ano int = NULL,
@Portugues bit = 0,
@Dolar decimal(18,4) = 1,
@Royalties decimal(18,4) = 0,
@TaxaBase decimal(18,4) = 1,
@CIDE decimal(18,4) = 0,
@IOF decimal(18,4) = 0,
@IR decimal(18,4) = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 73: each store's daily gross sales (products, not their parts) of the months of the year, in reais and
-- in dollars, with the royalties due on them, their tax base, CIDE, IOF and IR and the net royalties, as the
-- screen's own query computes them (the rates already as fractions); month and weekday names in Portuguese
-- with @Portugues; @SelecaoLojas: the screen's store condition (e.g. (Loja =1))
DECLARE @Comando nvarchar(4000)
DECLARE @Bruto nvarchar(200)
DECLARE @Royalty nvarchar(400)
DECLARE @Base nvarchar(400)
IF @Portugues = 1 SET LANGUAGE 'Português (Brasil)'
SET @Bruto = N'SUM([Quantidade] * [Preço])'
SET @Royalty = N'(' + @Bruto + N' / @D) * @R'
SET @Base = N'(' + @Royalty + N') / @T'
SET @Comando = N'SELECT [Loja], YEAR([Data Caixa]) AS [Ano], UPPER(DATENAME(m, [Data Caixa])) AS [Mês], DAY([Data Caixa]) AS [Dia], UPPER(DATENAME(dw, [Data Caixa])) AS [Dia Semana],'
SET @Comando = @Comando + N' ROUND(' + @Bruto + N', 2) AS [Gross sales (R$)], ROUND(' + @Bruto + N' / @D, 2) AS [Gross sales (US$)], ROUND(' + @Royalty + N', 2) AS [Royalties],'
SET @Comando = @Comando + N' ROUND(' + @Base + N', 2) AS [Tax base], ROUND(' + @Base + N' * @C, 2) AS [CIDE], ROUND(' + @Base + N' * @O, 2) AS [IOF], ROUND(' + @Base + N' * @I, 2) AS [IR],'
SET @Comando = @Comando + N' ROUND(' + @Base + N' * (@C + @O + @I), 2) AS [Income Taxes], ROUND(' + @Royalty + N' - ' + @Base + N' * (@C + @O + @I), 2) AS [Net Royaltie]'
SET @Comando = @Comando + N' FROM [Produto] WHERE ISNULL([Composição], 0) = 0 AND YEAR([Data Caixa]) = @A AND MONTH([Data Caixa]) >= @M1 AND MONTH([Data Caixa]) <= @M2 AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' GROUP BY [Loja], YEAR([Data Caixa]), MONTH([Data Caixa]), UPPER(DATENAME(m, [Data Caixa])), DAY([Data Caixa]), UPPER(DATENAME(dw, [Data Caixa]))'
SET @Comando = @Comando + N' ORDER BY [Loja], YEAR([Data Caixa]), MONTH([Data Caixa]), DAY([Data Caixa])'
EXEC sp_executesql @Comando, N'@A int, @M1 int, @M2 int, @D decimal(18,4), @R decimal(18,4), @T decimal(18,4), @C decimal(18,4), @O decimal(18,4), @I decimal(18,4)',
    @Ano, @MesInicio, @MesFim, @Dolar, @Royalties, @TaxaBase, @CIDE, @IOF, @IR
GO
CREATE PROCEDURE [Proc_Rel_55_AnaliseProduto_P1_Inventario]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Produto float = NULL,
@Loja int = NULL
AS
-- report 55, first part: the product's inventory counts in the store in the period, in stock units and in purchase
-- units (divided by the stock's [Dividido por], as the screen's other parts convert), with their difference
SELECT I.[Data], I.[Inventário], I.[Inventário] / E.[Dividido por] AS [Inventário Compra], I.[Diferença]
FROM [Inventario] I INNER JOIN [Estoque] E ON I.[Código Produto] = E.[Código Produto] AND I.[Loja] = E.[Loja]
WHERE I.[Código Produto] = @Produto AND I.[Loja] = @Loja AND I.[Data] >= @DataInicio AND I.[Data] <= @DataFim
ORDER BY I.[Data], I.[Código Inventario]
GO
CREATE PROCEDURE [Proc_Rel_5_Balancete]
@DataVencimento bit = 0,
@ValorLiquido bit = 0,
@Ano int = NULL,
@Sangria bit = 0,
@SemContraVale bit = 0,
@SemCortesia bit = 0,
@CalculaAssinadas bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 5 (trial balance), the takings: the year's receipts by payment type and month and in all, dated by the
-- till day or with @DataVencimento by the due date, net with @ValorLiquido, as the screen's own query reads
-- [Recebimentos]; with @Sangria the cash drops alone (by [Valor Total]), else all but the drops, without contra
-- vales or courtesies when asked, and without signed tabs unless @CalculaAssinadas (they come as credits);
-- @SelecaoLojas: the screen's store condition (e.g. (Loja =1))
DECLARE @Comando nvarchar(4000)
DECLARE @Data nvarchar(50)
DECLARE @Valor nvarchar(50)
DECLARE @Mes int
SET @Data = CASE WHEN @DataVencimento = 1 THEN N'[Data Vencimento]' ELSE N'[Data Caixa]' END
SET @Valor = CASE WHEN @ValorLiquido = 1 AND @Sangria = 0 THEN N'[Valor Líquido]' ELSE N'[Valor Total]' END
SET @Comando = N'SELECT [Tipo Pagamento]'
SET @Mes = 1
WHILE @Mes <= 12
BEGIN
    SET @Comando = @Comando + N', COALESCE(SUM(CASE WHEN MONTH(' + @Data + N') = ' + CAST(@Mes AS nvarchar(2)) + N' THEN ' + @Valor + N' END), 0) AS [' +
        CASE @Mes WHEN 1 THEN N'Jan' WHEN 2 THEN N'Fev' WHEN 3 THEN N'Mar' WHEN 4 THEN N'Abr' WHEN 5 THEN N'Mai' WHEN 6 THEN N'Jun'
        WHEN 7 THEN N'Jul' WHEN 8 THEN N'Ago' WHEN 9 THEN N'Set' WHEN 10 THEN N'Out' WHEN 11 THEN N'Nov' ELSE N'Dez' END + N']'
    SET @Mes = @Mes + 1
END
SET @Comando = @Comando + N', COALESCE(SUM(' + @Valor + N'), 0) AS [Total] FROM [Recebimentos] WHERE YEAR(' + @Data + N') = @AnoFiltro AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
IF @Sangria = 1 SET @Comando = @Comando + N' AND [Tipo Pagamento] = ''SANGRIA DINHEIRO'''
ELSE
BEGIN
    SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''SANGRIA DINHEIRO'''
    IF @SemContraVale = 1 SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''CONTRA VALE'''
    IF @SemCortesia = 1 SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''CORTESIA'''
    IF @CalculaAssinadas = 0 SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''ASSINADA'''
END
SET @Comando = @Comando + N' GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]'
EXEC sp_executesql @Comando, N'@AnoFiltro int', @Ano
GO
CREATE PROCEDURE [Proc_Rel_5_Balancete_P2_ContaCorrente]
@Loja int = NULL,
@Ano int = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 5 (trial balance), the credits: the signed tabs' entries of the year by month and in all, as the screen's
-- own query reads [Conta Corrente Assinada] (not deleted); @SelecaoLojas: the screen's store condition on R
DECLARE @Comando nvarchar(4000)
DECLARE @Mes int
SET @Comando = N'SELECT @LojaConfig AS [Loja]'
SET @Mes = 1
WHILE @Mes <= 12
BEGIN
    SET @Comando = @Comando + N', COALESCE(SUM(CASE WHEN MONTH(R.[Data Caixa]) = ' + CAST(@Mes AS nvarchar(2)) + N' THEN R.[Entrada] END), 0) AS [' +
        CASE @Mes WHEN 1 THEN N'Jan' WHEN 2 THEN N'Fev' WHEN 3 THEN N'Mar' WHEN 4 THEN N'Abr' WHEN 5 THEN N'Mai' WHEN 6 THEN N'Jun'
        WHEN 7 THEN N'Jul' WHEN 8 THEN N'Ago' WHEN 9 THEN N'Set' WHEN 10 THEN N'Out' WHEN 11 THEN N'Nov' ELSE N'Dez' END + N']'
    SET @Mes = @Mes + 1
END
SET @Comando = @Comando + N', COALESCE(SUM(R.[Entrada]), 0) AS [Total] FROM [Conta Corrente Assinada] R WHERE ISNULL(R.[Deletado], 0) = 0 AND YEAR(R.[Data Caixa]) = @AnoFiltro AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = @Comando + N' HAVING COUNT(*) > 0'
EXEC sp_executesql @Comando, N'@LojaConfig int, @AnoFiltro int', @Loja, @Ano
GO
CREATE PROCEDURE [Proc_Rel_3_Faturamento]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@ColunaTotal varchar(100) = 'Total',
@Loja bit = 0,
@Caixa bit = 0,
@Periodo bit = 0,
@Operador bit = 0,
@Cortesias bit = 0,
@Assinada bit = 0,
@Sangria bit = 0,
@ListaTipoPagamentos varchar(8000) = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 3: the takings of the till days of the period by day (and store, till, shift, operator when checked), one
-- column per payment type (@ListaTipoPagamentos: the screen's subqueries, one per type) and the total under the
-- screen's name for it, as the screen's own query reads [Recebimentos]: courtesies and signed tabs left out when
-- checked, cash drops never counted and with @Sangria taken off; @SelecaoLojas: the screen's store condition
DECLARE @Comando nvarchar(max)
DECLARE @Colunas nvarchar(1000)
DECLARE @Chaves nvarchar(1000)
DECLARE @Lojas nvarchar(4000)
SET @Lojas = ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Colunas = N''
SET @Chaves = N''
IF @Loja = 1 SELECT @Colunas = @Colunas + N' C.[Loja] AS [Loja],', @Chaves = @Chaves + N', C.[Loja]'
IF @Caixa = 1 SELECT @Colunas = @Colunas + N' C.[Nº Caixa] AS [Caixa],', @Chaves = @Chaves + N', C.[Nº Caixa]'
IF @Periodo = 1 SELECT @Colunas = @Colunas + N' C.[Período] AS [Período],', @Chaves = @Chaves + N', C.[Período]'
IF @Operador = 1 SELECT @Colunas = @Colunas + N' C.[Operador] AS [Operador],', @Chaves = @Chaves + N', C.[Operador]'
DECLARE @Mesmo nvarchar(1000)
SET @Mesmo = N''
IF @Caixa = 1 SET @Mesmo = @Mesmo + N' AND [Nº Caixa] = C.[Nº Caixa]'
IF @Periodo = 1 SET @Mesmo = @Mesmo + N' AND [Período] = C.[Período]'
IF @Operador = 1 SET @Mesmo = @Mesmo + N' AND [Operador] = C.[Operador]'
SET @Mesmo = @Mesmo + CASE WHEN @Loja = 1 THEN N' AND Loja = C.Loja' ELSE N' AND ' + @Lojas END
SET @Comando = N'SELECT C.[Data Caixa] AS [Data Caixa],' + @Colunas + N' ' + ISNULL(@ListaTipoPagamentos, N'')
SET @Comando = @Comando + N'(SELECT SUM([Valor Total]) FROM [Recebimentos] WHERE [Data Caixa] = C.[Data Caixa]' + @Mesmo
IF @Cortesias = 1 SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''CORTESIA'''
IF @Assinada = 1 SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''ASSINADA'''
SET @Comando = @Comando + N' AND [Tipo Pagamento] <> ''SANGRIA DINHEIRO'')'
IF @Sangria = 1 SET @Comando = @Comando + N' - ISNULL((SELECT SUM([Valor Total]) FROM [Recebimentos] WHERE [Data Caixa] = C.[Data Caixa]' + @Mesmo + N' AND [Tipo Pagamento] = ''SANGRIA DINHEIRO''), 0)'
SET @Comando = @Comando + N' AS [' + REPLACE(@ColunaTotal, N']', N']]') + N'] FROM [Recebimentos] C WHERE'
IF @Cortesias = 1 SET @Comando = @Comando + N' [Tipo Pagamento] <> ''CORTESIA'' AND'
IF @Assinada = 1 SET @Comando = @Comando + N' [Tipo Pagamento] <> ''ASSINADA'' AND'
SET @Comando = @Comando + N' C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + @Lojas
SET @Comando = @Comando + N' GROUP BY C.[Data Caixa]' + @Chaves + N' ORDER BY C.[Data Caixa]' + @Chaves
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_37_ComparativoContas]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Plano1 bit = 1,
@Data varchar(50) = 'Data Vencimento',
@SelecaoLojas varchar(4000) = NULL
AS
-- report 37: the payables of the period (by the date chosen) by account of plan 1 or 2, their share of all the
-- period's payables and the share the account is expected to take, as the screen's query in 055 reads them:
-- purchase payables spread over their order's accounts by its [%]; @SelecaoLojas: the screen's store condition on C
DECLARE @Comando nvarchar(max)
DECLARE @Coluna nvarchar(60)
DECLARE @Plano nvarchar(60)
DECLARE @Lojas nvarchar(4000)
SET @Coluna = CASE WHEN @Data IN ('Data Vencimento', 'Data Emissão', 'Data Pagamento', 'Data Registro') THEN N'[' + @Data + N']' ELSE N'[Data Vencimento]' END
SET @Plano = CASE WHEN @Plano1 = 1 THEN N'[Plano de Contas]' ELSE N'[Plano de Contas2]' END
SET @Lojas = ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = N'SELECT Tmp.[Plano] AS [Plano], ROUND(COALESCE(SUM(Tmp.[Valor]), 0), 2) AS [Valor],'
SET @Comando = @Comando + N' (100 * SUM(Tmp.[Valor]) / (SELECT SUM([Valor]) FROM [Contas a Pagar] WHERE ISNULL([Deletado], 0) = 0 AND ' + @Coluna + N' >= @Inicio AND ' + @Coluna + N' <= @Fim AND ' + REPLACE(@Lojas, N'C.', N'') + N')) AS [Realizado],'
SET @Comando = @Comando + N' ISNULL((SELECT MAX([Percentual Esperado]) FROM [Plano de Contas] WHERE [Nome Conta] = Tmp.[Plano] AND [Número Plano] = ' + CASE WHEN @Plano1 = 1 THEN N'1' ELSE N'2' END + N'), 0) AS [Esperado]'
SET @Comando = @Comando + N' FROM (SELECT C.' + @Plano + N' AS [Plano], SUM(C.[Valor]) AS [Valor] FROM [Contas a Pagar] C WHERE ISNULL(C.[Deletado], 0) = 0 AND C.' + @Coluna + N' >= @Inicio AND C.' + @Coluna + N' <= @Fim AND ' + @Lojas + N' AND ISNULL(C.[Compra], 0) = 0 GROUP BY C.' + @Plano
SET @Comando = @Comando + N' UNION ALL SELECT TP.[Plano], SUM(TP.[Valor]) FROM (SELECT SUM(C.[Valor]) / 100 * P.[%] AS [Valor], P.[Nº Pedido], P.' + @Plano + N' AS [Plano] FROM [Contas a Pagar] C INNER JOIN [Pedidos Compras Entregues] P ON C.[Nº Pedido] = P.[Nº Pedido]'
SET @Comando = @Comando + N' WHERE C.[Valor] > 0 AND C.' + @Coluna + N' >= @Inicio AND C.' + @Coluna + N' <= @Fim AND ' + @Lojas + N' AND ISNULL(C.[Deletado], 0) = 0 AND C.[Compra] = 1 GROUP BY P.[Nº Pedido], P.' + @Plano + N', P.[%]) AS TP GROUP BY TP.[Plano]) AS Tmp'
SET @Comando = @Comando + N' GROUP BY Tmp.[Plano] ORDER BY Tmp.[Plano]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_14_AcompanhamentoGeralCasa]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SemCortesias bit = 0,
@Loja bit = 0,
@ColunaTotal varchar(100) = 'Total',
@ColunasGrupos varchar(max) = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- report 14: each till day's sales (products, not their parts) by group, one column per group (@ColunasGrupos:
-- the screen's subqueries, one per group) and in all under the screen's name for it, by store when checked, as
-- the screen's own query reads [Produto]; @SemCortesias leaves courtesies out; @SelecaoLojas: the screen's store
-- condition on C (e.g. (C.Loja =1))
DECLARE @Comando nvarchar(max)
DECLARE @Lojas nvarchar(4000)
SET @Lojas = ISNULL(NULLIF(@SelecaoLojas, ''), N'1 = 1')
SET @Comando = N'SELECT C.[Data Caixa] AS [Data Caixa], '
IF @Loja = 1 SET @Comando = @Comando + N'RTRIM(CAST(C.[Loja] AS nchar)) + ''-'' + L.[Nome Loja] AS [Loja], '
SET @Comando = @Comando + ISNULL(@ColunasGrupos, N'') + N'(SELECT SUM([Quantidade] * [Preço]) FROM [Produto] WHERE [Composição] = 0'
IF @SemCortesias = 1 SET @Comando = @Comando + N' AND ISNULL([Cortesia], 0) = 0'
SET @Comando = @Comando + N' AND [Data Caixa] = C.[Data Caixa] AND ' + CASE WHEN @Loja = 1 THEN N'Loja = C.Loja' ELSE REPLACE(@Lojas, N'C.', N'') END + N') AS [' + REPLACE(@ColunaTotal, N']', N']]') + N']'
SET @Comando = @Comando + N' FROM [Lojas] L INNER JOIN [Produto] C ON C.[Loja] = L.[Código Loja] WHERE C.[Composição] = 0 AND '
IF @SemCortesias = 1 SET @Comando = @Comando + N'ISNULL(C.[Cortesia], 0) = 0 AND '
SET @Comando = @Comando + N'C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + @Lojas + N' GROUP BY C.[Data Caixa]'
IF @Loja = 1 SET @Comando = @Comando + N', C.[Loja], L.[Nome Loja] ORDER BY C.[Loja], C.[Data Caixa]'
ELSE SET @Comando = @Comando + N' ORDER BY C.[Data Caixa]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
