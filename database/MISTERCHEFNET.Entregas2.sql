-- Delivery and cashier procedures of 054 that the first commit's callers name
-- and the schema lacks, written from those callers.
CREATE PROCEDURE [Entrega_Ultimos_Pedidos]
@Cliente int = NULL,
@Ultimo bit = 1,
@Loja int = NULL,
@LojaCliente int = NULL
AS
-- the customer's last delivery order at this store (@Ultimo 1), as its closing left it in
-- [Entrega Ultimo Pedido]; else the items of the customer's earlier orders received here
IF @Ultimo = 1
SELECT [Data Caixa], [Nº Cupom], [Nome Funcionário], [Código Produto], [Nome Produto], [Quantidade], [Observação], [Preço], [Contador Inteiros]
FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = @Cliente AND ISNULL([Loja Cliente], @LojaCliente) = @LojaCliente AND ISNULL([Loja], @Loja) = @Loja
ORDER BY [Contador Inteiros]
ELSE
SELECT [Data Caixa], CAST([Nº Cupom] AS varchar(20)) AS [Nº Cupom], [Operador Venda] AS [Nome Funcionário], [Código Produto], [Nome Produto], [Quantidade], [Observação], [Preço], [Contador Inteiros]
FROM [Produto] WHERE [Código Cliente] = @Cliente AND ISNULL([Loja Cliente], @LojaCliente) = @LojaCliente AND ISNULL([Loja], @Loja) = @Loja
ORDER BY [Data Caixa] DESC, [Nº Cupom] DESC, [Contador Inteiros]
GO
CREATE PROCEDURE [Entrega_Ultimo_Pedido_Insert]
@Cliente int = NULL,
@Produto varchar(50) = NULL,
@Contador int = NULL,
@DataCaixa datetime = NULL,
@Garcom varchar(100) = NULL,
@Loja int = NULL,
@LojaCliente int = NULL,
@Cupom varchar(20) = NULL,
@NomeProduto varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@Operador varchar(100) = NULL,
@Preco decimal(18,4) = NULL,
@Quantidade decimal(18,4) = NULL,
@NomeFuncionario varchar(100) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- one item of the customer's last delivery order (the caller deletes the earlier one first)
INSERT INTO [Entrega Ultimo Pedido] ([Código Cliente], [Código Produto], [Contador Inteiros], [Data Caixa], [Garçom], [Loja], [Loja Cliente], [Nº Cupom], [Nome Produto], [Observação], [Operador], [Preço], [Quantidade], [Nome Funcionário], [GuidVenda])
VALUES (@Cliente, @Produto, @Contador, @DataCaixa, @Garcom, @Loja, @LojaCliente, @Cupom, @NomeProduto, @Observacao, @Operador, @Preco, @Quantidade, @NomeFuncionario, @GuidVenda)
GO
CREATE PROCEDURE [ObterCodigoExternoPedidoOnline]
@Pedido int = NULL
AS
-- the online-order code of a delivery order (empty for a phone order)
SELECT ISNULL(MAX([CodigoExterno]), '') AS [CodigoExterno] FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido
GO
CREATE PROCEDURE [PagamentoTefDll_Seleciona]
@GuidVenda varchar(50) = NULL
AS
-- the card payments the TEF DLL made for one sale, in the order they were made
SELECT * FROM [PagamentoTefDll] WHERE [GuidVenda] = @GuidVenda ORDER BY [NumeroDocumento]
GO
CREATE PROCEDURE [PagamentoTefDll_Gravar]
@ValorPago decimal(18,2) = NULL,
@ValorTotal decimal(18,2) = NULL,
@GuidVenda varchar(50) = NULL,
@FormaPagamento int = NULL,
@BandeiraCartao varchar(100) = NULL,
@CodigoBandeiraCartao varchar(20) = NULL,
@ComprovanteCliente varchar(max) = NULL,
@ComprovanteEstabelecimento varchar(max) = NULL,
@NsuHost varchar(100) = NULL,
@NumeroDocumento int = NULL,
@EntregaProgramada bit = 0,
@RecebimentoComanda bit = 0
AS
-- one card payment the TEF DLL approved for a sale, kept until the sale confirms or undoes it
INSERT INTO [PagamentoTefDll] ([ValorPago], [ValorTotal], [GuidVenda], [FormaPagamento], [BandeiraCartao], [CodigoBandeiraCartao], [ComprovanteCliente], [ComprovanteEstabelecimento], [NsuHost], [NumeroDocumento], [EntregaProgramada], [RecebimentoComanda])
VALUES (@ValorPago, @ValorTotal, @GuidVenda, @FormaPagamento, @BandeiraCartao, @CodigoBandeiraCartao, @ComprovanteCliente, @ComprovanteEstabelecimento, @NsuHost, @NumeroDocumento, @EntregaProgramada, @RecebimentoComanda)
GO
CREATE PROCEDURE [PagamentoTefDll_Delete]
@GuidVenda varchar(50) = NULL
AS
-- the card payments of a sale whose document is out and whose transactions were confirmed
DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] = @GuidVenda
GO
