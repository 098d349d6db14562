-- The fiscal jobs' procedures, second part: the manual-invoice pad (BNF: the numbers of
-- [Nº BNF Atual], one row a number, the highest the current one), the note numbering, the tax
-- type's CFOP link, the extra change of the open register, the fiscal books made from a Z
-- reduction, the SPED Fiscal blocks C321/C425/C460 and its discount/surcharge spreading (069),
-- and the Ato COTEPE ICMS 35/2005 file's C020/C550/C600 (054).
-- The numbers of the notes printed on the pre-printed form (GeraNumeroNFD), one row a number.
CREATE TABLE [Nº NFD Atual] (
[Nº NFD Atual] int IDENTITY(1,1) NOT NULL,
[Data] datetime NULL,
CONSTRAINT [PK_Nº NFD Atual] PRIMARY KEY ([Nº NFD Atual])
)
GO
CREATE PROCEDURE [TIPONF_CFOP_Delete]
@CodigoTipoNota int = NULL
AS
-- the tax type's CFOP link, removed from its screen (FRM_Cadastro_Tipo_Nota_CFOP)
DELETE FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = @CodigoTipoNota
GO
CREATE PROCEDURE [Troco_Extra_Update]
@Valor decimal(18,4) = NULL
AS
-- the extra change put into the open register (the terminal's own database holds its register)
UPDATE [Abertura Caixa] SET [Troco] = ISNULL([Troco], 0) + @Valor WHERE [Data/Hora Fechamento] IS NULL
GO
CREATE PROCEDURE [BNF_Captura_Proximo_Numero]
@NumeroCaixa int = NULL
AS
-- the pad's current number, held for this register until BNF_Gera_Proximo_Numero or the unlock
-- (DesbloqueiaNumeroBNF) frees it; Bloqueado = 1 when another register holds it
DECLARE @Atual bigint, @Bloqueado bit, @CaixaBloqueio int
SELECT TOP 1 @Atual = [Nº BNF Atual], @Bloqueado = ISNULL([Bloqueado], 0), @CaixaBloqueio = [Nº Caixa]
FROM [Nº BNF Atual] ORDER BY [Nº BNF Atual] DESC
IF @Atual IS NULL
    SELECT CAST(0 AS bit) AS [Bloqueado], CAST(0 AS bigint) AS [Nº BNF Atual]
ELSE IF @Bloqueado = 1 AND ISNULL(@CaixaBloqueio, -1) <> @NumeroCaixa
    SELECT CAST(1 AS bit) AS [Bloqueado], @Atual AS [Nº BNF Atual]
ELSE
BEGIN
    UPDATE [Nº BNF Atual] SET [Bloqueado] = 1, [Nº Caixa] = @NumeroCaixa WHERE [Nº BNF Atual] = @Atual
    SELECT CAST(0 AS bit) AS [Bloqueado], @Atual AS [Nº BNF Atual]
END
GO
CREATE PROCEDURE [BNF_Gera_Proximo_Numero]
AS
-- the pad's next number taken (the one after the highest, the number the screen showed, whatever
-- the identity's seed), and the held number freed
DECLARE @Proximo bigint
SELECT @Proximo = ISNULL(MAX([Nº BNF Atual]), 0) + 1 FROM [Nº BNF Atual]
SET IDENTITY_INSERT [Nº BNF Atual] ON
INSERT INTO [Nº BNF Atual] ([Nº BNF Atual], [Nulo], [Bloqueado]) VALUES (@Proximo, 0, 0)
SET IDENTITY_INSERT [Nº BNF Atual] OFF
UPDATE [Nº BNF Atual] SET [Bloqueado] = 0, [Nº Caixa] = NULL
SELECT @Proximo AS [Nº BNF Atual]
GO
CREATE PROCEDURE [BNF_AtualizaUltimoUtilizado]
@NumeroBNF bigint = NULL
AS
-- a number typed by hand recorded as used (the pad goes on after the highest one), the held
-- number freed
IF NOT EXISTS (SELECT * FROM [Nº BNF Atual] WHERE [Nº BNF Atual] = @NumeroBNF)
BEGIN
    SET IDENTITY_INSERT [Nº BNF Atual] ON
    INSERT INTO [Nº BNF Atual] ([Nº BNF Atual], [Nulo], [Bloqueado]) VALUES (@NumeroBNF, 0, 0)
    SET IDENTITY_INSERT [Nº BNF Atual] OFF
END
UPDATE [Nº BNF Atual] SET [Bloqueado] = 0, [Nº Caixa] = NULL
GO
CREATE PROCEDURE [VerificarBNFExistente]
@NumeroBNF int = NULL,
@Serie varchar(100) = NULL,
@Subserie varchar(100) = NULL,
@Loja int = NULL
AS
-- the date a note of this number, series and subseries was paid in this store's register, if any
SELECT TOP 1 [Data Operação] FROM [Caixa]
WHERE [ordem nota fiscal] = @NumeroBNF AND ISNULL([Serie Nota Fiscal], '') = ISNULL(@Serie, '')
AND ISNULL([Subserie Nota Fiscal], '') = ISNULL(@Subserie, '') AND [loja] = @Loja
ORDER BY [Data Operação]
GO
CREATE PROCEDURE [Nota_Fiscal_Gera_Proximo_Numero]
AS
-- the next number of the note printed on the pre-printed form
INSERT INTO [Nº NFD Atual] ([Data]) VALUES (GETDATE())
SELECT MAX([Nº NFD Atual]) AS [Nº NFD Atual] FROM [Nº NFD Atual]
GO
CREATE PROCEDURE [LivrosFicais_From_MapaResumo_Insert]
@CRZ int = NULL,
@Loja int = NULL,
@NumeroSerieECF varchar(100) = NULL,
@DataMovimento datetime = NULL
AS
-- the fiscal books' line of one Z reduction (FRM_Cadastro_Ultima_Z), made from its summary map:
-- the grand totals before and after the day, the day's net sales, the exempt, untaxed, ISS,
-- cancelled and substituted totals, and the ICMS rates of the first eight partial totalizers
-- ('T') with their base and tax; [Contador Z Final] is the counter before this reduction, the one
-- the screen looks for before it generates the books again
INSERT INTO [Livros Fiscais] ([Nº ECF Estabelecimento], [Nº Serie ECF], [Data Movimento], [Data Operação], [coo final], [Contador Z Final], [tg inicial], [tg final], [Valor Contabil], [Isento], [Nao Tributado], [ISS], [Cancelamentos], [Base Tributada], [Base Retencao 1], [Aliquota 1], [Base ICMS 1], [Valor ICMS 1], [Aliquota 2], [Base ICMS 2], [Valor ICMS 2], [Aliquota 3], [Base ICMS 3], [Valor ICMS 3], [Aliquota 4], [Base ICMS 4], [Valor ICMS 4], [Aliquota 5], [Base ICMS 5], [Valor ICMS 5], [Aliquota 6], [Base ICMS 6], [Valor ICMS 6], [Aliquota 7], [Base ICMS 7], [Valor ICMS 7], [Aliquota 8], [Base ICMS 8], [Valor ICMS 8], [Loja], [Nº Caixa], [Manual], [Gravar em Moviment])
SELECT CAST(M.[Nº ECF] AS varchar(100)),
M.[Nº Serie ECF],
M.[Data Movimento],
GETDATE(),
CAST(M.[COO] AS varchar(100)),
@CRZ - 1,
ISNULL(M.[Totalizador Geral], 0) - ISNULL(CAST(NULLIF(REPLACE(M.[Venda Bruta], ',', '.'), '') AS decimal(18,4)), 0),
CAST(M.[Totalizador Geral] AS varchar(100)),
CAST(NULLIF(REPLACE(M.[Venda Líquida], ',', '.'), '') AS decimal(18,4)),
M.[Totalizador de Insencao de ICMS],
M.[Totalizador de Nao Incidencia de ICMS],
CASE WHEN M.[Tipo TP 01] = 'S' THEN ISNULL(M.[Base Calculo TP 01], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 02] = 'S' THEN ISNULL(M.[Base Calculo TP 02], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 03] = 'S' THEN ISNULL(M.[Base Calculo TP 03], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 04] = 'S' THEN ISNULL(M.[Base Calculo TP 04], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 05] = 'S' THEN ISNULL(M.[Base Calculo TP 05], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 06] = 'S' THEN ISNULL(M.[Base Calculo TP 06], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 07] = 'S' THEN ISNULL(M.[Base Calculo TP 07], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 08] = 'S' THEN ISNULL(M.[Base Calculo TP 08], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 09] = 'S' THEN ISNULL(M.[Base Calculo TP 09], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 10] = 'S' THEN ISNULL(M.[Base Calculo TP 10], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 11] = 'S' THEN ISNULL(M.[Base Calculo TP 11], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 12] = 'S' THEN ISNULL(M.[Base Calculo TP 12], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 13] = 'S' THEN ISNULL(M.[Base Calculo TP 13], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 14] = 'S' THEN ISNULL(M.[Base Calculo TP 14], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 15] = 'S' THEN ISNULL(M.[Base Calculo TP 15], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 16] = 'S' THEN ISNULL(M.[Base Calculo TP 16], 0) ELSE 0 END,
M.[Totalizador de Cancelamentos em ICMS],
CASE WHEN M.[Tipo TP 01] = 'T' THEN ISNULL(M.[Base Calculo TP 01], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 02] = 'T' THEN ISNULL(M.[Base Calculo TP 02], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 03] = 'T' THEN ISNULL(M.[Base Calculo TP 03], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 04] = 'T' THEN ISNULL(M.[Base Calculo TP 04], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 05] = 'T' THEN ISNULL(M.[Base Calculo TP 05], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 06] = 'T' THEN ISNULL(M.[Base Calculo TP 06], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 07] = 'T' THEN ISNULL(M.[Base Calculo TP 07], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 08] = 'T' THEN ISNULL(M.[Base Calculo TP 08], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 09] = 'T' THEN ISNULL(M.[Base Calculo TP 09], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 10] = 'T' THEN ISNULL(M.[Base Calculo TP 10], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 11] = 'T' THEN ISNULL(M.[Base Calculo TP 11], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 12] = 'T' THEN ISNULL(M.[Base Calculo TP 12], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 13] = 'T' THEN ISNULL(M.[Base Calculo TP 13], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 14] = 'T' THEN ISNULL(M.[Base Calculo TP 14], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 15] = 'T' THEN ISNULL(M.[Base Calculo TP 15], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 16] = 'T' THEN ISNULL(M.[Base Calculo TP 16], 0) ELSE 0 END,
M.[Totalizador de Substituicao Tributaria de ICMS],
CASE WHEN M.[Tipo TP 01] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 01], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 01] = 'T' THEN M.[Base Calculo TP 01] END,
CASE WHEN M.[Tipo TP 01] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 01], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 01], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 02] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 02], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 02] = 'T' THEN M.[Base Calculo TP 02] END,
CASE WHEN M.[Tipo TP 02] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 02], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 02], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 03] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 03], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 03] = 'T' THEN M.[Base Calculo TP 03] END,
CASE WHEN M.[Tipo TP 03] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 03], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 03], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 04] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 04], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 04] = 'T' THEN M.[Base Calculo TP 04] END,
CASE WHEN M.[Tipo TP 04] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 04], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 04], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 05] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 05], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 05] = 'T' THEN M.[Base Calculo TP 05] END,
CASE WHEN M.[Tipo TP 05] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 05], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 05], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 06] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 06], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 06] = 'T' THEN M.[Base Calculo TP 06] END,
CASE WHEN M.[Tipo TP 06] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 06], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 06], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 07] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 07], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 07] = 'T' THEN M.[Base Calculo TP 07] END,
CASE WHEN M.[Tipo TP 07] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 07], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 07], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 08] = 'T' THEN CAST(NULLIF(REPLACE(M.[TP 08], ',', '.'), '') AS decimal(18,4)) END,
CASE WHEN M.[Tipo TP 08] = 'T' THEN M.[Base Calculo TP 08] END,
CASE WHEN M.[Tipo TP 08] = 'T' THEN CAST(ROUND(ISNULL(M.[Base Calculo TP 08], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 08], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) AS decimal(18,4)) END,
@Loja,
M.[Nº Caixa],
0,
0
FROM [Mapa Resumo] M
WHERE M.[CRZ] = @CRZ AND M.[Nº Loja] = @Loja AND M.[Nº Serie ECF] = @NumeroSerieECF AND M.[Data Movimento] = @DataMovimento
GO
CREATE PROCEDURE [SPED_CORRIGE_DESCONTO]
@Loja int = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@NumeroSerieECF varchar(100) = NULL
AS
-- each receipt's subtotal discount spread over its items in proportion to their net value, cut to the
-- cent, and what the cuts leave given to the item of the highest gross value (the SPED Fiscal's
-- C425/C470 read the items' share): the receipts of the printer reduced in the period (up to the
-- last COO of its reductions, from the one before the period) and those not yet moved to the
-- main tables
DECLARE @CRZMin int, @CRZMax int, @COOFim int
DECLARE @Restos TABLE ([COO] int, [Numero Item] int, [Resto] decimal(18,4))
SELECT @CRZMin = MIN([CRZ]) - 1, @CRZMax = MAX([CRZ]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [Data Movimento] BETWEEN @DataInicio AND @DataFim AND [Nº Serie ECF] = @NumeroSerieECF
SELECT @COOFim = MAX([COO]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [CRZ] BETWEEN @CRZMin AND @CRZMax AND [Nº Serie ECF] = @NumeroSerieECF
UPDATE I SET I.[DESCONTO] = CAST(ROUND(E.[DESCONTO SUBTOTAL] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[DESCONTO SUBTOTAL]) - MAX(S.[Soma])
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([DESCONTO]) AS [Soma] FROM [ECF Item Log] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[DESCONTO] = I.[DESCONTO] + R.[Resto]
FROM [ECF Item Log] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
UPDATE I SET I.[DESCONTO] = CAST(ROUND(E.[DESCONTO SUBTOTAL] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[DESCONTO SUBTOTAL]) - MAX(S.[Soma])
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([DESCONTO]) AS [Soma] FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log Local] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[DESCONTO] = I.[DESCONTO] + R.[Resto]
FROM [ECF Item Log Local] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
GO
CREATE PROCEDURE [SPED_CORRIGE_ACRESCIMO]
@Loja int = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@NumeroSerieECF varchar(100) = NULL
AS
-- each receipt's subtotal surcharge spread over its items in proportion to their net value, cut to the
-- cent, and what the cuts leave given to the item of the highest gross value (the SPED Fiscal's
-- C425/C470 read the items' share): the receipts of the printer reduced in the period (up to the
-- last COO of its reductions, from the one before the period) and those not yet moved to the
-- main tables
DECLARE @CRZMin int, @CRZMax int, @COOFim int
DECLARE @Restos TABLE ([COO] int, [Numero Item] int, [Resto] decimal(18,4))
SELECT @CRZMin = MIN([CRZ]) - 1, @CRZMax = MAX([CRZ]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [Data Movimento] BETWEEN @DataInicio AND @DataFim AND [Nº Serie ECF] = @NumeroSerieECF
SELECT @COOFim = MAX([COO]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [CRZ] BETWEEN @CRZMin AND @CRZMax AND [Nº Serie ECF] = @NumeroSerieECF
UPDATE I SET I.[ACRESCIMO] = CAST(ROUND(E.[Acrescimo Subtotal] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[Acrescimo Subtotal]) - MAX(S.[Soma])
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([ACRESCIMO]) AS [Soma] FROM [ECF Item Log] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[ACRESCIMO] = I.[ACRESCIMO] + R.[Resto]
FROM [ECF Item Log] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
UPDATE I SET I.[ACRESCIMO] = CAST(ROUND(E.[Acrescimo Subtotal] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[Acrescimo Subtotal]) - MAX(S.[Soma])
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([ACRESCIMO]) AS [Soma] FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log Local] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[ACRESCIMO] = I.[ACRESCIMO] + R.[Resto]
FROM [ECF Item Log Local] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
GO
CREATE PROCEDURE [SPED_CORRIGE_ACRESCIMO_DESCONTO]
@Loja int = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@NumeroSerieECF varchar(100) = NULL,
@MarcaECF varchar(100) = NULL
AS
-- each receipt's subtotal discount and surcharge spread over its items in proportion to their net value, cut to the
-- cent, and what the cuts leave given to the item of the highest gross value (the SPED Fiscal's
-- C425/C470 read the items' share): the receipts of the printer reduced in the period (up to the
-- last COO of its reductions, from the one before the period) and those not yet moved to the
-- main tables
-- (the reductions of the printer of this serial and brand)
DECLARE @CRZMin int, @CRZMax int, @COOFim int
DECLARE @Restos TABLE ([COO] int, [Numero Item] int, [Resto] decimal(18,4))
SELECT @CRZMin = MIN([CRZ]) - 1, @CRZMax = MAX([CRZ]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [Data Movimento] BETWEEN @DataInicio AND @DataFim AND [Nº Serie ECF] = @NumeroSerieECF AND [Marca ECF] = @MarcaECF
SELECT @COOFim = MAX([COO]) FROM [Mapa Resumo]
WHERE [Nº Loja] = @Loja AND [CRZ] BETWEEN @CRZMin AND @CRZMax AND [Nº Serie ECF] = @NumeroSerieECF AND [Marca ECF] = @MarcaECF
UPDATE I SET I.[DESCONTO] = CAST(ROUND(E.[DESCONTO SUBTOTAL] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[DESCONTO SUBTOTAL]) - MAX(S.[Soma])
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([DESCONTO]) AS [Soma] FROM [ECF Item Log] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[DESCONTO] = I.[DESCONTO] + R.[Resto]
FROM [ECF Item Log] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
UPDATE I SET I.[DESCONTO] = CAST(ROUND(E.[DESCONTO SUBTOTAL] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[DESCONTO SUBTOTAL]) - MAX(S.[Soma])
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([DESCONTO]) AS [Soma] FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[DESCONTO SUBTOTAL] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log Local] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[DESCONTO] = I.[DESCONTO] + R.[Resto]
FROM [ECF Item Log Local] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
UPDATE I SET I.[ACRESCIMO] = CAST(ROUND(E.[Acrescimo Subtotal] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[Acrescimo Subtotal]) - MAX(S.[Soma])
FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([ACRESCIMO]) AS [Soma] FROM [ECF Item Log] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND E.[coo] <= @COOFim AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[ACRESCIMO] = I.[ACRESCIMO] + R.[Resto]
FROM [ECF Item Log] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
UPDATE I SET I.[ACRESCIMO] = CAST(ROUND(E.[Acrescimo Subtotal] * ((I.[Quantidade] * I.[Valor Liquido]) / E.[SUBTOTAL DOCUMENTO]), 2, 1) AS money)
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
DELETE FROM @Restos
INSERT INTO @Restos ([COO], [Numero Item], [Resto])
SELECT I.[COO], MIN(I.[Numero Item]), MAX(E.[Acrescimo Subtotal]) - MAX(S.[Soma])
FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Nº Loja] = I.[Nº Loja]
INNER JOIN (SELECT [COO], SUM([ACRESCIMO]) AS [Soma] FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Nº Loja] = @Loja AND [Cancelado] = 'N' GROUP BY [COO]) S ON S.[COO] = I.[COO]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja AND E.[DATA MOVIMENTO] >= @DataInicio AND E.[Acrescimo Subtotal] > 0 AND E.[Cancelado] = 'N' AND E.[SUBTOTAL DOCUMENTO] <> 0 AND I.[Cancelado] = 'N'
AND NOT EXISTS (SELECT * FROM [ECF Item Log Local] X WHERE X.[COO] = I.[COO] AND X.[Nº Serie ECF] = I.[Nº Serie ECF] AND X.[Nº Loja] = I.[Nº Loja] AND X.[Cancelado] = 'N'
                AND X.[Quantidade] * X.[Valor Unitario] > I.[Quantidade] * I.[Valor Unitario])
GROUP BY I.[COO]
UPDATE I SET I.[ACRESCIMO] = I.[ACRESCIMO] + R.[Resto]
FROM [ECF Item Log Local] I INNER JOIN @Restos R ON R.[COO] = I.[COO] AND R.[Numero Item] = I.[Numero Item]
WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND R.[Resto] > 0
GO
CREATE PROCEDURE [SPED_TrocaServicoAcrescimo]
@Loja int = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@NumeroSerieECF varchar(100) = NULL
AS
-- the service charge sold as item 999 becomes its receipt's subtotal surcharge, and the item
-- leaves the printer's items (its serial cut) so that the SPED Fiscal does not list it
UPDATE E SET E.[Acrescimo Subtotal] = ISNULL(E.[Acrescimo Subtotal], 0) + S.[Valor]
FROM [ECF Log] E INNER JOIN (SELECT [COO], SUM([Quantidade] * [Valor Unitario]) AS [Valor] FROM [ECF Item Log]
    WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Código Item] = 999 AND [Data Movimento] BETWEEN @DataInicio AND @DataFim
    AND [Cupom Fiscal] = 1 AND [Nº Loja] = @Loja GROUP BY [COO]) S ON S.[COO] = E.[coo]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja
UPDATE [ECF Item Log] SET [Nº Serie ECF] = SUBSTRING([Nº Serie ECF], 3, 18)
WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Código Item] = 999 AND [Data Movimento] BETWEEN @DataInicio AND @DataFim
AND [Cupom Fiscal] = 1 AND [Nº Loja] = @Loja
UPDATE E SET E.[Acrescimo Subtotal] = ISNULL(E.[Acrescimo Subtotal], 0) + S.[Valor]
FROM [ECF Log Local] E INNER JOIN (SELECT [COO], SUM([Quantidade] * [Valor Unitario]) AS [Valor] FROM [ECF Item Log Local]
    WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Código Item] = 999 AND [Data Movimento] BETWEEN @DataInicio AND @DataFim
    AND [Cupom Fiscal] = 1 AND [Nº Loja] = @Loja GROUP BY [COO]) S ON S.[COO] = E.[coo]
WHERE E.[Nº Serie ECF] = @NumeroSerieECF AND E.[Nº Loja] = @Loja
UPDATE [ECF Item Log Local] SET [Nº Serie ECF] = SUBSTRING([Nº Serie ECF], 3, 18)
WHERE [Nº Serie ECF] = @NumeroSerieECF AND [Código Item] = 999 AND [Data Movimento] BETWEEN @DataInicio AND @DataFim
AND [Cupom Fiscal] = 1 AND [Nº Loja] = @Loja
GO
CREATE PROCEDURE [SPED_Retorna_C425]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@COOInicial int = NULL,
@COOFinal int = NULL,
@Loja int = NULL,
@TipoTributo varchar(20) = NULL,
@TotalizadorST varchar(10) = NULL,
@NumeroSerieECF varchar(100) = NULL,
@NumeroECF int = NULL
AS
-- C425: the items of one Z reduction's totalizer (the printer's receipts from the COO after the
-- reduction before it to the reduction's COO, of the movement day from @DataInicio to the day
-- before @DataFim): a rate totalizer as its tax letter and rate ('T18.00'), or with no rate the
-- substitution, exempt or untaxed totalizer ('F', 'I', 'N'); each item's quantity and net value
-- with the discount and surcharge spread over it (SPED_CORRIGE_*), at least one cent; the item
-- log keeps no PIS/COFINS of the receipts, written as zero
SELECT T.[Código Item], SUM(T.[Quantidade]) AS [Quantidade], T.[Unidade],
CASE WHEN CAST(SUM(ROUND(T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0) + ISNULL(T.[ACRESCIMO], 0), 2)) AS money) <= 0 THEN CAST(0.01 AS money)
ELSE CAST(SUM(ROUND(T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0) + ISNULL(T.[ACRESCIMO], 0), 2)) AS money) END AS [Valor Liquido],
CAST(0 AS money) AS [VL_PIS], CAST(0 AS money) AS [VL_COFINS]
FROM (SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[ACRESCIMO]
    FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Data Movimento] = I.[Data Movimento]
    WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº ECF] = @NumeroECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND E.[Cancelado] = 'N' AND E.[Total Documento] > 0 AND (I.[Cupom Fiscal] = 1 OR I.[CNFM] = 1)
    AND I.[COO] >= @COOInicial AND I.[COO] <= @COOFinal AND I.[Data Movimento] >= @DataInicio AND I.[Data Movimento] < @DataFim
    AND ((ISNULL(@TipoTributo, '') <> '' AND I.[Tributo] = LEFT(@TipoTributo, 1) AND I.[Aliquota] = CAST(NULLIF(SUBSTRING(@TipoTributo, 2, 20), '') AS decimal(18,4)))
      OR (ISNULL(@TipoTributo, '') = '' AND @TotalizadorST IN ('F', 'I', 'N') AND I.[Tributo] = @TotalizadorST))
    UNION ALL
    SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[ACRESCIMO]
    FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Data Movimento] = I.[Data Movimento]
    WHERE I.[Nº Serie ECF] = @NumeroSerieECF AND I.[Nº ECF] = @NumeroECF AND I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND E.[Cancelado] = 'N' AND E.[Total Documento] > 0 AND (I.[Cupom Fiscal] = 1 OR I.[CNFM] = 1)
    AND I.[COO] >= @COOInicial AND I.[COO] <= @COOFinal AND I.[Data Movimento] >= @DataInicio AND I.[Data Movimento] < @DataFim
    AND ((ISNULL(@TipoTributo, '') <> '' AND I.[Tributo] = LEFT(@TipoTributo, 1) AND I.[Aliquota] = CAST(NULLIF(SUBSTRING(@TipoTributo, 2, 20), '') AS decimal(18,4)))
      OR (ISNULL(@TipoTributo, '') = '' AND @TotalizadorST IN ('F', 'I', 'N') AND I.[Tributo] = @TotalizadorST))) T
