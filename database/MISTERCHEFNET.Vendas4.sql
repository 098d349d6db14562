CREATE TABLE [Cartoes Gerados Sequencia] (
[Cartão Início] bigint NULL,
[Cartão Fim] bigint NULL,
[Operador] varchar(100) NULL,
[Homem] bit NULL DEFAULT 0,
[Limite] decimal(18,4) NULL,
[VIP] bit NULL DEFAULT 0,
[Consumação] bit NULL DEFAULT 0,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[Evento] varchar(100) NULL,
[Código Ingresso] varchar(50) NULL,
[Ingresso] varchar(100) NULL,
[Nº Caixa] int NULL,
[Data/Hora] datetime NULL
)
GO
CREATE PROCEDURE [Gera_Cartoes_Consumo_Nova]
@Cartao decimal(18,4) = NULL,
@Nome varchar(100) = NULL,
@Homem bit = NULL,
@Limite decimal(18,4) = NULL,
@Desabilitado bit = NULL,
@Consumacao bit = NULL,
@Evento varchar(100) = NULL,
@Valor_Consumacao_Homem decimal(18,4) = NULL,
@Valor_Consumacao_Mulher decimal(18,4) = NULL,
@Ativado bit = NULL,
@Operador varchar(100) = NULL,
@Terminal int = NULL,
@Valor_Consumacao decimal(18,4) = NULL,
@Pre_Pago bit = NULL,
@Promotor varchar(100) = NULL
AS
-- one card of a generated range, under a placeholder name; @Ativado: the card is in use at once
-- (off when the door or the micro terminal validates it); @Valor_Consumacao is the consumption of the card's sex
INSERT INTO [Cartoes Gerados] ([Cartão], [Nome Cliente], [Homem], [Limite], [Liberado], [consumação], [Evento], [Valor Consumação Homem], [Valor Consumação Mulher],
  [Ativado], [Operador], [Terminal], [Valor Consumação], [Pre Pago], [Promotor], [VIP], [Passou Portaria], [Atualizado], [Data Atualização])
VALUES (@Cartao, @Nome, @Homem, @Limite, CASE WHEN ISNULL(@Desabilitado, 0) = 1 THEN 0 ELSE 1 END, @Consumacao, @Evento, @Valor_Consumacao_Homem, @Valor_Consumacao_Mulher,
  @Ativado, @Operador, @Terminal, @Valor_Consumacao, @Pre_Pago, NULLIF(@Promotor, '0'), 0, 0, 0, GETDATE())
