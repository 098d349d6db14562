-- Royalty invoices of the franchise stores (FRM_Gera_Fatura_Royalty): the franchise fee (TipoTaxa 1)
-- and the advertising fee (TipoTaxa 2) of each chosen store over a closed period, kept in the
-- automatic-debit remittance control, from which the remittance screen sends them
CREATE PROCEDURE [GeraCalculoRoyalty]
@TaxaFranquia bit = 0,
@TaxaPropaganda bit = 0,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@DataVencimento datetime = NULL,
@Lojas varchar(4000) = NULL,
@Operador varchar(100) = NULL
AS
-- @Lojas: the store codes as a comma list ("12, 15"); the gross sales of a store are its products
-- sold in the period (not their parts), the fee that percentage of them ([Lojas].[Taxa Franquia],
-- [Taxa Propaganda]); a store without sales or with a zero rate gets no invoice. An invoice's
-- [RemessaGerada] stays NULL until the remittance screen sends it. Answers the invoices generated,
-- as the screen's grid shows them
IF @TaxaFranquia = 1
INSERT INTO [ControleRemessaDebitoAutomatico] ([CodigoLoja], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [Agencia], [ContaCorrente], [Cancelamento], [Conciliado], [Operador])
SELECT L.[Código Loja], 1, V.[Bruto], ROUND(V.[Bruto] * CAST(REPLACE(L.[Taxa Franquia], ',', '.') AS decimal(18,4)) / 100, 2), @DataInicio, @DataFim, @DataVencimento, L.[AgenciaBancaria], L.[ContaCorrente], 0, 0, @Operador
FROM [Lojas] L
INNER JOIN (SELECT [Loja], SUM([Quantidade] * [Preço]) AS [Bruto] FROM [Produto] WHERE ISNULL([Composição], 0) = 0 AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim GROUP BY [Loja]) V ON V.[Loja] = L.[Código Loja]
WHERE CHARINDEX(',' + CAST(L.[Código Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
AND V.[Bruto] > 0 AND CAST(REPLACE(ISNULL(NULLIF(L.[Taxa Franquia], ''), '0'), ',', '.') AS decimal(18,4)) > 0
IF @TaxaPropaganda = 1
INSERT INTO [ControleRemessaDebitoAutomatico] ([CodigoLoja], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [Agencia], [ContaCorrente], [Cancelamento], [Conciliado], [Operador])
SELECT L.[Código Loja], 2, V.[Bruto], ROUND(V.[Bruto] * CAST(REPLACE(L.[Taxa Propaganda], ',', '.') AS decimal(18,4)) / 100, 2), @DataInicio, @DataFim, @DataVencimento, L.[AgenciaBancaria], L.[ContaCorrente], 0, 0, @Operador
FROM [Lojas] L
INNER JOIN (SELECT [Loja], SUM([Quantidade] * [Preço]) AS [Bruto] FROM [Produto] WHERE ISNULL([Composição], 0) = 0 AND [Data Caixa] >= @DataInicio AND [Data Caixa] <= @DataFim GROUP BY [Loja]) V ON V.[Loja] = L.[Código Loja]
WHERE CHARINDEX(',' + CAST(L.[Código Loja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
AND V.[Bruto] > 0 AND CAST(REPLACE(ISNULL(NULLIF(L.[Taxa Propaganda], ''), '0'), ',', '.') AS decimal(18,4)) > 0
SELECT C.[ID], C.[CodigoLoja], L.[Nome Loja] AS [NomeLoja], L.[Estado] AS [UF], C.[ValorBruto], C.[ValorTaxa],
CASE C.[TipoTaxa] WHEN 1 THEN 'Franquia' ELSE 'Propaganda' END AS [TipoTaxa],
CONVERT(varchar, C.[DataInicial], 103) + ' à ' + CONVERT(varchar, C.[DataFinal], 103) AS [Periodo],
CONVERT(varchar, C.[DataVencimento], 103) AS [DataVencimento]
FROM [ControleRemessaDebitoAutomatico] C INNER JOIN [Lojas] L ON L.[Código Loja] = C.[CodigoLoja]
WHERE C.[DataInicial] = @DataInicio AND C.[DataFinal] = @DataFim AND C.[TipoTaxa] IN (1, 2) AND ISNULL(C.[RemessaGerada], 0) = 0
AND ((C.[TipoTaxa] = 1 AND @TaxaFranquia = 1) OR (C.[TipoTaxa] = 2 AND @TaxaPropaganda = 1))
AND CHARINDEX(',' + CAST(C.[CodigoLoja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
ORDER BY L.[Estado], C.[CodigoLoja], C.[TipoTaxa]
GO
CREATE PROCEDURE [RetornaFaturaRoyalty]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@TiposTaxa varchar(20) = NULL
AS
-- the invoices of the chosen stores (comma list) and fee types ("1", "2" or "1,2") whose period
-- meets the one asked; [RemessaGerada] is 1 for those already sent in a remittance and NULL for
-- the others (the screen refuses to generate again over the first and asks about the second)
SELECT [ID], [CodigoLoja], [TipoTaxa], [ValorTaxa], NULLIF([RemessaGerada], 0) AS [RemessaGerada]
FROM [ControleRemessaDebitoAutomatico]
WHERE [DataInicial] <= @DataFim AND [DataFinal] >= @DataInicio AND ISNULL([Cancelamento], 0) = 0
AND CHARINDEX(',' + CAST([TipoTaxa] AS varchar(20)) + ',', ',' + REPLACE(@TiposTaxa, ' ', '') + ',') > 0
AND CHARINDEX(',' + CAST([CodigoLoja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0
ORDER BY [CodigoLoja], [TipoTaxa]
GO
CREATE PROCEDURE [DeletaFaturaRoyalty]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@ID int = NULL
AS
-- one invoice by its @ID, or (@ID NULL) every invoice of the chosen stores whose period meets the
-- one given, to generate it again; those already sent in a remittance stay as the bank got them
DELETE FROM [ControleRemessaDebitoAutomatico]
WHERE ISNULL([RemessaGerada], 0) = 0 AND [TipoTaxa] IN (1, 2)
AND ((@ID IS NOT NULL AND [ID] = @ID)
OR (@ID IS NULL AND [DataInicial] <= @DataFim AND [DataFinal] >= @DataInicio
AND CHARINDEX(',' + CAST([CodigoLoja] AS varchar(20)) + ',', ',' + REPLACE(@Lojas, ' ', '') + ',') > 0))
GO