GROUP BY T.[Código Item], T.[Unidade]
ORDER BY T.[Código Item]
GO
CREATE PROCEDURE [SPED_Retorna_C425_Homologando]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- C425 for the homologation file: the items of all the store's receipts of the period (both days
-- whole), as SPED_Retorna_C425 sums them
SELECT T.[Código Item], SUM(T.[Quantidade]) AS [Quantidade], T.[Unidade],
CASE WHEN CAST(SUM(ROUND(T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0) + ISNULL(T.[ACRESCIMO], 0), 2)) AS money) <= 0 THEN CAST(0.01 AS money)
ELSE CAST(SUM(ROUND(T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0) + ISNULL(T.[ACRESCIMO], 0), 2)) AS money) END AS [Valor Liquido],
CAST(0 AS money) AS [VL_PIS], CAST(0 AS money) AS [VL_COFINS]
FROM (SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[ACRESCIMO]
    FROM [ECF Item Log] I INNER JOIN [ECF Log] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Data Movimento] = I.[Data Movimento]
    WHERE I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND E.[Cancelado] = 'N' AND E.[Total Documento] > 0 AND (I.[Cupom Fiscal] = 1 OR I.[CNFM] = 1) AND I.[Data Movimento] >= @DataInicio AND I.[Data Movimento] < DATEADD(day, 1, @DataFim)
    UNION ALL
    SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[ACRESCIMO]
    FROM [ECF Item Log Local] I INNER JOIN [ECF Log Local] E ON E.[coo] = I.[COO] AND E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.[Data Movimento] = I.[Data Movimento]
    WHERE I.[Nº Loja] = @Loja AND I.[Cancelado] = 'N' AND E.[Cancelado] = 'N' AND E.[Total Documento] > 0 AND (I.[Cupom Fiscal] = 1 OR I.[CNFM] = 1) AND I.[Data Movimento] >= @DataInicio AND I.[Data Movimento] < DATEADD(day, 1, @DataFim)) T
