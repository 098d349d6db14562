CREATE PROCEDURE [Finaliza_Entrega]
@Mesa_1 int = NULL,
@Data_Entrega_3 datetime = NULL,
@Retirada_Balcão_5 bit = NULL,
@Horario_Previsto_6 datetime = NULL,
@Nº_Cupom_Entrega_7 int = NULL,
@Entrega_Dinheiro_8 decimal(18,4) = NULL,
@Entrega_Cheque_9 decimal(18,4) = NULL,
@Entrega_Cartao_10 decimal(18,4) = NULL,
@Entrega_Ticket_11 decimal(18,4) = NULL,
@Entrega_Contra_Vale_12 varchar(100) = NULL,
@Entrega_Assinada_13 varchar(100) = NULL,
@Entrega_Cortesia_14 varchar(100) = NULL,
@Entrega_Troco_Dinheiro_15 decimal(18,4) = NULL,
@Entrega_Troco_Ticket_16 decimal(18,4) = NULL,
@Joga_Repique_17 bit = NULL,
@Ja_Perguntou_18 varchar(100) = NULL,
@Loja_Destino_Pedido_19 decimal(18,4) = NULL,
@Nº_Cupom_Entrega_Central_20 int = NULL
AS
UPDATE [Movimentação] SET [Data Entrega] = @Data_Entrega_3, [Retirada Balcão] = @Retirada_Balcão_5, [Horario Previsto] = @Horario_Previsto_6, [Nº Cupom Entrega] = @Nº_Cupom_Entrega_7, [Entrega Dinheiro] = @Entrega_Dinheiro_8, [Entrega Cheque] = @Entrega_Cheque_9, [Entrega Cartao] = @Entrega_Cartao_10, [Entrega Ticket] = @Entrega_Ticket_11, [Entrega Contra Vale] = @Entrega_Contra_Vale_12, [Entrega Assinada] = @Entrega_Assinada_13, [Entrega Cortesia] = @Entrega_Cortesia_14, [Entrega Troco Dinheiro] = @Entrega_Troco_Dinheiro_15, [Entrega Troco Ticket] = @Entrega_Troco_Ticket_16, [Repique Entrega] = @Joga_Repique_17, [Ja Perguntou] = @Ja_Perguntou_18, [Loja Destino Pedido] = ISNULL(@Loja_Destino_Pedido_19, [Loja Destino Pedido]), [Nº Cupom Entrega central] = @Nº_Cupom_Entrega_Central_20 WHERE [MESA] = @Mesa_1
GO
CREATE PROCEDURE [Entrega_Muda_Mesa]
@Nº_Cupom_1 int = NULL,
@Mesa_Destiono_2 int = NULL
AS
UPDATE [Movimentação] SET [MESA] = @Mesa_Destiono_2 WHERE [Nº Cupom Entrega] = @Nº_Cupom_1
UPDATE [Contas Fechadas] SET [Mesa] = @Mesa_Destiono_2 WHERE [Nº Cupom] = @Nº_Cupom_1
GO
-- Procedures the online orders (068 PedidosOnline, through 062 GardaNex) and 012's delivery
-- functions call that the schema lacked: closing a delivery order and moving its lines to another
-- table number. 068 binds the parameters by name (these names); 012's positional calls
-- (FechaPedidoDelivery, CupomDeliveryUpdate) pass them in this order.
