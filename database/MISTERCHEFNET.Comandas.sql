-- The order terminals' part (001 AdministradorComandas, 028 X64, 067 CentraldeEntrega,
-- 073 TerminaisNovos): the lock a terminal takes on a table or card while its waiter types the
-- order (ClasseFuncoesGerais.ValidaStatusNumero/EntraStatusTerminal/StatusNumeroDelete), as
-- [Status Balcao] keeps the counter's.
CREATE TABLE [Status Mesa] (
[arz Numero] int NULL,
[arz Terminal] decimal(18,4) NULL
)
GO
CREATE PROCEDURE [Status_Mesa_Insert]
@arz_Numero int = NULL,
@arz_Terminal decimal(18,4) = NULL
AS
IF EXISTS (SELECT * FROM [Status Mesa] WHERE [arz Numero] = @arz_Numero AND [arz Terminal] <> @arz_Terminal)
    RAISERROR('Número em digitação em outro terminal', 16, 1)
ELSE IF NOT EXISTS (SELECT * FROM [Status Mesa] WHERE [arz Numero] = @arz_Numero)
    INSERT INTO [Status Mesa] ([arz Numero], [arz Terminal]) VALUES (@arz_Numero, @arz_Terminal)
GO
CREATE PROCEDURE [Status_Mesa_Delete]
@arz_Numero int = NULL,
@arz_Terminal decimal(18,4) = NULL
AS
-- a number 0 releases every number of the terminal; a terminal 0 (Liberar Mesa e Cartão Travado) releases the number on any terminal
DELETE FROM [Status Mesa] WHERE ([arz Numero] = @arz_Numero OR @arz_Numero = 0) AND ([arz Terminal] = @arz_Terminal OR @arz_Terminal = 0)
GO
-- the sequence number a sale's items share when the caller gives none (VendeProdutoMovimento)
CREATE PROCEDURE [Vendas_Inserir_Produto_Seleciona_Sequencia]
AS
SELECT ISNULL(MAX([Numero Sequencia]), 0) + 1 AS [Numero Sequencia] FROM [Movimentação]
GO
-- an item sent from a terminal waits for the print manager (Grava_Pedido of 028/073)
CREATE PROCEDURE [Movimentacao_Update_ImpressoPendente]
@Contador int = NULL
AS
UPDATE [Movimentação] SET [Impresso Pendente] = 1 WHERE [Contador Unico] = @Contador
GO
-- called before a terminal's unsent items are cancelled (Pdv.ProdutoCanceloF8), which ignores
-- its result; nothing in the checkout says what it changes: it lists the items still open
CREATE PROCEDURE [Estoque_Atualizar_Item_Aberto]
@Loja int = NULL,
@Web bit = NULL
AS
-- unused: @Loja @Web (the store and web flag its callers pass; the movement has no store column)
SELECT [Código Produto], SUM([Quantidade]) AS [Quantidade] FROM [Movimentação] WHERE [Encerrado] = 0 GROUP BY [Código Produto]
GO
-- a terminal leaves the list of connected terminals (028 "9997", Desconectar: 0 removes all)
CREATE PROCEDURE [Coletores_Delete]
@Coletor decimal(18,4) = NULL
AS
DELETE FROM [Coletores] WHERE [Coletor] = @Coletor OR @Coletor = 0
GO
-- a handheld registered again from another link (001 "registro"), with Coletores_Insert's values
CREATE PROCEDURE [Coletores_Update]
@Crt decimal(18,4) = NULL,
@txt decimal(18,4) = NULL,
@ToLongTimeString varchar(255) = NULL,
@Coletor varchar(255) = NULL,
@Loja decimal(18,4) = NULL,
@GUID varchar(255) = NULL,
@ToShortDateString datetime = NULL,
@p8 bit = NULL,
@p9 bit = NULL
AS
UPDATE [Coletores] SET [Código Garçom] = @txt, [Hora] = @ToLongTimeString, [Nome Garçom] = @Coletor, [Setor] = @Loja, [GUID] = @GUID, [Data] = @ToShortDateString, [Pocket] = @p8, [X64] = @p9 WHERE [Coletor] = @Crt
GO
-- a sold item's happy-hour entry goes with it when the item is deleted (ProdutoDelete)
CREATE PROCEDURE [ItensHappyHour_Delete]
@Mesa int = NULL,
@Contador int = NULL
AS
DELETE FROM [itenshappyhour] WHERE [MESA] = @Mesa AND [ContadorUnico] = @Contador
GO
-- a delivery order leaves with its delivery person (073's "SAIDA ENTREGADORES") and comes back
-- (ClasseFuncoesGerais.EntradaEntregador)
CREATE PROCEDURE [Saida_Entregador]
@Pedido int = NULL,
@Entregador varchar(100) = NULL,
@Hora datetime = NULL,
@Tempo_Estimado int = NULL
AS
-- the time it left and the trip's estimate, when the caller sends them (the central's dispatch, 067)
UPDATE [Movimentação] SET [Nome Funcionário] = @Entregador, [Hora Retorno] = NULL, [Horário Saída] = ISNULL(@Hora, [Horário Saída]), [Tempo Viagem] = ISNULL(@Tempo_Estimado, [Tempo Viagem]) WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrada_Entregador]
@Pedido int = NULL,
@Hora datetime = NULL
AS
UPDATE [Movimentação] SET [Hora Retorno] = @Hora WHERE [Nº Cupom Entrega] = @Pedido
GO
-- the central's record of the items of an order it cancelled, for the store the order went to
-- (067's capture pass reads it through the central web service and removes it when applied)
CREATE TABLE [Pedidos Cancelados Central Entrega] (
[Cupom] int NULL,
[Loja Destino] int NULL,
[Contador Inteiro] int NULL,
[Motivo] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Data/Hora Exclusao] datetime NULL
)
GO
CREATE PROCEDURE [Seleciona_Produtos_Cancelamento_Conta_Central_Entrega]
@Cupom int = NULL
AS
-- the items of a central order (its central cupom) already printed at their production points,
-- for the cancellation slip each point gets when the central cancels the whole order
SELECT [Nome Produto], [Quantidade], [Local Impressão] FROM [Movimentação] WHERE [Nº Cupom Entrega central] = @Cupom AND [Impresso] = 1
GO
-- a cancelled account (ClasseFuncoesGerais.NumeroCancelaConta), its arguments in the caller's order
CREATE PROCEDURE [Contas_Inserir_Cancelamento]
@Cupom int = NULL,
@Mesa int = NULL,
@Operador varchar(100) = NULL,
@Periodo int = NULL,
@Telefone varchar(100) = NULL,
@Motivo varchar(255) = NULL,
@Pessoas int = NULL,
@Valor money = NULL,
@Codigo_Cliente int = NULL,
@Loja int = NULL,
@Sequencia_Mesa int = NULL,
@Data_Hora datetime = NULL,
@Data_Caixa datetime = NULL,
@Table_Local bit = NULL,
@Caixa int = NULL,
@Tipo_Pagamento varchar(100) = NULL,
@Automatico bit = NULL,
@COO int = NULL,
@Setor varchar(100) = NULL,
@Loja_Cliente int = NULL,
@Nome_Cliente_Balcao varchar(255) = NULL,
@Guid_Venda varchar(100) = NULL,
@Numero_Serie_ECF varchar(100) = NULL,
@Guid_NFe varchar(100) = NULL,
@Chave_CFe varchar(100) = NULL,
@Venda_SAT bit = NULL,
@Chave_CFe_Cancelamento varchar(100) = NULL
AS
-- unused: @Periodo, @Telefone, @Pessoas, @Sequencia_Mesa, @Table_Local, @Caixa, @Tipo_Pagamento, @Automatico, @COO, @Setor, @Nome_Cliente_Balcao, @Guid_Venda, @Numero_Serie_ECF, @Guid_NFe, @Chave_CFe, @Venda_SAT, @Chave_CFe_Cancelamento (the table keeps no column for them)
INSERT INTO [Contas Canceladas] ([Nº Cupom], [Mesa], [Operador], [Motivo], [Valor], [Código Cliente], [Loja Cliente], [Loja], [Data/Hora Cancelamento], [Data Caixa]) VALUES (@Cupom, @Mesa, @Operador, @Motivo, @Valor, @Codigo_Cliente, @Loja_Cliente, @Loja, @Data_Hora, @Data_Caixa)
GO
-- the register's opening still open (no closing), the latest first: its time, period, operator,
-- change fund and register (067's cash check; the other programs' register screens)
CREATE PROCEDURE [Fita_Caixa_Seleciona_Dados_Abertura]
AS
SELECT TOP 1 [Data/Hora Abertura], [Período Abertura], [Operador Abertura], [Troco], [Nº Caixa] FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL ORDER BY [Data/Hora Abertura] DESC
GO
-- when the table's first item was ordered (the bill's first order and time at the table)
CREATE PROCEDURE [Fechamento_Conta_Seleciona_Primeiro_Pedido]
@Mesa int = NULL
AS
SELECT MIN([Data/Hora]) AS [Primeiro Pedido] FROM [Movimentação] WHERE [MESA] = @Mesa
GO