GROUP BY T.[Código Item], T.[Unidade]
ORDER BY T.[Código Item]
GO
CREATE PROCEDURE [SPED_Retorna_C460]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- C460: the store's fiscal receipts of the period, by COO (the caller gives the day after the
-- last one, or the last one itself in homologation)
SELECT T.* FROM (SELECT E.[coo] AS [COO], E.[Data Movimento], E.[Data/Hora Emissao], E.[Subtotal Documento], E.[CPF/CNPJ], E.[Cancelado],
    E.[Desconto Subtotal], E.[Nº Serie ECF], E.[Nº ECF], E.[Nº Loja], E.[Total Documento], E.[CCF]
    FROM [ECF Log] E
    WHERE E.[Data Movimento] BETWEEN @DataInicio AND @DataFim AND E.[Nº Loja] = @Loja AND E.[Cupom Fiscal] = 1
    UNION ALL
    SELECT E.[coo] AS [COO], E.[Data Movimento], E.[Data/Hora Emissao], E.[Subtotal Documento], E.[CPF/CNPJ], E.[Cancelado],
    E.[Desconto Subtotal], E.[Nº Serie ECF], E.[Nº ECF], E.[Nº Loja], E.[Total Documento], E.[CCF]
    FROM [ECF Log Local] E
    WHERE E.[Data Movimento] BETWEEN @DataInicio AND @DataFim AND E.[Nº Loja] = @Loja AND E.[Cupom Fiscal] = 1) T
