-- Delivery and cashier: the procedures the suite executes that the schema lacked (the delivery
-- screen's F8 and customer update, the driver's dispatch cancelled, the delivery map, the
-- register's drawer openings, the received closings, the pending accounts 066 settles ...)
-- each opening of the register's drawer (063's AbreGavetaECF logs it before it opens the drawer)
CREATE TABLE [Abertura Gaveta] (
[Loja] int NULL,
[Operador] varchar(100) NULL,
[Nº Caixa] int NULL,
[Data/Hora] datetime NULL
)
GO
CREATE PROCEDURE [Abertura_Gaveta_Inserir]
@Loja int = NULL,
@Operador varchar(100) = NULL,
@Caixa int = NULL
AS
-- one row for each opening of the drawer: the store, the operator and the register, at this time
INSERT INTO [Abertura Gaveta] ([Loja], [Operador], [Nº Caixa], [Data/Hora]) VALUES (@Loja, @Operador, @Caixa, GETDATE())
GO
CREATE PROCEDURE [CONTAS_ANTIGAS_ABERTAS]
@DataMovimento datetime = NULL
AS
-- the accounts still open in [Movimentação] from before the business day (066 settles each one
-- through the screen it was opened on: Mesa, Cartão, Balcão or Entrega), one row per account
SELECT M.[MESA] AS [NumConta],
CASE WHEN MAX(M.[Nº Cupom Entrega]) IS NOT NULL OR MAX(M.[Formulario]) = 'Entrega' THEN 'Entrega'
     WHEN MAX(M.[Nº Cupom Balcão]) IS NOT NULL OR MAX(M.[Formulario]) IN ('Balcão', 'Balcao') THEN 'Balcão'
     WHEN MAX(M.[Formulario]) IN ('Cartão', 'Cartao') THEN 'Cartão'
     ELSE 'Mesa' END AS [TipoTela],
ISNULL(MAX(M.[Forma Pagamento]), 'DINHEIRO') AS [TipoPagamento],
SUM(M.[Quantidade] * M.[Preço]) AS [ValorSubtotal],
SUM(ISNULL(M.[Valor Desconto], 0)) AS [ValorDesconto],
SUM(ISNULL(M.[AcrescimoFracionado], 0)) AS [ValorAcrescimo],
SUM(M.[Quantidade] * M.[Preço]) - SUM(ISNULL(M.[Valor Desconto], 0)) + SUM(ISNULL(M.[AcrescimoFracionado], 0)) AS [ValorTotal]
FROM [Movimentação] M
WHERE M.[MESA] IS NOT NULL AND ISNULL(M.[ItemCancelado], 0) = 0 AND ISNULL(M.[Encerrado], 0) = 0
AND M.[Data/Hora] < @DataMovimento
GROUP BY M.[MESA]
ORDER BY M.[MESA]
GO
CREATE PROCEDURE [Cancela_Saida_Entregador]
@Pedido int = NULL
AS
-- the driver's dispatch of a delivery order undone: no driver, no departure, no return, no trip
UPDATE [Movimentação] SET [Nome Funcionário] = NULL, [Horário Saída] = NULL, [Hora Retorno] = NULL, [Tempo Viagem] = NULL WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrega_F8]
@Pedido int = NULL
AS
-- how many items the delivery order still holds (F8 moves an order that has items and cancels
-- one left empty)
SELECT COUNT(*) AS [Produto] FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND ISNULL([ItemCancelado], 0) = 0
GO
CREATE PROCEDURE [Entrega_Impresso_Fiscal_Update]
@Pedido int = NULL,
@Impresso_Fiscal bit = NULL
AS
-- whether the delivery order's fiscal receipt was printed
UPDATE [Movimentação] SET [Impresso Fiscal] = @Impresso_Fiscal WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [Entrega_Update_Cliente]
@Codigo int = NULL,
@Loja int = NULL,
@Nome_Cliente varchar(100) = NULL,
@Data_Atualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Cartao_Credito varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@Taxa_Entrega decimal(18,4) = NULL,
@CPF varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@Tipo_Pessoa int = NULL,
@FidelidadeWeb bit = NULL,
@CpfNoCupomFiscal bit = NULL
AS
-- the delivery customer's record as the delivery screen edited it (ClienteAtualizaEntrega, in the
-- order of its fuller overload, the one 054's delivery screen calls)
UPDATE [Clientes] SET [Nome Cliente] = @Nome_Cliente, [Data Atualização] = @Data_Atualizacao, [Operador] = @Operador,
[Endereço] = @Endereco, [Bairro] = @Bairro, [Telefone] = @Telefone, [Cartão de Crédito] = @Cartao_Credito,
[Observação] = @Observacao, [Taxa Entrega] = @Taxa_Entrega, [CPF] = @CPF, [CNPJ] = @CNPJ, [Numero] = @Numero,
[Complemento] = @Complemento, [Tipo_Pessoa] = @Tipo_Pessoa, [FidelidadeWeb] = @FidelidadeWeb,
[CpfNoCupomFiscalFidelidade] = @CpfNoCupomFiscal
WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja
GO
