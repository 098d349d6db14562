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
-- the pad's next number taken: a new row, and the held number freed
INSERT INTO [Nº BNF Atual] ([Nulo], [Bloqueado]) VALUES (0, 0)
UPDATE [Nº BNF Atual] SET [Bloqueado] = 0, [Nº Caixa] = NULL
SELECT MAX([Nº BNF Atual]) AS [Nº BNF Atual] FROM [Nº BNF Atual]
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