ORDER BY T.[COO]
GO
CREATE PROCEDURE [SPED_Retorna_C321]
@DataMovimento datetime = NULL,
@Loja int = NULL,
@COOInicial int = NULL,
@COOFinal int = NULL,
@CST varchar(100) = NULL,
@CFOP varchar(50) = NULL,
@AliquotaICMS decimal(18,4) = NULL
AS
-- C321: the items of the day's consumer notes (model 02, sold off the printer) of one CST, CFOP
-- and ICMS rate, in the documents' number range: quantity, value, discount, the ICMS base and
-- tax of the taxed ones ('T'); the item log keeps no PIS/COFINS of the notes, written as zero
SELECT T.[Código Item], SUM(T.[Quantidade]) AS [Quantidade], T.[Unidade],
CAST(SUM(ROUND(T.[Quantidade] * T.[Valor Liquido], 2)) AS money) AS [Valor Liquido],
CAST(SUM(ISNULL(T.[DESCONTO], 0)) AS money) AS [Valor Desc],
CAST(SUM(CASE WHEN T.[Tributo] = 'T' THEN ROUND(T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0), 2) ELSE 0 END) AS money) AS [VL_BC_ICMS],
CAST(SUM(CASE WHEN T.[Tributo] = 'T' THEN ROUND((T.[Quantidade] * T.[Valor Liquido] - ISNULL(T.[DESCONTO], 0)) * T.[Aliquota] / 100, 2) ELSE 0 END) AS money) AS [VL_ICMS],
CAST(0 AS money) AS [VL_PIS], CAST(0 AS money) AS [VL_COFINS]
FROM (SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[Tributo], I.[Aliquota]
    FROM [ECF Item Log] I
    WHERE I.[Data Movimento] = @DataMovimento AND I.[Nº Loja] = @Loja AND I.[COO] >= @COOInicial AND I.[COO] <= @COOFinal
    AND I.[CST] = @CST AND I.[CFOP] = @CFOP AND I.[Aliquota] = @AliquotaICMS AND I.[Cancelado] = 'N' AND I.[Cupom Fiscal] = 0
    UNION ALL
    SELECT I.[Código Item], I.[Quantidade], I.[Unidade], I.[Valor Liquido], I.[DESCONTO], I.[Tributo], I.[Aliquota]
    FROM [ECF Item Log Local] I
    WHERE I.[Data Movimento] = @DataMovimento AND I.[Nº Loja] = @Loja AND I.[COO] >= @COOInicial AND I.[COO] <= @COOFinal
    AND I.[CST] = @CST AND I.[CFOP] = @CFOP AND I.[Aliquota] = @AliquotaICMS AND I.[Cancelado] = 'N' AND I.[Cupom Fiscal] = 0) T
