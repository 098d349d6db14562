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
DELETE FROM [Status Mesa] WHERE ([arz Numero] = @arz_Numero OR @arz_Numero = 0) AND [arz Terminal] = @arz_Terminal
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
@Hora datetime = NULL
AS
-- unused: @Hora (the movement keeps the return's time only)
UPDATE [Movimentação] SET [Nome Funcionário] = @Entregador, [Hora Retorno] = NULL WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrada_Entregador]
@Pedido int = NULL,
@Hora datetime = NULL
AS
UPDATE [Movimentação] SET [Hora Retorno] = @Hora WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Finaliza_Entrega]
@Mesa int = NULL,
@Data_Entrega datetime = NULL,
@Retirada_Balcao bit = NULL,
@Horario_Previsto datetime = NULL,
@Cupom int = NULL,
@Dinheiro money = NULL,
@Cheque money = NULL,
@Cartao money = NULL,
@Ticket money = NULL,
@Contra_Vale money = NULL,
@Assinada money = NULL,
@Cortesia money = NULL,
@Troco_Dinheiro money = NULL,
@Troco_Ticket money = NULL,
@Repique bit = NULL,
@Ja_Perguntou bit = NULL,
@Loja_Pedido int = NULL,
@Cupom_Central int = NULL
AS
-- the delivery of a table's items, with its payment by tender and the change to take
UPDATE [Movimentação] SET [Data Entrega] = @Data_Entrega, [Retirada Balcão] = @Retirada_Balcao, [Horario Previsto] = @Horario_Previsto, [Nº Cupom Entrega] = @Cupom,
 [Entrega Dinheiro] = @Dinheiro, [Entrega Cheque] = @Cheque, [Entrega Cartao] = @Cartao, [Entrega Ticket] = @Ticket, [Entrega Contra Vale] = @Contra_Vale,
 [Entrega Assinada] = @Assinada, [Entrega Cortesia] = @Cortesia, [Entrega Troco Dinheiro] = @Troco_Dinheiro, [Entrega Troco Ticket] = @Troco_Ticket,
 [Repique Entrega] = @Repique, [Ja Perguntou] = @Ja_Perguntou, [Loja Destino Pedido] = ISNULL(@Loja_Pedido, [Loja Destino Pedido]), [Nº Cupom Entrega central] = @Cupom_Central
 WHERE [MESA] = @Mesa
GO
CREATE PROCEDURE [Entrega_Muda_Mesa]
@Cupom int = NULL,
@Mesa int = NULL
AS
-- a delivery order (its items and its account) moves to another table (-8888: out for delivery)
UPDATE [Movimentação] SET [MESA] = @Mesa WHERE [Nº Cupom Entrega] = @Cupom
UPDATE [Contas Fechadas] SET [Mesa] = @Mesa WHERE [Nº Cupom] = @Cupom
GO
