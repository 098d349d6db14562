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
-- the generated cards of the range (0, 0: of every range) still open with consumption (items not yet paid), one row a card
SELECT M.[MESA] AS [Cartão], SUM(ISNULL(M.[Quantidade], 0) * ISNULL(M.[Preço], 0)) AS [Consumo]
FROM [Movimentação] M
INNER JOIN [Cartoes Gerados] C ON C.[Cartão] = M.[MESA]
WHERE (ISNULL(@Cartao_Inicio, 0) = 0 AND ISNULL(@Cartao_Fim, 0) = 0) OR (M.[MESA] >= @Cartao_Inicio AND M.[MESA] <= @Cartao_Fim)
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
-- the generated cards, each with whether it is blocked, the time it passed the door and the sale of its items not yet paid
SELECT CONVERT(bigint, C.[Cartão]) AS [Cartão], C.[Nome Cliente], C.[Código Cliente], CAST(CASE WHEN C.[consumação] IN ('1', 'True') THEN 1 ELSE 0 END AS bit) AS [Consumação],
  CAST(CASE WHEN EXISTS (SELECT 1 FROM [Cartões Bloqueados] B WHERE B.[Cartão] = C.[Cartão]) THEN 1 ELSE 0 END AS bit) AS [Bloqueado],
  C.[Homem], C.[Nascimento], C.[RG], C.[Telefone], C.[Valor Consumação], C.[Limite], C.[Evento],
  CASE WHEN ISNULL(C.[Passou Portaria], 0) = 1 THEN C.[Data Atualização] END AS [Hora Entrada], C.[Loja Cliente],
  (SELECT MAX(M.[guidVenda]) FROM [Movimentação] M WHERE M.[MESA] = C.[Cartão]) AS [GuidVenda]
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
  (SELECT MAX(M.[guidVenda]) FROM [Movimentação] M WHERE M.[MESA] = C.[Cartão]) AS [GuidVenda]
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
CREATE PROCEDURE [CONSIGNACAO_ITEM_RETORNO]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@SEQ_ITEM_PEDIDO int = NULL,
@QTDE_RETORNADA decimal(18,4) = NULL
AS
-- the quantity of the consigned item that came back; without a quantity the entry is undone
UPDATE [pedido_item] SET [QTDE_RETORNADA] = @QTDE_RETORNADA, [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO
GO
CREATE PROCEDURE [CONSIGNACAO_RETORNO]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@ID_PEDIDO_ENTRADA int = NULL
AS
-- the consignment of the order is received (its items came back or were sold); when the return failed after creating
-- the order of the returned goods (@ID_PEDIDO_ENTRADA), that order is cancelled and the consignment stays open
IF @ID_PEDIDO_ENTRADA IS NULL
BEGIN
  UPDATE [pedido] SET [Consignado] = '1', [DT_ATUALIZACAO] = GETDATE()
  WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
  UPDATE [pedido_item] SET [CONSIGNADO] = '1', [DT_ATUALIZACAO] = GETDATE() WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA
END
ELSE
  UPDATE [pedido] SET [STATUS_INICIAL] = [STATUS], [STATUS_FINAL] = 9, [STATUS] = 9, [DT_ALTERACAO] = GETDATE(), [DT_ATUALIZACAO] = GETDATE()
  WHERE [ID_PEDIDO] = @ID_PEDIDO_ENTRADA AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
GO
CREATE PROCEDURE [PEDIDO_UPDATE]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@DT_ENTREGA datetime = NULL,
@ENT_CEP varchar(10) = NULL,
@ENT_LOGRADOURO varchar(100) = NULL,
@ENT_BAIRRO varchar(100) = NULL,
@ENT_NUMERO varchar(100) = NULL,
@ENT_COMPLEMENTO varchar(255) = NULL,
@ENT_CIDADE varchar(100) = NULL,
@ENT_UF varchar(100) = NULL,
@OBSERVACAO varchar(255) = NULL,
@DT_RETORNO_PREVISTO datetime = NULL,
@NR_CUPOM int = NULL,
@FLG_RETIRADA bit = NULL,
@NR_CAIXA int = NULL
AS
-- the order's delivery, return date, notes, receipt and register as the order screen holds them; answers the order's number
UPDATE [pedido] SET [DT_ENTREGA] = @DT_ENTREGA, [ENT_CEP] = @ENT_CEP, [ENT_LOGRADOURO] = @ENT_LOGRADOURO, [ENT_BAIRRO] = @ENT_BAIRRO,
  [ENT_NUMERO] = @ENT_NUMERO, [ENT_COMPLEMENTO] = @ENT_COMPLEMENTO, [ENT_CIDADE] = @ENT_CIDADE, [ENT_UF] = @ENT_UF, [OBSERVACAO] = @OBSERVACAO,
  [DT_RETORNO_PREVISTO] = @DT_RETORNO_PREVISTO, [Nº Cupom] = @NR_CUPOM, [FLG_RETIRADA] = ISNULL(@FLG_RETIRADA, 0), [Nº Caixa] = @NR_CAIXA, [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
SELECT @ID_PEDIDO AS [ID_PEDIDO]
GO
CREATE PROCEDURE [PRODIDENT_DISPONIVEL_SELECT]
@Codigo_Produto float = NULL,
@Loja int = NULL,
@Busca varchar(100) = NULL
AS
-- the product's identifiers free to go with an order item: available (status 0) and on no order item not yet returned;
-- @Busca: part of the identifier's code
SELECT n.[ID_IDENT], n.[COD_IDENT], n.[Código Produto], n.[COD_STATUS], n.[DT_ATUALIZACAO]
FROM [PRODUTO_NUMIDENT] n
WHERE n.[Código Produto] = @Codigo_Produto AND n.[Loja] = @Loja AND ISNULL(n.[COD_STATUS], 0) = 0
  AND NOT EXISTS (SELECT 1 FROM [PEDIDOITEM_IDENTIFICADOR] pi WHERE pi.[Id_Identificacao] = n.[ID_IDENT] AND pi.[DT_RETORNO] IS NULL)
  AND (ISNULL(@Busca, '') = '' OR CONVERT(varchar(30), n.[COD_IDENT]) LIKE '%' + @Busca + '%')
ORDER BY n.[COD_IDENT]
GO
CREATE PROCEDURE [PEDIDOITEM_IDENTIFICADOR_Update]
@ID_IDENTIFICACAO int = NULL
AS
-- the identifier came back: its open link to an order item gets the return date
UPDATE [PEDIDOITEM_IDENTIFICADOR] SET [DT_RETORNO] = GETDATE() WHERE [Id_Identificacao] = @ID_IDENTIFICACAO AND [DT_RETORNO] IS NULL
GO
CREATE PROCEDURE [VALIDA_ITEM_IDENTIFICADORES]
@ID_PEDIDO int = NULL,
@Loja int = NULL,
@SEQ_ITEM_PEDIDO int = NULL
AS
-- the order item, when it takes identifiers and has fewer linked than its quantity (no row: nothing left to specify)
SELECT i.[ID_PEDIDO], i.[SEQ_ITEM_PEDIDO], i.[Código Produto], i.[Quantidade],
  (SELECT COUNT(*) FROM [PEDIDOITEM_IDENTIFICADOR] pi WHERE pi.[ID_PEDIDO] = CONVERT(varchar(50), i.[ID_PEDIDO]) AND pi.[Código Loja] = i.[ID_LOJA] AND pi.[SEQ_ITEM_PEDIDO] = i.[SEQ_ITEM_PEDIDO]) AS [VINCULOS]
FROM [pedido_item] i
WHERE i.[ID_PEDIDO] = @ID_PEDIDO AND i.[ID_LOJA] = @Loja AND i.[SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO
  AND ISNULL(i.[PERMITE_NUMIDENTIFICACAO], 0) = 1 AND ISNULL(i.[STATUS], 0) = 0
  AND ISNULL(i.[Quantidade], 0) > (SELECT COUNT(*) FROM [PEDIDOITEM_IDENTIFICADOR] pi WHERE pi.[ID_PEDIDO] = CONVERT(varchar(50), i.[ID_PEDIDO]) AND pi.[Código Loja] = i.[ID_LOJA] AND pi.[SEQ_ITEM_PEDIDO] = i.[SEQ_ITEM_PEDIDO])
GO
CREATE PROCEDURE [DAV_EMITIDOS_Atualizar]
@ID_DAV int = NULL,
@Loja int = NULL,
@Impresso_ECF bit = NULL,
@COO int = NULL
AS
-- the DAV was printed on the fiscal printer: the order (with the COO of the print) or the quote it was issued for is marked printed
UPDATE [pedido] SET [FLG_ECF] = @Impresso_ECF, [COO] = @COO, [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_DAV] = @ID_DAV AND [ID_LOJA] = @Loja AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
UPDATE [ORCAMENTO] SET [FLG_ECF] = @Impresso_ECF, [DTALTERACAO] = GETDATE() WHERE [ID_DAV] = @ID_DAV AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [Seleciona_Cliente_Codigo]
@Pesquisar_Por varchar(50) = NULL,
@Codigo_Cliente int = NULL,
@Texto_Pesquisa varchar(100) = NULL,
@Loja int = NULL
AS
-- the store's customer searched the way the screen's combo says: "Código" by @Codigo_Cliente, "Telefone" or "Código Externo" by @Texto_Pesquisa
SELECT * FROM [Clientes]
WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
  AND ((@Pesquisar_Por = 'Código' AND [Código Cliente] = @Codigo_Cliente)
    OR (@Pesquisar_Por = 'Telefone' AND [Telefone] = @Texto_Pesquisa)
    OR (@Pesquisar_Por = 'Código Externo' AND (CONVERT(varchar(30), [Código Externo]) = @Texto_Pesquisa OR CONVERT(varchar(30), [CodigoExterno]) = @Texto_Pesquisa)))
ORDER BY [Código Cliente]
GO
CREATE PROCEDURE [Penduras_Seleciona_Penduras_Cliente]
@Codigo_Cliente int = NULL,
@Loja int = NULL
AS
-- the customer's signed tabs (receipts hung on the account) still standing, each with whether it was paid from the customer's credit
SELECT [Nº Cupom], [Data Caixa] AS [Data Pendura], [Saida] AS [Valor], CAST(ISNULL([Pre Pago], 0) AS bit) AS [Crédito], [Nº Caixa]
FROM [Conta Corrente Assinada]
WHERE [Código Cliente] = @Codigo_Cliente AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND ISNULL([Saida], 0) > 0
ORDER BY [Data Caixa], [CONTROLE]
GO
CREATE PROCEDURE [Credito_Pendura_Inserir]
@Codigo_Cliente int = NULL,
@Loja int = NULL,
@Valor decimal(18,4) = NULL
AS
-- a credit put on the customer's signed account, which later tabs are paid from
INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Loja], [Loja Cliente], [Entrada], [Saida], [Deletado], [Pre Pago])
VALUES (GETDATE(), GETDATE(), @Codigo_Cliente, @Loja, @Loja, @Valor, 0, 0, 1)
UPDATE [Conta Corrente Assinada] SET [N Controle] = [CONTROLE] WHERE [CONTROLE] = SCOPE_IDENTITY()
GO
CREATE PROCEDURE [Deleta_Cupom_Verifica_Pendura_Credito]
@Cupom int = NULL,
@Caixa int = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL
AS
-- the receipt's tab on a signed account: its customer, amount and whether it was paid from the customer's credit
SELECT [Nº Cupom], CAST(ISNULL([Pre Pago], 0) AS bit) AS [Crédito], [Código Cliente], [Saida] AS [Valor]
FROM [Conta Corrente Assinada]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND ISNULL([Saida], 0) > 0
GO
CREATE PROCEDURE [Deleta_Cupom_Devolve_Credito_Cliente]
@Codigo_Cliente int = NULL,
@Loja int = NULL,
@Valor decimal(18,4) = NULL
AS
-- a deleted receipt's tab paid from the customer's credit gives the amount back as credit
INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Loja], [Loja Cliente], [Entrada], [Saida], [Deletado], [Pre Pago])
VALUES (GETDATE(), GETDATE(), @Codigo_Cliente, @Loja, @Loja, @Valor, 0, 0, 1)
UPDATE [Conta Corrente Assinada] SET [N Controle] = [CONTROLE] WHERE [CONTROLE] = SCOPE_IDENTITY()
GO
CREATE PROCEDURE [Deleta_Cupom_Pendura]
@Cupom int = NULL,
@Caixa int = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL
AS
-- the deleted receipt's tab leaves the signed account (kept, flagged as deleted)
UPDATE [Conta Corrente Assinada] SET [Deletado] = 1, [Data Delete] = GETDATE()
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND ISNULL([Saida], 0) > 0
GO
CREATE PROCEDURE [Deleta_Cupom]
@Cupom int = NULL,
@Caixa int = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL,
@Local bit = NULL,
@GuidVenda varchar(50) = NULL
AS
-- the deleted receipt's payments leave the till: the register's own table (@Local) or the server's
-- unused: @GuidVenda (the till's rows keep no sale GUID; the receipt is found by its number, register, day and store)
IF ISNULL(@Local, 0) = 1
  DELETE FROM [Caixa Local] WHERE [Nº Cupom] = @Cupom AND [nº caixa] = CONVERT(varchar(100), @Caixa) AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja
ELSE
  DELETE FROM [Caixa] WHERE [nº cupom] = @Cupom AND [nº caixa] = @Caixa AND [data caixa] = @Data_Caixa AND [loja] = @Loja
GO
CREATE PROCEDURE [Deleta_Cupom_Cartao_Pago]
@Cupom int = NULL,
@Caixa int = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL,
@Local bit = NULL,
@GuidVenda varchar(50) = NULL
AS
-- the consumption cards the deleted receipt paid are no longer paid: the register's own table (@Local) or the server's
-- (there, of the sale @GuidVenda when given)
IF ISNULL(@Local, 0) = 1
  DELETE FROM [Cartões Pagos Local] WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja
ELSE
  DELETE FROM [Cartões Pagos] WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja
    AND (@GuidVenda IS NULL OR [GuidVenda] = @GuidVenda)
GO
CREATE PROCEDURE [Divide_Cupom_Update_Tipo_Pagamento]
@Mesa int = NULL,
@Contador int = NULL,
@Tipo_Pagamento varchar(100) = NULL
AS
-- the form of payment of one part of the table's divided bill
UPDATE [Divide Cupom] SET [Nome Pagamento] = @Tipo_Pagamento WHERE [Mesa] = @Mesa AND [Contador] = @Contador
GO
CREATE PROCEDURE [ComissoesCanceladasLocal_Insert]
@CodigoVendedor int = NULL,
@DataHora datetime = NULL,
@Nº_Cupom int = NULL,
@Valor decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Periodo varchar(100) = NULL,
@Repique bit = NULL,
@Loja int = NULL,
@IsEntrega bit = NULL,
@IsRetirada bit = NULL,
@CaixaNumero int = NULL,
@Data_Caixa datetime = NULL,
@GravarEmMoviment bit = NULL,
@ValorBase decimal(18,4) = NULL,
@EntregaProgramada bit = NULL,
@TempoPrevisto int = NULL,
@TempoEntrega int = NULL,
@TempoRetirada decimal(18,4) = NULL,
@TempoSaida int = NULL,
@bRetirouNoBalcao bit = NULL,
@LojaCliente int = NULL,
@CodigoCliente int = NULL,
@expLive bit = NULL,
@guidNFE varchar(50) = NULL,
@guidVenda varchar(50) = NULL,
@ComissaoServico bit = NULL,
@ComissaoAgente bit = NULL
AS
-- the commission of a cancelled sale, with the arguments of ComissoesLocal_Insert: an entry taking the amount (and its base) back
INSERT INTO [Comissões Local] ([Código Vendedor], [Data/Hora], [Nº Cupom], [Valor], [Operador], [Período], [Repique], [Loja], [Entrega], [Retirada], [Nº Caixa], [Data Caixa], [Gravar em moviment], [Valor Base], [Entrega_Programada], [Tempo Combinado], [Tempo Entrega], [Tempo Total Entrega], [Tempo Preparo], [Retirada Balcão], [Loja Cliente], [Código Cliente], [Exportar Live], [GuidNfe], [GuidVenda], [Comissão Serviço], [ComissaoAgenteTuristico])
VALUES (@CodigoVendedor, @DataHora, @Nº_Cupom, -ABS(ISNULL(@Valor, 0)), @Operador, @Periodo, @Repique, @Loja, @IsEntrega, @IsRetirada, @CaixaNumero, @Data_Caixa, @GravarEmMoviment, -ABS(ISNULL(@ValorBase, 0)), @EntregaProgramada, @TempoPrevisto, @TempoEntrega, @TempoRetirada, @TempoSaida, @bRetirouNoBalcao, @LojaCliente, @CodigoCliente, @expLive, @guidNFE, @guidVenda, @ComissaoServico, @ComissaoAgente)
GO
CREATE PROCEDURE [Tablita_Funcionario_Update]
@Atendente int = NULL,
@Loja int = NULL,
@Tablita_Inicio decimal(18,4) = NULL,
@Tablita_Fim decimal(18,4) = NULL,
@Tablita_Atual decimal(18,4) = NULL
AS
-- the block of pads (tablitas) on the waiter's record: from, to and the last one used; none clears it
UPDATE [Funcionários] SET [Tablita Início] = @Tablita_Inicio, [Tablita Fim] = @Tablita_Fim, [Tablita Atual] = @Tablita_Atual
WHERE [Código Funcionário] = @Atendente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Tablita_Insert_Registro]
@Tablita_Inicio float = NULL,
@Tablita_Fim float = NULL,
@Operador varchar(50) = NULL,
@Data_Operacao datetime = NULL,
@Atendente int = NULL,
@Loja int = NULL
AS
-- the block of pads handed to the waiter, who handed it and when
INSERT INTO [Tablitas] ([Tablita Início], [Tablita Fim], [Operador], [Data Operação], [Código Funcionário], [Loja])
VALUES (@Tablita_Inicio, @Tablita_Fim, @Operador, @Data_Operacao, @Atendente, @Loja)
GO
CREATE PROCEDURE [Repete_Pedido_Anterior]
@Data_Caixa datetime = NULL,
@Cupom int = NULL,
@Codigo_Cliente int = NULL,
@Loja int = NULL
AS
-- the items the customer bought on the receipt of that register day, to be sold again, each with the product's price today
SELECT P.[Garçom], P.[Código Produto], P.[Quantidade], E.[Preço Venda] AS [Preço Atual], P.[Preço], P.[Observação], P.[Período], P.[Contador Inteiros],
  ISNULL(P.[1/3], 0) AS [1/3], P.[Promotor], P.[Código Cliente], P.[Baixa de Estoque], P.[Loja Cliente], P.[Código Adicional], P.[AcrescimoFracionado], P.[IdFracao]