GROUP BY T.[Código Item], T.[Unidade]
ORDER BY T.[Código Item]
GO
CREATE PROCEDURE [DF_Retorna_C020]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- Ato COTEPE ICMS 35/2005, C020: the store's NF-e (model 55) issued in the period (both days
-- whole), from the register's log and the one not yet moved to the main tables
SELECT T.* FROM (SELECT 1 AS [IND_OPER], 0 AS [IND_EMIT], ISNULL(CAST(N.[codigo_cliente] AS varchar(60)), '') AS [COD_PART], '55' AS [COD_MOD],
    CASE WHEN N.[Cancelado] = 'S' THEN 2 ELSE 0 END AS [COD_SIT], ISNULL(CAST(CAST(N.[Num_Serie_NF] AS int) AS varchar(3)), '') AS [SER], N.[coo] AS [NUM_DOC],
    ISNULL(N.[chave_nfe], '') AS [CHV_NFE], ISNULL(N.[Data/Hora Emissao], N.[DATA MOVIMENTO]) AS [DT_EMIS], N.[DATA MOVIMENTO] AS [DT_DOC],
    ISNULL(CAST(N.[TipoNota] AS varchar(10)), '') AS [COD_NAT], 0 AS [IND_PGTO], ISNULL(N.[Total Documento], 0) AS [VL_DOC],
    ISNULL(N.[DESCONTO SUBTOTAL], 0) AS [VL_DESC], ISNULL(N.[Acrescimo Subtotal], 0) AS [VL_ACMO], ISNULL(N.[SUBTOTAL DOCUMENTO], 0) AS [VL_MERC],
    ISNULL(N.[Frete], 0) AS [VL_FRT], ISNULL(CAST(NULLIF(REPLACE(N.[Seguro], ',', '.'), '') AS decimal(18,4)), 0) AS [VL_SEG], 0 AS [VL_OUT_DA],
    ISNULL(N.[BCICMS], 0) AS [VL_BC_ICMS], ISNULL(N.[ValorICMS], 0) AS [VL_ICMS], 0 AS [VL_BC_ST], 0 AS [VL_ICMS_ST], 0 AS [VL_AT], 0 AS [VL_IPI],
    '' AS [COD_INF_OBS]
    FROM [ECF Log] N
    WHERE N.[nf-e] = 1 AND N.[Nº Loja] = @Loja AND N.[DATA MOVIMENTO] >= @DataInicio AND N.[DATA MOVIMENTO] < DATEADD(day, 1, @DataFim)
    UNION ALL
    SELECT 1 AS [IND_OPER], 0 AS [IND_EMIT], ISNULL(CAST(N.[codigo_cliente] AS varchar(60)), '') AS [COD_PART], '55' AS [COD_MOD],
    CASE WHEN N.[Cancelado] = 'S' THEN 2 ELSE 0 END AS [COD_SIT], ISNULL(CAST(CAST(N.[Num_Serie_NF] AS int) AS varchar(3)), '') AS [SER], N.[coo] AS [NUM_DOC],
    ISNULL(N.[chave_nfe], '') AS [CHV_NFE], ISNULL(N.[Data/Hora Emissao], N.[DATA MOVIMENTO]) AS [DT_EMIS], N.[DATA MOVIMENTO] AS [DT_DOC],
    ISNULL(CAST(N.[TipoNota] AS varchar(10)), '') AS [COD_NAT], 0 AS [IND_PGTO], ISNULL(N.[Total Documento], 0) AS [VL_DOC],
    ISNULL(N.[DESCONTO SUBTOTAL], 0) AS [VL_DESC], ISNULL(N.[Acrescimo Subtotal], 0) AS [VL_ACMO], ISNULL(N.[SUBTOTAL DOCUMENTO], 0) AS [VL_MERC],
    ISNULL(N.[Frete], 0) AS [VL_FRT], ISNULL(CAST(NULLIF(REPLACE(N.[Seguro], ',', '.'), '') AS decimal(18,4)), 0) AS [VL_SEG], 0 AS [VL_OUT_DA],
    ISNULL(N.[BCICMS], 0) AS [VL_BC_ICMS], ISNULL(N.[ValorICMS], 0) AS [VL_ICMS], 0 AS [VL_BC_ST], 0 AS [VL_ICMS_ST], 0 AS [VL_AT], 0 AS [VL_IPI],
    '' AS [COD_INF_OBS]
    FROM [ECF Log Local] N
    WHERE N.[nf-e] = 1 AND N.[Nº Loja] = @Loja AND N.[DATA MOVIMENTO] >= @DataInicio AND N.[DATA MOVIMENTO] < DATEADD(day, 1, @DataFim)) T
