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
CREATE PROCEDURE [TransferenciaEstoques_Delete]
@Codigo_Transferencia int = NULL
AS
-- the lines a stock transfer wrote under its code, before they are written again
DELETE FROM [Transferencia Estoques] WHERE [Código Transferencia] = @Codigo_Transferencia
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
CREATE PROCEDURE [Pagamento_Seleciona_Especiais]
@Mesa int = NULL,
@Loja int = NULL
AS
-- the special items of an account being paid: the components shown in the sale ([Exibir Venda])
-- of its composed items, each for the item's quantity, at no price of their own (the composed
-- item carries it), with the component's tax data of the store, for the receipt's composition lines
SELECT C.[Código Composição] AS [Código Produto], E.[Nome Produto], CAST(M.[Quantidade] * C.[Quantidade] AS decimal(18,4)) AS [Quantidade], E.[Unidade],
E.[Grupo], E.[Subgrupo], CAST(0 AS decimal(18,4)) AS [Preço], E.[Fornecedor], E.[Não exibir no cardápio] AS [Não Exibir no Cardápio],
M.[Contador Inteiros], M.[Local Impressão], M.[Cobrar Serviço], M.[Terminal], E.[Produto Composto], E.[Imposto], E.[Tributo],
E.[Preço Compra], E.[Pesável], E.[Dividido por], E.[CST_PIS], E.[PIS_Tipo_Calculo] AS [PIS_TIPO_CALCULO], E.[PIS_valor] AS [PIS_VALOR], E.[PIS],
E.[TIPO_ITEM], E.[CST_COFINS], E.[COFINS_TIPO_CALCULO], E.[COFINS_VALOR], E.[COFINS], ISNULL(E.[PER_REDUCAO_BC_ICMS], 0) AS [PER_REDUCAO_BC_ICMS],
E.[CSOSN], E.[CST], E.[CFOP_Venda] AS [CFOP], CAST(0 AS bit) AS [ProdutoHappyHour],
CAST(0 AS decimal(18,4)) AS [ValorUnitario], CAST(0 AS decimal(18,4)) AS [ValorLiquido], CAST(0 AS decimal(18,4)) AS [Desconto], CAST(0 AS decimal(18,4)) AS [Acrescimo],
CAST(0 AS decimal(18,4)) AS [BaseCalculoICMS], CAST(0 AS decimal(18,4)) AS [ValorICMS], CAST(0 AS decimal(18,4)) AS [BaseCalculoPIS],
CAST(0 AS decimal(18,4)) AS [ValorPIS], CAST(0 AS decimal(18,4)) AS [BaseCalculoCOFINS], CAST(0 AS decimal(18,4)) AS [ValorCOFINS]
FROM [Movimentação] M
INNER JOIN [Composições] C ON C.[Código Composto] = M.[Código Produto] AND C.[LOJA] = @Loja AND ISNULL(C.[Exibir Venda], 0) = 1
LEFT JOIN [Estoque] E ON E.[Código Produto] = C.[Código Composição] AND E.[Loja] = @Loja
WHERE M.[MESA] = @Mesa AND ISNULL(M.[ItemCancelado], 0) = 0
ORDER BY M.[Contador Unico], E.[Nome Produto]
GO
CREATE PROCEDURE [SelecionaInformacoesCupom]
@COO int = NULL,
@Nº_Serie_ECF varchar(100) = NULL
AS
-- the header of the fiscal receipt @COO printed by the ECF of serial @Nº_Serie_ECF: its total,
-- store and day, for the cancellation account recorded when its payment failed
SELECT TOP 1 [Total Documento] AS [Valor], [Nº Loja], ISNULL([DataCaixa], [DATA MOVIMENTO]) AS [Data], [Nº Serie ECF], [coo] AS [COO]
FROM [ECF Log Local] WHERE [coo] = @COO AND [Nº Serie ECF] = @Nº_Serie_ECF
ORDER BY [DATA MOVIMENTO] DESC
GO
CREATE PROCEDURE [SelecionaInformacoesItemCupom]
@COO int = NULL,
@Nº_Serie_ECF varchar(100) = NULL
AS
-- the items of the fiscal receipt @COO of the ECF of serial @Nº_Serie_ECF, in their order
SELECT [Numero Item], [Código Item], [Nome Item], [Quantidade], [Valor Unitario], [Data Movimento] AS [Data], [Nº Loja]
FROM [ECF Item Log Local] WHERE [COO] = @COO AND [Nº Serie ECF] = @Nº_Serie_ECF
ORDER BY [Numero Item]
GO
-- The counter's pending orders are the account items (Movimentação) left under a counter coupon
-- (Nº Cupom Balcão) and a name (Nome Balcão Pendente), as the ToPay orders are written
CREATE VIEW [Balcao Pendente] AS
SELECT [MESA], [Contador Inteiros], [Código Produto], [Impresso], [Nome Produto], [Preço], [Quantidade], [Unidade], [AcrescimoFracionado],
  [guidVenda] AS [GuidVenda], [Nome Balcão Pendente], [Nº Cupom Balcão], [Preço Original], [Subgrupo], [Valor Desconto],
  [cpfSocioTorcedor], [descontoSocioTorcedor]