FROM [Produto] P
LEFT JOIN [Estoque] E ON E.[Código Produto] = P.[Código Produto] AND E.[Loja] = P.[Loja]
WHERE P.[Data Caixa] = @Data_Caixa AND P.[Nº Cupom] = @Cupom AND P.[Código Cliente] = @Codigo_Cliente AND P.[Loja] = @Loja
ORDER BY P.[Contador Inteiros]
GO
CREATE PROCEDURE [Retorna_Tempo_Restante_HappyHour]
@Codigo_Produto float = NULL
AS
-- the happy hours of the product running now (today within their days and hours), with the minutes left to their end
SELECT H.[CodProdutoPai], H.[CodProdutoHappyHour], H.[CodLoja], H.[HoraInicio], H.[HoraTermino],
  DATEDIFF(MINUTE, GETDATE(), CONVERT(datetime, CONVERT(varchar(10), GETDATE(), 120) + ' ' + H.[HoraTermino])) AS [Tempo Restante]
FROM [ProdutoHappyHour] H
WHERE H.[CodProdutoPai] = @Codigo_Produto
  AND (H.[DataInicio] IS NULL OR H.[DataInicio] <= GETDATE()) AND (H.[DataTermino] IS NULL OR H.[DataTermino] >= CONVERT(varchar(10), GETDATE(), 120))
  AND CONVERT(datetime, CONVERT(varchar(10), GETDATE(), 120) + ' ' + H.[HoraInicio]) <= GETDATE()
  AND CONVERT(datetime, CONVERT(varchar(10), GETDATE(), 120) + ' ' + H.[HoraTermino]) > GETDATE()
GO
