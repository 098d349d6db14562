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
CREATE PROCEDURE [Pedidos_Compras_Insert]
@Nº_Pedido int = NULL,
@Data_Pedido datetime = NULL,
@Data_Entrega datetime = NULL,
@Código_Produto float = NULL,
@Quantidade_Pedido decimal(18,4) = NULL,
@Quantidade_Entregue decimal(18,4) = NULL,
@Fornecedor varchar(100) = NULL,
@Código_Fornecedor int = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Valor decimal(18,4) = NULL,
@N_Controle varchar(100) = NULL,
@Loja int = NULL,
@Grupo varchar(100) = NULL,
@Subgrupo varchar(100) = NULL,
@Pagamento varchar(100) = NULL,
@Código_Cotação int = NULL
AS
-- one product's line of the purchase order @Nº_Pedido made from the price quotation @Código_Cotação
INSERT INTO [Pedidos Compras] ([Nº Pedido], [Data Pedido], [Data Entrega], [Código Produto], [Quantidade Pedido], [Quantidade Entregue], [Fornecedor], [Código Fornecedor], [Preço Compra], [Valor], [N Controle], [Loja], [Grupo], [Subgrupo], [Pagamento], [Código Cotação], [Produto])
SELECT @Nº_Pedido, @Data_Pedido, @Data_Entrega, @Código_Produto, @Quantidade_Pedido, @Quantidade_Entregue, @Fornecedor, @Código_Fornecedor, @Preço_Compra, @Valor, @N_Controle, @Loja, @Grupo, @Subgrupo, @Pagamento, @Código_Cotação,
  (SELECT TOP 1 [Nome Produto] FROM [Estoque] WHERE [Código Produto] = @Código_Produto AND [Loja] = @Loja)
GO
CREATE PROCEDURE [Producao_Select]
@Data datetime = NULL,
@Loja int = NULL
AS
-- the production entries of the day in the store (the stock movements written with Composto and
-- Processamento), with the product's menu data, as the production screen's grid binds them
SELECT T.[Código Transferencia], T.[Operador], T.[Data], T.[Código Produto], E.[Nome Produto], E.[Grupo], E.[Subgrupo],
  T.[Preço], T.[Loja], E.[Unidade], T.[Quantidade], T.[Perdas], T.[Valor], ISNULL(E.[Processado], 0) AS [Processado],
  CAST(1 AS bit) AS [Finalizado], ISNULL(T.[Marcar], 0) AS [Marcar]
FROM [Transferencia Estoques] T LEFT JOIN [Estoque] E ON E.[Código Produto] = T.[Código Produto] AND E.[Loja] = T.[Loja]
WHERE T.[Data] = @Data AND T.[Loja] = @Loja AND ISNULL(T.[Composto], 0) = 1 AND ISNULL(T.[Processamento], 0) = 1
ORDER BY T.[Código Transferencia], E.[Nome Produto]
GO
CREATE PROCEDURE [Produto_Update_Preco]
@Mesa int = NULL,
@Contador_Inteiros int = NULL,
@Preço decimal(18,4) = NULL
AS
-- the parts of one item (@Contador_Inteiros) already sold at the counter or table @Mesa take the
-- higher price of the fraction being added
UPDATE [Movimentação] SET [Preço] = @Preço WHERE [MESA] = @Mesa AND [Contador Inteiros] = @Contador_Inteiros
GO
CREATE PROCEDURE [GeraCancelamentoRoyalty]
@NumeroDocumento int = NULL
AS
-- the cancellation of a franchise or advertising direct debit: a new row of the remittance control,
-- a copy of the debit's row as a cancellation (TipoTaxa 3 or 4), for the next remittance to send
INSERT INTO [ControleRemessaDebitoAutomatico] ([NumeroDocumento], [Cancelamento], [CodigoConvenio], [DigitoConvenio], [RemessaGerada], [CodigoLoja], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [Agencia], [ContaCorrente], [CodigoContaFinanceira], [Conciliado])
SELECT [NumeroDocumento], 1, [CodigoConvenio], [DigitoConvenio], 0, [CodigoLoja], [TipoTaxa] + 2, [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [Agencia], [ContaCorrente], [CodigoContaFinanceira], 0
FROM [ControleRemessaDebitoAutomatico] WHERE [NumeroDocumento] = @NumeroDocumento AND [TipoTaxa] IN (1, 2) AND ISNULL([Cancelamento], 0) = 0
GO
CREATE PROCEDURE [Seleciona_Produtos_Importacao_Ajuste_Preco_Compra]
AS
-- the products sold in the imported till closing, whose purchase price is brought up to date
SELECT DISTINCT [Código Produto] FROM [Produto Local] WHERE [Código Produto] IS NOT NULL
GO
CREATE PROCEDURE [Preco_Compra_Atualiza_Importacao_Caixa]
@Preço_Compra decimal(18,4) = NULL,
@Código_Produto float = NULL,
@Loja int = NULL
AS
-- the store's current purchase price written on the imported till's sold items of the product
UPDATE [Produto Local] SET [Preço Compra] = @Preço_Compra WHERE [Código Produto] = @Código_Produto AND [Loja] = @Loja
GO
