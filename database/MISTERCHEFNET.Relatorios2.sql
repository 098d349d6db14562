CREATE PROCEDURE [Proc_Rel_1_VendasProdutos]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Grupo bit = 0,
@Subgrupo bit = 0,
@Fornecedor bit = 0,
@Setor bit = 0,
@Periodo bit = 0,
@Loja bit = 0,
@Cortesias bit = 0,
@ECF bit = 1,
@PED bit = 1,
@CNFM bit = 1,
@SelecaoLojas varchar(4000) = NULL,
@ExibirVendaLiquida int = 0
AS
-- the products sold (not their parts) in the till days of the period, by the columns the screen groups on;
-- @Cortesias leaves courtesies out; a sale kind unchecked (ECF, PED, CNFM) leaves out the items with its document number;
-- @SelecaoLojas: the screen's store condition (e.g. (Loja =1 or Loja =2)); [Valor Liquido] less the fan-club discount
DECLARE @Colunas nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Colunas = N''
IF @Grupo = 1 SET @Colunas = @Colunas + N', [Grupo]'
IF @Subgrupo = 1 SET @Colunas = @Colunas + N', [Subgrupo]'
IF @Fornecedor = 1 SET @Colunas = @Colunas + N', [Fornecedor]'
IF @Setor = 1 SET @Colunas = @Colunas + N', [Setor]'
IF @Periodo = 1 SET @Colunas = @Colunas + N', [Período]'
IF @Loja = 1 SET @Colunas = @Colunas + N', [Loja]'
SET @Comando = N'SELECT [Código Produto], [Nome Produto], SUM([Quantidade]) AS [Quantidade], SUM([Quantidade] * [Preço]) AS [Valor], [Unidade]' + @Colunas
IF @ExibirVendaLiquida = 1 SET @Comando = @Comando + N', SUM([Quantidade] * [Preço] - ISNULL([descontoSocioTorcedor], 0)) AS [Valor Liquido]'
SET @Comando = @Comando + N' FROM [Produto] WHERE ISNULL([Composição], 0) = 0'
IF @Cortesias = 1 SET @Comando = @Comando + N' AND ISNULL([Cortesia], 0) = 0'
IF @ECF = 0 SET @Comando = @Comando + N' AND ([COO] = '''' OR [COO] IS NULL)'
IF @PED = 0 SET @Comando = @Comando + N' AND ([Nº NFD] = '''' OR [Nº NFD] IS NULL)'
IF @CNFM = 0 SET @Comando = @Comando + N' AND ([Nº NF] = '''' OR [Nº NF] IS NULL)'
SET @Comando = @Comando + N' AND [Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
SET @Comando = @Comando + N' GROUP BY [Código Produto], [Nome Produto], [Unidade]' + @Colunas + N' ORDER BY [Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_77_VendaAliquotaEfetiva]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@Terminais varchar(4000) = NULL
AS
-- the sales (products, not their parts) of the till days of the period by store, till and ICMS rate:
-- the effective rate is the product's rate less its base reduction (Estoque's PER_REDUCAO_BC_ICMS), as the SAT receipt
-- computes it; @Lojas and @Terminais: the chosen stores and terminals, separated by commas (no terminals: all)
SELECT P.[Loja] AS [LOJA], P.[Nº Caixa] AS [Nº CAIXA],
ISNULL(P.[Imposto], 0) - ISNULL(P.[Imposto], 0) * ISNULL(E.[PER_REDUCAO_BC_ICMS], 0) / 100 AS [EFETIVA],
ISNULL(P.[Imposto], 0) AS [PREVISTA], ISNULL(E.[PER_REDUCAO_BC_ICMS], 0) AS [REDUCAO],
SUM(P.[Quantidade] * P.[Preço] * (100 - ISNULL(E.[PER_REDUCAO_BC_ICMS], 0)) / 100) AS [BASE_CALCULO_ICMS],
SUM(P.[Quantidade] * P.[Preço] * (100 - ISNULL(E.[PER_REDUCAO_BC_ICMS], 0)) / 100 * ISNULL(P.[Imposto], 0) / 100) AS [IMPOSTO]
FROM [Produto] P LEFT OUTER JOIN [Estoque] E ON E.[Código Produto] = P.[Código Produto] AND E.[Loja] = P.[Loja]
WHERE ISNULL(P.[Composição], 0) = 0 AND P.[Data Caixa] >= @DataInicio AND P.[Data Caixa] <= @DataFim
AND CHARINDEX(',' + CAST(P.[Loja] AS varchar(20)) + ',', ',' + @Lojas + ',') > 0
AND (ISNULL(@Terminais, '') = '' OR CHARINDEX(',' + CAST(P.[Nº Terminal] AS varchar(20)) + ',', ',' + @Terminais + ',') > 0)
GROUP BY P.[Loja], P.[Nº Caixa], P.[Imposto], E.[PER_REDUCAO_BC_ICMS]
ORDER BY P.[Loja], P.[Nº Caixa], P.[Imposto]
GO
CREATE PROCEDURE [Proc_Rel_9_ProdutosCancelados]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the items cancelled in the till days of the period, with their waiter's name, by day and time of the cancellation;
-- @SelecaoLojas: the screen's store condition on P (e.g. (P.Loja =1 or P.Loja =2))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT P.[Mesa], P.[Garçom], P.[Código Produto], P.[Nome Produto], P.[Quantidade], P.[Situação], P.[Operador], P.[Motivo],
P.[Data/Hora Exclusão], P.[Data Caixa], P.[Numero Sequencia], P.[Período], P.[Nº Cupom], F.[Nome Funcionário] AS [Atendente], P.[Preço],
P.[Quantidade] * P.[Preço] AS [Total]
FROM [Pedidos Cancelados] P LEFT OUTER JOIN [Funcionários] F ON P.[Garçom] = F.[Código Funcionário] AND P.[Loja] = F.[Loja]
WHERE P.[Data Caixa] >= @Inicio AND P.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
ORDER BY P.[Data Caixa], P.[Data/Hora Exclusão]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_2_ComissoesPeriodo]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Salao bit = 0,
@Entrega bit = 0,
@PorData bit = 0,
@PorPeriodo bit = 0,
@SelecaoLojasC varchar(4000) = NULL,
@AtendenteAgente bit = 0
AS
-- each attendant's service (Comissões) in the till days of the period: attendances, the expected 10% of the products
-- sold with service charge, what was taken (tips apart), the tips, the total and what the attendant receives at the
-- percentages of his register; @Salao only tables and cards, @Entrega only delivery; @PorData, @PorPeriodo one row a
-- day, a shift; @SelecaoLojasC the screen's store condition on C (e.g. (C.Loja =1 or C.Loja =2));
-- @AtendenteAgente: the expected value also counts the products sold with the attendant as travel agent
DECLARE @Lojas nvarchar(4000)
DECLARE @Setor nvarchar(200)
DECLARE @Filtro nvarchar(1000)
DECLARE @Comando nvarchar(4000)
SET @Lojas = REPLACE(ISNULL(NULLIF(@SelecaoLojasC, ''), '(1 = 1)'), 'C.', '')
SET @Setor = N''
IF @Salao = 1 SET @Setor = N'Entrega = 0 AND Balcão = 0 AND '
ELSE IF @Entrega = 1 SET @Setor = N'Entrega = 1 AND '
SET @Filtro = N'[Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim AND ' + @Lojas
IF @PorData = 1 SET @Filtro = @Filtro + N' AND [Data Caixa] = C.[Data Caixa]'
IF @PorPeriodo = 1 SET @Filtro = @Filtro + N' AND Período = C.Período'
SET @Comando = N'SELECT C.[Código Vendedor], ' + CASE WHEN @PorData = 1 THEN N'C.[Data Caixa], ' ELSE N'' END
+ N'F.[Nome Funcionário] AS [Atendente], C.[Loja], ' + CASE WHEN @PorPeriodo = 1 THEN N'C.[Período], ' ELSE N'' END
+ N'(SELECT COUNT([Nº Cupom]) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND Repique = 0 AND ' + @Filtro + N') AS [Atendimentos],
(SELECT SUM(Quantidade * Preço) * .1 FROM [Produto] WHERE (Garçom = C.[Código Vendedor]' + CASE WHEN @AtendenteAgente = 1 THEN N' OR CodigoAgenteTuristico = C.[Código Vendedor]' ELSE N'' END + N') AND [Cobrar Serviço] = 1 AND ' + @Filtro + N') AS [Esperado],
(SELECT SUM(Valor) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND Repique = 0 AND ' + @Filtro + N') AS [Realizado],
(SELECT SUM(Valor) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND Repique = 1 AND ' + @Filtro + N') AS [Repique],
(SELECT SUM(Valor) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND ' + @Filtro + N') AS [Total],
ISNULL((SELECT SUM(Valor) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND Repique = 0 AND ' + @Filtro + N') * (F.[Comissão] / 100), 0)
+ ISNULL((SELECT SUM(Valor) FROM [Comissões] WHERE ' + @Setor + N'[Código Vendedor] = C.[Código Vendedor] AND Repique = 1 AND ' + @Filtro + N') * (F.[Repique] / 100), 0) AS [Receber],
F.[Comissão], F.[Repique] AS [Percentual Repique]
FROM [Comissões] C LEFT OUTER JOIN [Funcionários] F ON C.[Código Vendedor] = F.[Código Funcionário] AND C.[Loja] = F.[Loja]
WHERE ' + CASE WHEN @Salao = 1 THEN N'C.Entrega = 0 AND C.Balcão = 0 AND ' WHEN @Entrega = 1 THEN N'C.Entrega = 1 AND ' ELSE N'' END
+ N'C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojasC, ''), '(1 = 1)') + N' AND ISNULL(C.[Retirada Balcão], 0) = 0
GROUP BY C.[Código Vendedor], ' + CASE WHEN @PorData = 1 THEN N'C.[Data Caixa], ' ELSE N'' END + N'F.[Nome Funcionário], F.[Comissão], C.[Loja], F.[Repique]' + CASE WHEN @PorPeriodo = 1 THEN N', C.[Período]' ELSE N'' END
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
