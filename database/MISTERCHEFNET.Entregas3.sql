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
CREATE PROCEDURE [Fechamentos_Recebidos_Insert]
@Fechamento int = NULL,
@Loja int = NULL,
@Periodo varchar(100) = NULL,
@Caixa int = NULL,
@Tabela varchar(100) = NULL,
@DataCaixa datetime = NULL
AS
-- a register's closing file received into a table (LJ<store>CX<register>DT<day>No<closing>Per<period>),
-- in Fechamentos_Recebidos_Select's order; [Nº Fechamento 2] is the number the next closing follows
INSERT INTO [Fechamentos Recebidos] ([Nº Caixa], [Nº Fechamento], [Loja], [Data Caixa], [Nº Fechamento 2], [Período], [Tabela])
VALUES (@Caixa, @Fechamento, @Loja, @DataCaixa, @Fechamento, @Periodo, @Tabela)
GO
CREATE PROCEDURE [Fechamentos_Recebidos_Update]
@Loja int = NULL,
@Caixa int = NULL,
@Fechamento int = NULL
AS
-- the register set to receive the closing after @Fechamento next (Ferramentas' adjustment): the
-- highest closing taken for it becomes @Fechamento
DECLARE @Maximo int
SELECT @Maximo = MAX([Nº Fechamento 2]) FROM [Fechamentos Recebidos] WHERE [Loja] = @Loja AND [Nº Caixa] = @Caixa
IF @Maximo IS NULL
INSERT INTO [Fechamentos Recebidos] ([Nº Caixa], [Nº Fechamento], [Loja], [Nº Fechamento 2]) VALUES (@Caixa, @Fechamento, @Loja, @Fechamento)
ELSE
UPDATE [Fechamentos Recebidos] SET [Nº Fechamento 2] = @Fechamento WHERE [Loja] = @Loja AND [Nº Caixa] = @Caixa AND ([Nº Fechamento 2] > @Fechamento OR [Nº Fechamento 2] = @Maximo)
GO
CREATE PROCEDURE [Imprime_Resumo_Movimento]
AS
-- the open accounts of the tables and cards (not the counter's nor the deliveries'), each with
-- its state and total, for the movement summary slip
SELECT [MESA] AS [Mesa], MAX([Situação]) AS [Situação], SUM([Quantidade] * [Preço]) AS [Total Mesa]
FROM [Movimentação]
WHERE [MESA] IS NOT NULL AND ISNULL([ItemCancelado], 0) = 0 AND [Nº Cupom Entrega] IS NULL AND [Nº Cupom Balcão] IS NULL
AND ISNULL([Formulario], '') NOT IN ('Balcão', 'Balcao', 'Entrega')
GROUP BY [MESA]
ORDER BY [MESA]
GO
CREATE PROCEDURE [Mapa_Entrega_Pedidos]
@Loja int = NULL,
@Codigo_Cliente int = 0
AS
-- the delivery orders still open in [Movimentação], one row per order with its customer, for
-- one customer when @Codigo_Cliente is not 0 (the delivery map's list)
SELECT M.[Nº Cupom Entrega], MAX(ISNULL(C.[Telefone], M.[telefone])) AS [Telefone], MAX(ISNULL(C.[Nome Cliente], M.[Nome Cliente])) AS [Nome Cliente],
MAX(C.[Endereço]) AS [Endereço], MIN(ISNULL(M.[Data Entrega], M.[Data/Hora])) AS [Data Entrega],
DATEDIFF(minute, MIN(ISNULL(M.[Data Entrega], M.[Data/Hora])), GETDATE()) AS [Minutos], MAX(M.[Horário Saída]) AS [Horário Saída],
MAX(M.[Horario Previsto]) AS [Previsao], MAX(M.[Nome Funcionário]) AS [Nome Funcionário], MAX(M.[Código Cliente]) AS [Código Cliente],
MAX(CAST(ISNULL(M.[Retirada Balcão], 0) AS int)) AS [Retirada Balcão]
FROM [Movimentação] M LEFT JOIN [Clientes] C ON C.[Código Cliente] = M.[Código Cliente] AND C.[Loja] = @Loja
WHERE M.[Nº Cupom Entrega] IS NOT NULL AND ISNULL(M.[Encerrado], 0) = 0 AND ISNULL(M.[loja], @Loja) = @Loja
AND (ISNULL(@Codigo_Cliente, 0) = 0 OR M.[Código Cliente] = @Codigo_Cliente)
GROUP BY M.[Nº Cupom Entrega]
ORDER BY M.[Nº Cupom Entrega]
GO
CREATE PROCEDURE [Mapa_Entrega_Produtos]
@Pedido int = NULL
AS
-- the items of one open delivery order (the delivery map's product list)
SELECT [Código Produto], [Nome Produto], [Quantidade], ([Quantidade] * [Preço]) AS [Valor Total], [Observação], [Contador Inteiros]
FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND ISNULL([Encerrado], 0) = 0 AND ISNULL([ItemCancelado], 0) = 0
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Seleciona_Infos_Local_Impressao_Recebidos]
@Cupom int = NULL,
@Caixa int = NULL
AS
-- the production points that received the items of a coupon of this register (one slip each
-- when the coupon is cancelled)
SELECT DISTINCT [Local Impressão] FROM [Produto Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND ISNULL([Local Impressão], '') <> ''
GO
CREATE PROCEDURE [Seleciona_Infos_Produtos_Recebidos]
@Cupom int = NULL,
@Caixa int = NULL,
@Local_Impressao varchar(100) = NULL
AS
-- the items of a coupon of this register that one production point received
SELECT [Quantidade], [Nome Produto], [Código Produto], [Observação] FROM [Produto Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Local Impressão] = @Local_Impressao
ORDER BY [Contador Inteiros]
GO