GO
CREATE PROCEDURE [Gera_Cartoes_Inserir_Sequencia]
@Cartao_Inicio bigint = NULL,
@Cartao_Fim bigint = NULL,
@Operador varchar(100) = NULL,
@Homem bit = NULL,
@Limite decimal(18,4) = NULL,
@VIP bit = NULL,
@Consumacao bit = NULL,
@Valor_Consumacao_Homem decimal(18,4) = NULL,
@Evento varchar(100) = NULL,
@Valor_Consumacao_Mulher decimal(18,4) = NULL,
@Codigo_Ingresso varchar(50) = NULL,
@Ingresso varchar(100) = NULL,
@Caixa int = NULL
AS
-- the range of cards just generated, with what they were generated with (the screen's grid of ranges)
INSERT INTO [Cartoes Gerados Sequencia] ([Cartão Início], [Cartão Fim], [Operador], [Homem], [Limite], [VIP], [Consumação], [Valor Consumação Homem], [Evento],
  [Valor Consumação Mulher], [Código Ingresso], [Ingresso], [Nº Caixa], [Data/Hora])
VALUES (@Cartao_Inicio, @Cartao_Fim, @Operador, @Homem, @Limite, @VIP, @Consumacao, @Valor_Consumacao_Homem, @Evento,
  @Valor_Consumacao_Mulher, NULLIF(@Codigo_Ingresso, ''), NULLIF(@Ingresso, ''), @Caixa, GETDATE())
GO
CREATE PROCEDURE [Gera_Cartoes_Seleciona_Sequencias_Geradas]
AS
-- the ranges generated, the newest first
SELECT [Cartão Início], [Cartão Fim], [Consumação], [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [Limite], [Evento], [Ingresso], [Operador], [Nº Caixa], [Data/Hora]
FROM [Cartoes Gerados Sequencia]
ORDER BY [Data/Hora] DESC, [Cartão Início]
GO
CREATE PROCEDURE [Gera_Cartoes_Verifica_Cadastrado]
@Cartao decimal(18,4) = NULL
AS
-- the card, when it was already generated (as the whole number the screen lists)
SELECT CONVERT(bigint, [Cartão]) AS [Cartão] FROM [Cartoes Gerados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Gera_Cartoes_Verifica_Bloqueados]
@Cartao_Inicio decimal(18,4) = NULL,
@Cartao_Fim decimal(18,4) = NULL
AS
-- the blocked cards of the range, as the whole numbers the screen compares with the cards it generates
SELECT CONVERT(bigint, [Cartão]) AS [Cartão] FROM [Cartões Bloqueados]
WHERE [Cartão] >= @Cartao_Inicio AND [Cartão] <= @Cartao_Fim
ORDER BY [Cartão]
GO
CREATE PROCEDURE [Gera_Cartoes_Verifica_Consumo]
@Cartao_Inicio decimal(18,4) = NULL,
@Cartao_Fim decimal(18,4) = NULL
AS
-- the generated cards of the range (0, 0: of every range) still open with consumption, one row a card
SELECT M.[MESA] AS [Cartão], SUM(ISNULL(M.[Quantidade], 0) * ISNULL(M.[Preço], 0)) AS [Consumo]
FROM [Movimentação] M
INNER JOIN [Cartoes Gerados] C ON C.[Cartão] = M.[MESA]
WHERE ISNULL(M.[Encerrado], 0) = 0
  AND ((ISNULL(@Cartao_Inicio, 0) = 0 AND ISNULL(@Cartao_Fim, 0) = 0) OR (M.[MESA] >= @Cartao_Inicio AND M.[MESA] <= @Cartao_Fim))
GROUP BY M.[MESA]
GO
CREATE PROCEDURE [Gera_Gartoes_Limpa_Geral]
@Cartao_Inicio decimal(18,4) = NULL,
@Cartao_Fim decimal(18,4) = NULL
AS
-- removes the range's generated cards and the range itself; 0, 0 (or none) removes every card and range
IF ISNULL(@Cartao_Inicio, 0) = 0 AND ISNULL(@Cartao_Fim, 0) = 0
BEGIN
  DELETE FROM [Cartoes Gerados]
  DELETE FROM [Cartoes Gerados Sequencia]
END
ELSE
BEGIN
  DELETE FROM [Cartoes Gerados] WHERE [Cartão] >= @Cartao_Inicio AND [Cartão] <= @Cartao_Fim
  DELETE FROM [Cartoes Gerados Sequencia] WHERE [Cartão Início] = @Cartao_Inicio AND [Cartão Fim] = @Cartao_Fim
END
GO
CREATE PROCEDURE [Bloqueia_Cartao]
@Cartao decimal(18,4) = NULL
AS
-- the card goes on the blocked list (once)
IF NOT EXISTS (SELECT 1 FROM [Cartões Bloqueados] WHERE [Cartão] = @Cartao)
  INSERT INTO [Cartões Bloqueados] ([Cartão]) VALUES (@Cartao)
GO
CREATE PROCEDURE [Desbloqueia_Cartao]
@Cartao decimal(18,4) = NULL
AS
DELETE FROM [Cartões Bloqueados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Bloqueio_Desbloqueio_Carrega_Grade]
AS
SELECT CONVERT(bigint, [Cartão]) AS [Cartão] FROM [Cartões Bloqueados] ORDER BY [Cartão]
GO
CREATE PROCEDURE [Procura_Cartao_Cliente]
@Codigo_Cliente int = NULL,
@Loja int = NULL
AS
-- the generated card the customer of the store holds
SELECT CONVERT(bigint, [Cartão]) AS [Cartão] FROM [Cartoes Gerados] WHERE [Código Cliente] = @Codigo_Cliente AND [Loja Cliente] = @Loja
GO
CREATE PROCEDURE [Procura_Cartoes_Carrega_Grade]
AS
-- the generated cards, each with whether it is blocked, the time it passed the door and the sale open on it
SELECT CONVERT(bigint, C.[Cartão]) AS [Cartão], C.[Nome Cliente], C.[Código Cliente], CAST(CASE WHEN C.[consumação] IN ('1', 'True') THEN 1 ELSE 0 END AS bit) AS [Consumação],
  CAST(CASE WHEN EXISTS (SELECT 1 FROM [Cartões Bloqueados] B WHERE B.[Cartão] = C.[Cartão]) THEN 1 ELSE 0 END AS bit) AS [Bloqueado],
  C.[Homem], C.[Nascimento], C.[RG], C.[Telefone], C.[Valor Consumação], C.[Limite], C.[Evento],
  CASE WHEN ISNULL(C.[Passou Portaria], 0) = 1 THEN C.[Data Atualização] END AS [Hora Entrada], C.[Loja Cliente],
  (SELECT MAX(M.[guidVenda]) FROM [Movimentação] M WHERE M.[MESA] = C.[Cartão] AND ISNULL(M.[Encerrado], 0) = 0) AS [GuidVenda]
FROM [Cartoes Gerados] C
ORDER BY C.[Cartão]
GO
CREATE PROCEDURE [Procura_Cartoes_Filtra_Grade]
@CriterioBusca varchar(50) = NULL,
@DigiteAqui varchar(100) = NULL,
@Parcial bit = 0
AS
-- the generated cards found by the criterion the screen shows ("Nº Cartão", "Nome", "Telefone", "RG"); @Parcial: the text is a
-- LIKE pattern (the screen wraps it in %), else the card number itself
SELECT CONVERT(bigint, C.[Cartão]) AS [Cartão], C.[Nome Cliente], C.[Código Cliente], CAST(CASE WHEN C.[consumação] IN ('1', 'True') THEN 1 ELSE 0 END AS bit) AS [Consumação],
  CAST(CASE WHEN EXISTS (SELECT 1 FROM [Cartões Bloqueados] B WHERE B.[Cartão] = C.[Cartão]) THEN 1 ELSE 0 END AS bit) AS [Bloqueado],
  C.[Homem], C.[Nascimento], C.[RG], C.[Telefone], C.[Valor Consumação], C.[Limite], C.[Evento],
  CASE WHEN ISNULL(C.[Passou Portaria], 0) = 1 THEN C.[Data Atualização] END AS [Hora Entrada], C.[Loja Cliente],
  (SELECT MAX(M.[guidVenda]) FROM [Movimentação] M WHERE M.[MESA] = C.[Cartão] AND ISNULL(M.[Encerrado], 0) = 0) AS [GuidVenda]
FROM [Cartoes Gerados] C
WHERE (@CriterioBusca = 'Nº Cartão' AND ((ISNULL(@Parcial, 0) = 0 AND C.[Cartão] = CONVERT(decimal(18,4), @DigiteAqui)) OR (@Parcial = 1 AND CONVERT(varchar(30), CONVERT(bigint, C.[Cartão])) LIKE @DigiteAqui)))
   OR (@CriterioBusca = 'Nome' AND C.[Nome Cliente] LIKE @DigiteAqui)
   OR (@CriterioBusca = 'Telefone' AND C.[Telefone] LIKE @DigiteAqui)
   OR (@CriterioBusca = 'RG' AND C.[RG] LIKE @DigiteAqui)
ORDER BY C.[Cartão]
GO
CREATE PROCEDURE [Procura_Cartoes_Totais]
@Cadastro_Portaria bit = NULL
AS
-- the door's counters: the generated cards (with door registration, those that passed the door), women and men with
-- and without consumption charged, and the cards paid
SELECT COUNT(*) AS [Total],
  SUM(CASE WHEN ISNULL([Homem], 0) = 0 THEN 1 ELSE 0 END) AS [Mulheres],
  SUM(CASE WHEN ISNULL([Homem], 0) = 0 AND ISNULL([consumação], '0') NOT IN ('1', 'True') THEN 1 ELSE 0 END) AS [Mulheres Sem Consumação],
  SUM(CASE WHEN [Homem] = 1 THEN 1 ELSE 0 END) AS [Homens],
  SUM(CASE WHEN [Homem] = 1 AND ISNULL([consumação], '0') NOT IN ('1', 'True') THEN 1 ELSE 0 END) AS [Homens Sem Consumação],
  (SELECT COUNT(*) FROM [Cartões Pagos]) AS [Pagos]
FROM [Cartoes Gerados]
WHERE ISNULL(@Cadastro_Portaria, 0) = 0 OR [Passou Portaria] = 1
GO
CREATE PROCEDURE [Ocorrencias_Cartoes_Consumo]
@Data_Caixa datetime = NULL,
@Operacao varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Cartao decimal(18,4) = NULL,
@Caixa int = NULL,
@Limite decimal(18,4) = NULL,
@Novo_Limite decimal(18,4) = NULL,
@Consumacao decimal(18,4) = NULL,
@Nova_Consumacao decimal(18,4) = NULL,
@Loja int = NULL
AS
-- a change made on a card (sex, consumption, limit, removal), with the values before and after, in the till's own table
INSERT INTO [Cartões Ocorrencias Local] ([Data Caixa], [Operação], [Operador], [Cartão], [Nº Caixa], [Limite], [Novo Limite], [Consumação], [Nova Consumação], [Loja], [Data/Hora], [Gravar em moviment])
VALUES (@Data_Caixa, @Operacao, @Operador, @Cartao, @Caixa, @Limite, @Novo_Limite, @Consumacao, @Nova_Consumacao, @Loja, GETDATE(), 1)
GO
