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
