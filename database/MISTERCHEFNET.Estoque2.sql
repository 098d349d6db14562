-- Stock side (components, purchases, inventory counts, production) and the counter's pending
-- orders: the procedures the suite executes that the other files of database/ do not define.
CREATE PROCEDURE [Atualiza_Estoque_Cupom_Cancelado]
@Código_Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the quantity of a cancelled receipt's item goes back into the product's stock of the store
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) + @Quantidade
WHERE [Código Produto] = @Código_Produto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Composicoes_Update]
@Codigo_Composto int = NULL,
@Codigo_Composicao int = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL,
@Operador varchar(255) = NULL,
@Data_Atualizacao datetime = NULL,
@Exibir_Venda bit = NULL
AS
-- the quantity and menu flag of one component (@Codigo_Composicao) of the composed product
UPDATE [Composições] SET [Quantidade] = @Quantidade, [Operador] = @Operador, [Data Atualização] = @Data_Atualizacao, [Exibir Venda] = @Exibir_Venda
WHERE [Código Composto] = @Codigo_Composto AND [Código Composição] = @Codigo_Composicao AND [LOJA] = @Loja
GO
CREATE PROCEDURE [Composicoes_Almoxarifado_Update]
@Código_Composto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Código_Produto float = NULL,
@Guid varchar(50) = NULL
AS
-- the quantity of one component row (@Guid) written for a warehouse exit of the composed product
UPDATE [Almoxarifado Composições] SET [Quantidade] = @Quantidade
WHERE [Código Composto] = @Código_Composto AND [Código Produto] = @Código_Produto AND [GUID] = @Guid
GO
CREATE PROCEDURE [Compras_Entregues_Delete]
@Nº_Pedido int = NULL,
@Código_Produto float = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@Data_Delete datetime = NULL,
@Operador_Delete varchar(100) = NULL,
@Motivo_Delete varchar(255) = NULL
AS
-- the deliveries of one product of a purchase order are marked deleted, with who, when and why
UPDATE [Pedidos Compras Entregues] SET [Deletado] = @Deletado, [Data Delete] = @Data_Delete, [Operador Delete] = @Operador_Delete, [Motivo Delete] = @Motivo_Delete
WHERE [Nº Pedido] = @Nº_Pedido AND [CÓDIGO PRODUTO] = @Código_Produto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Folha_Inventario_Insert_Registro_Local]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@preco decimal(18,4) = NULL,
@preco_medio decimal(18,4) = NULL,
@SaldoInicial decimal(18,4) = NULL,
@venda decimal(18,4) = NULL,
@entrada decimal(18,4) = NULL,
@saida_almoxarifado decimal(18,4) = NULL,
@Desperdicio decimal(18,4) = NULL,
@saida_transf_loja decimal(18,4) = NULL,
@entrada_transf_loja decimal(18,4) = NULL,
@Inventario decimal(18,4) = NULL,
@inventariado bit = NULL
AS
-- the same line as Folha_Inventario_Insert_Registro, staged in the till's folha_Inventario_Local
-- until the copy to the inventory sheet applies it
INSERT INTO [folha_Inventario_Local] ([data], [codigo_produto], [loja], [Custo], [custo_medio], [saldo_inicial], [venda], [Entrada], [saida_almoxarifado], [desperdicio], [saida_transferencia_loja], [entrada_transferencia_loja], [inventario], [Inventariado], [deletar])
VALUES (@data, @Código_Produto, @loja, @preco, @preco_medio, @SaldoInicial, @venda, @entrada, @saida_almoxarifado, @Desperdicio, @saida_transf_loja, @entrada_transf_loja, @Inventario, @inventariado, 0)
GO
CREATE PROCEDURE [Inventario_Local_Insert]
@Código_Produto float = NULL,
@Quantidade_Contada decimal(18,4) = NULL,
@Operador varchar(100) = NULL,
@Data datetime = NULL,
@Loja int = NULL,
@Motivo varchar(255) = NULL,
@Data_Operacao datetime = NULL,
@Marcar bit = NULL,
@Unidade varchar(100) = NULL
AS
-- one product counted at the till, kept in [Inventario Local] until the till's closing sends it on
INSERT INTO [Inventario Local] ([Código Produto], [Quantidade Contada], [Operador], [Data], [Loja], [Motivo], [Data Operação], [Marcar], [Unidade])
VALUES (@Código_Produto, @Quantidade_Contada, @Operador, @Data, @Loja, @Motivo, @Data_Operacao, @Marcar, @Unidade)
GO