ORDER BY T.[DT_DOC], T.[NUM_DOC]
GO
CREATE PROCEDURE [DF_Retorna_C550]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- C550: the store's consumer notes (model 02, the manual pad's numbers) paid in the period, one a
-- number, series and subseries, with the store's taxed CFOP; the register keeps no buyer's
-- document nor the notes' discounts and ICMS
SELECT '' AS [CPF], '' AS [CNPJ], '02' AS [COD_MOD], 0 AS [COD_SIT], ISNULL(C.[Serie Nota Fiscal], '') AS [SER], ISNULL(C.[Subserie Nota Fiscal], '') AS [SUB],
C.[ordem nota fiscal] AS [NUM_DOC], MIN(C.[data caixa]) AS [DT_DOC], (SELECT TOP 1 [CFOP Tributado] FROM [Configurações Geral]) AS [COP],
SUM(C.[Valor Total]) AS [VL_DOC], 0 AS [VL_DESC], 0 AS [VL_ACMO], SUM(C.[Valor Total]) AS [VL_MERC], 0 AS [VL_BC_ICMS], 0 AS [VL_ICMS],
'' AS [COD_INF_OBS]
FROM [Caixa] C
WHERE C.[ordem nota fiscal] > 0 AND C.[loja] = @Loja AND C.[Sangria] = 0 AND C.[Repique] = 0
AND C.[data caixa] >= @DataInicio AND C.[data caixa] < DATEADD(day, 1, @DataFim)
GROUP BY C.[Serie Nota Fiscal], C.[Subserie Nota Fiscal], C.[ordem nota fiscal]
ORDER BY C.[ordem nota fiscal]
GO
CREATE PROCEDURE [DF_Retorna_C600]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Loja int = NULL
AS
-- C600: the store's fiscal printers' Z reductions of the period (model 2D): the printer, its
-- counters, the day's last COO and gross sales, the cancelled, discounted and surcharged ICMS,
-- the ICMS base and tax of its rate totalizers ('T'), the exempt, untaxed and substituted totals
SELECT '' AS [CPF], '' AS [CNPJ], '2D' AS [COD_MOD], 0 AS [COD_SIT], M.[Nº ECF] AS [ECF_CX], M.[Nº Serie ECF] AS [ECF_FAB],
M.[CRO], M.[CRZ], M.[COO] AS [NUM_DOC], M.[Data Movimento] AS [DT_DOC], (SELECT TOP 1 [CFOP Tributado] FROM [Configurações Geral]) AS [COP],
ISNULL(CAST(NULLIF(REPLACE(M.[Venda Bruta], ',', '.'), '') AS decimal(18,4)), 0) AS [VL_DOC],
ISNULL(M.[Totalizador de Cancelamentos em ICMS], 0) AS [VL_CANC_ICMS], ISNULL(M.[Totalizador de Descontos em ICMS], 0) AS [VL_DESC_ICMS],
ISNULL(M.[Totalizador de Acrescimos em ICMS], 0) AS [VL_ACMO_ICMS],
CASE WHEN M.[Tipo TP 01] = 'T' THEN ISNULL(M.[Base Calculo TP 01], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 02] = 'T' THEN ISNULL(M.[Base Calculo TP 02], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 03] = 'T' THEN ISNULL(M.[Base Calculo TP 03], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 04] = 'T' THEN ISNULL(M.[Base Calculo TP 04], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 05] = 'T' THEN ISNULL(M.[Base Calculo TP 05], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 06] = 'T' THEN ISNULL(M.[Base Calculo TP 06], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 07] = 'T' THEN ISNULL(M.[Base Calculo TP 07], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 08] = 'T' THEN ISNULL(M.[Base Calculo TP 08], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 09] = 'T' THEN ISNULL(M.[Base Calculo TP 09], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 10] = 'T' THEN ISNULL(M.[Base Calculo TP 10], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 11] = 'T' THEN ISNULL(M.[Base Calculo TP 11], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 12] = 'T' THEN ISNULL(M.[Base Calculo TP 12], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 13] = 'T' THEN ISNULL(M.[Base Calculo TP 13], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 14] = 'T' THEN ISNULL(M.[Base Calculo TP 14], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 15] = 'T' THEN ISNULL(M.[Base Calculo TP 15], 0) ELSE 0 END + CASE WHEN M.[Tipo TP 16] = 'T' THEN ISNULL(M.[Base Calculo TP 16], 0) ELSE 0 END AS [VL_BC_ICMS],
CASE WHEN M.[Tipo TP 01] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 01], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 01], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 02] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 02], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 02], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 03] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 03], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 03], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 04] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 04], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 04], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 05] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 05], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 05], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 06] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 06], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 06], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 07] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 07], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 07], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 08] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 08], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 08], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 09] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 09], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 09], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 10] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 10], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 10], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 11] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 11], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 11], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 12] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 12], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 12], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 13] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 13], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 13], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 14] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 14], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 14], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 15] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 15], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 15], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END + CASE WHEN M.[Tipo TP 16] = 'T' THEN ROUND(ISNULL(M.[Base Calculo TP 16], 0) * ISNULL(CAST(NULLIF(REPLACE(M.[TP 16], ',', '.'), '') AS decimal(18,4)), 0) / 100, 2) ELSE 0 END AS [VL_ICMS],
ISNULL(M.[Totalizador de Insencao de ICMS], 0) AS [VL_ISEN], ISNULL(M.[Totalizador de Nao Incidencia de ICMS], 0) AS [VL_NT],
ISNULL(M.[Totalizador de Substituicao Tributaria de ICMS], 0) AS [VL_ST]
FROM [Mapa Resumo] M
WHERE M.[Nº Loja] = @Loja AND M.[Data Movimento] >= @DataInicio AND M.[Data Movimento] < DATEADD(day, 1, @DataFim)
ORDER BY M.[Data Movimento], M.[Nº Serie ECF], M.[CRZ]
GO