FROM [Movimentação] WHERE [Nº Cupom Balcão] IS NOT NULL AND ISNULL([ItemCancelado], 0) = 0
GO
CREATE PROCEDURE [Balcao_Pendente]
@Nº_Cupom_Balcão int = NULL,
@Nome_Balcão_Pendente varchar(100) = NULL,
@Mesa_Destino int = NULL,
@Mesa_Origem int = NULL
AS
-- the counter's order (the items of @Mesa_Origem) is left pending under the coupon and name: its
-- items move to @Mesa_Destino, the place the pending orders wait in
UPDATE [Movimentação] SET [Nº Cupom Balcão] = @Nº_Cupom_Balcão, [Nome Balcão Pendente] = @Nome_Balcão_Pendente,
  [Mesa Antes Tranferencia] = [MESA], [MESA] = @Mesa_Destino
WHERE [MESA] = @Mesa_Origem
GO
CREATE PROCEDURE [Balcao_Pendente_F8]
@Nº_Cupom_Balcão int = NULL
AS
-- how many items the pending counter coupon holds (0: no such pending order) and its name
SELECT COUNT(*) AS [Rows], MAX([Nome Balcão Pendente]) AS [Nome Balcão Pendente]
FROM [Balcao Pendente] WHERE [Nº Cupom Balcão] = @Nº_Cupom_Balcão
GO
CREATE PROCEDURE [Balcao_Pendente_Muda_Mesa]
@Nº_Cupom_Balcão int = NULL,
@Mesa_Destino int = NULL
AS
-- the pending counter coupon's items move to @Mesa_Destino (the counter taking it up, or back to waiting)
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @Mesa_Destino
WHERE [Nº Cupom Balcão] = @Nº_Cupom_Balcão AND ISNULL([ItemCancelado], 0) = 0
GO
CREATE PROCEDURE [Balcao_Pendente_ToPay]
AS
-- how many orders of the ToPay integration wait at the counter
SELECT COUNT(DISTINCT [Nº Cupom Balcão]) AS [Pedidos] FROM [Balcao Pendente] WHERE [Nome Balcão Pendente] = 'CLIENTE TOPAY'
GO
CREATE PROCEDURE [Balcao_Arruma_Pendente]
@Mesa_Balcao int = NULL,
@Mesa_Destino int = NULL
AS
-- the items of a pending order left on the terminal's counter (@Mesa_Balcao, the terminal's
-- number negated) go back to @Mesa_Destino
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @Mesa_Destino
WHERE [MESA] = @Mesa_Balcao AND [Nº Cupom Balcão] IS NOT NULL
GO
