CREATE PROCEDURE [MapaMesaCarregaMapa]
AS
SELECT M.[MESA], MAX(M.[Situação]) AS [Situação]
FROM [Movimentação] M
WHERE ISNULL(M.[Encerrado], 0) = 0 AND M.[MESA] IS NOT NULL
GROUP BY M.[MESA]
ORDER BY M.[MESA]
GO
CREATE PROCEDURE [MapaMesaSelecionaNumeroMesasFechadas]
AS
SELECT DISTINCT [MESA] FROM [Movimentação]
WHERE ISNULL([Encerrado], 0) = 0 AND [Situação] = 'MESA FECHADA'
GO
CREATE PROCEDURE [MapaMesaSelecionaProdutosEmAberto]
AS
SELECT SUM([Quantidade] * [Preço]) AS [Total] FROM [Movimentação]
WHERE ISNULL([Encerrado], 0) = 0 AND [MESA] IS NOT NULL
GO
CREATE PROCEDURE [VisualizaProdutosLimpa]
AS
DELETE FROM [Visualiza Produtos Vendidos]
GO
CREATE PROCEDURE [VisualizaComissoesLimpa]
AS
DELETE FROM [Visualiza Comissões Pendentes]
GO
CREATE PROCEDURE [Visualiza_Produtos_Select]
@CodigoVendedor int = 0,
@Loja int = NULL
AS
-- @CodigoVendedor 0: the products every seller sold
SELECT V.[Grupo], V.[Subgrupo], V.[Código Produto], V.[Nome Produto], SUM(V.[Quantidade]) AS [Quantidade], MAX(E.[Quantidade Estoque]) AS [Estoque], MAX(E.[Unidade]) AS [Unidade],
CAST(MAX(CAST(ISNULL(V.[Cobrar Serviço], 0) AS int)) AS bit) AS [Cobrar Serviço]
FROM [Visualiza Produtos Vendidos] V LEFT JOIN [Estoque] E ON E.[Código Produto] = V.[Código Produto] AND E.[Loja] = @Loja
WHERE (ISNULL(@CodigoVendedor, 0) = 0 OR V.[Garçom] = CAST(@CodigoVendedor AS varchar(20)))
GROUP BY V.[Grupo], V.[Subgrupo], V.[Código Produto], V.[Nome Produto]
ORDER BY V.[Grupo], V.[Subgrupo], V.[Nome Produto]
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Produtos]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0,
@Cancelado bit = 0
AS
-- unused: @Cancelado (a cancelled receipt keeps its items under its own number, so they are read alike)
IF @Local = 1
SELECT [Código Produto], [Nome Produto], [Quantidade], [Preço], ([Quantidade] * [Preço]) AS [Valor], [Contador Inteiros], [Observação], [Data/Hora Venda], [Garçom] AS [Atendente], [Tributo], [Imposto]
FROM [Produto Local] WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
ORDER BY [Contador Inteiros]
ELSE
SELECT [Código Produto], [Nome Produto], [Quantidade], [Preço], ([Quantidade] * [Preço]) AS [Valor], [Contador Inteiros], [Observação], [Data/Hora Venda], [Garçom] AS [Atendente], [Nº Terminal], [Tributo], [Imposto]
FROM [Produto] WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Mesa_Pessoas]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0
AS
IF @Local = 1
SELECT MAX([Número Pessoas]) AS [Pessoas], MAX([Mesa]) AS [Mesa] FROM [Caixa Local]
WHERE [Nº Cupom] = @Cupom AND [nº caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
ELSE
SELECT MAX([Número Pessoas]) AS [Pessoas], MAX([Mesa]) AS [Mesa] FROM [Caixa]
WHERE [nº cupom] = @Cupom AND [nº caixa] = @Caixa AND [data caixa] = @DataCaixa AND [loja] = @Loja
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Desconto]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0
AS
IF @Local = 1
SELECT SUM([Valor Desconto]) AS [Valor Desconto], MAX([Código Validador]) AS [Código Validador] FROM [Descontos Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
ELSE
SELECT SUM([Valor Desconto]) AS [Valor Desconto], MAX([Código Validador]) AS [Código Validador] FROM [Descontos]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Pagamentos]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0,
@ValorAcimaDe decimal(18,4) = 0
AS
-- @ValorAcimaDe: 0 lists the payments of a receipt with a total, -1 also those of value zero
IF @Local = 1
SELECT [tipo pagamento] AS [Tipo Pagamento], SUM([valor total]) AS [Valor Total] FROM [Caixa Local]
WHERE [Nº Cupom] = @Cupom AND [nº caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja AND ISNULL([sangria], 0) = 0 AND [valor total] > @ValorAcimaDe
GROUP BY [tipo pagamento]
ELSE
SELECT [Tipo Pagamento], SUM([Valor Total]) AS [Valor Total] FROM [Caixa]
WHERE [nº cupom] = @Cupom AND [nº caixa] = @Caixa AND [data caixa] = @DataCaixa AND [loja] = @Loja AND ISNULL([Sangria], 0) = 0 AND [Valor Total] > @ValorAcimaDe
GROUP BY [Tipo Pagamento]
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Conta_Corrente]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL
AS
SELECT ISNULL(SUM([Saida]), 0) AS [Saida] FROM [Conta Corrente Assinada]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Atendentes]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0
AS
IF @Local = 1
SELECT F.[Nome Funcionário], SUM(C.[Valor]) AS [Valor] FROM [Comissões Local] C
LEFT JOIN [Funcionários] F ON F.[Código Funcionário] = C.[Código Vendedor] AND F.[Loja] = @Loja
WHERE C.[Nº Cupom] = @Cupom AND C.[Nº Caixa] = @Caixa AND C.[Data Caixa] = @DataCaixa AND C.[Loja] = @Loja
GROUP BY F.[Nome Funcionário]
ELSE
SELECT F.[Nome Funcionário], SUM(C.[Valor]) AS [Valor] FROM [Comissões] C
LEFT JOIN [Funcionários] F ON F.[Código Funcionário] = C.[Código Vendedor] AND F.[Loja] = @Loja
WHERE C.[Nº Cupom] = @Cupom AND C.[Nº Caixa] = @Caixa AND C.[Data Caixa] = @DataCaixa AND C.[Loja] = @Loja
GROUP BY F.[Nome Funcionário]
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Agrupamento]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0
AS
IF @Local = 1
SELECT DISTINCT [Cartão] FROM [Cartões Pagos Local]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
ELSE
SELECT DISTINCT [Cartão] FROM [Cartões Pagos]
WHERE [Nº Cupom] = @Cupom AND [Nº Caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja
GO
CREATE PROCEDURE [Visualiza_Cupons_Seleciona_Cliente]
@CodigoCliente int = NULL,
@LojaCliente int = NULL
AS
SELECT [Nome Cliente], [DDD], [Telefone], [Endereço], [RG] FROM [Clientes] WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @LojaCliente
GO
CREATE PROCEDURE [Visualiza_Cupons_NFe]
@Cupom int = NULL,
@Caixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Local bit = 0
AS
IF @Local = 1
SELECT [chave_nfe], [Protocolo_NFe] FROM [ECF Log Local]
WHERE [Nº Cupom] = @Cupom AND [nº caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja AND [chave_nfe] IS NOT NULL
ELSE
SELECT [chave_nfe], [Protocolo_NFe] FROM [ECF Log]
WHERE [Nº Cupom] = @Cupom AND [nº caixa] = @Caixa AND [Data Caixa] = @DataCaixa AND [Loja] = @Loja AND [chave_nfe] IS NOT NULL
GO
CREATE PROCEDURE [Visualiza_Cupons_Insere_Protocolo]
@ChaveNFe varchar(255) = NULL,
@ProtocoloNFe varchar(100) = NULL
AS
UPDATE [ECF Log] SET [Protocolo_NFe] = @ProtocoloNFe WHERE [chave_nfe] = @ChaveNFe
UPDATE [ECF Log Local] SET [Protocolo_NFe] = @ProtocoloNFe WHERE [chave_nfe] = @ChaveNFe
GO
CREATE PROCEDURE [Visualiza_Comissoes_Select]
AS
SELECT [Código Vendedor], [Nome Vendedor], [Total Produtos], [Esperado], [Realizado], [Repique], [Total], [Receber]
FROM [Visualiza Comissões Pendentes] ORDER BY [Nome Vendedor]
GO
CREATE PROCEDURE [Visualiza_Produtos_Promotor_Select]
@Promotor varchar(100) = NULL
AS
SELECT [Grupo], [Subgrupo], [Código Produto], [Nome Produto], SUM([Quantidade]) AS [Quantidade], SUM([Créditos]) AS [Créditos]
FROM [Visualiza Produtos Vendidos] WHERE [Promotor] = @Promotor
GROUP BY [Grupo], [Subgrupo], [Código Produto], [Nome Produto]
ORDER BY [Grupo], [Subgrupo], [Nome Produto]
GO
CREATE PROCEDURE [VisualizaCaixas]
AS
SELECT
SUM(CASE WHEN [tipo pagamento] = 'DINHEIRO' THEN [valor total] ELSE 0 END) AS [DINHEIRO],
SUM(CASE WHEN [tipo pagamento] = 'CHEQUE' THEN [valor total] ELSE 0 END) AS [CHEQUE],
SUM(CASE WHEN ISNULL([cartão], 0) = 1 THEN [valor total] ELSE 0 END) AS [CARTAO],
SUM(CASE WHEN ISNULL([ticket], 0) = 1 THEN [valor total] ELSE 0 END) AS [TICKET]
FROM [Caixa Local]
WHERE ISNULL([sangria], 0) = 0
HAVING COUNT(*) > 0
GO
CREATE PROCEDURE [CaixasemUso_Insert]
@NomeCaixa varchar(100) = NULL,
@NumeroCaixa int = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL
AS
INSERT INTO [Caixas em Uso] ([Nome Caixa], [Numero Caixa], [Data Caixa], [Loja], [Em Processo]) VALUES (@NomeCaixa, @NumeroCaixa, @DataCaixa, @Loja, 0)
GO
CREATE PROCEDURE [CaixasemUso_Delete]
@NomeCaixa varchar(100) = NULL
AS
DELETE FROM [Caixas em Uso] WHERE [Nome Caixa] = @NomeCaixa
GO
CREATE PROCEDURE [CaixasemUso_Update]
@NumeroCaixa int = NULL,
@EmProcesso bit = NULL
AS
UPDATE [Caixas em Uso] SET [Em Processo] = @EmProcesso WHERE [Numero Caixa] = @NumeroCaixa
GO
CREATE PROCEDURE [Status_Entrega_Insert]
@Pedido int = NULL,
@Terminal int = NULL
AS
INSERT INTO [StatusEntrega] ([Pedido], [Terminal]) VALUES (@Pedido, @Terminal)
GO
CREATE PROCEDURE [Status_Entrega_Delete]
@Pedido int = NULL,
@Terminal int = NULL
AS
DELETE FROM [StatusEntrega] WHERE [Pedido] = @Pedido AND [Terminal] = @Terminal
GO
CREATE PROCEDURE [Muda_Consumacao]
@Cartao decimal(18,4) = NULL,
@Homem bit = NULL,
@ValorConsumacao decimal(18,4) = NULL
AS
UPDATE [Cartoes Gerados] SET [Homem] = @Homem, [Valor Consumação] = @ValorConsumacao WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Muda_Sexo]
@Cartao decimal(18,4) = NULL,
@Homem bit = NULL,
@ValorConsumacao decimal(18,4) = NULL
AS
UPDATE [Cartoes Gerados] SET [Homem] = @Homem, [Valor Consumação] = @ValorConsumacao WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Muda_Limite]
@Cartao decimal(18,4) = NULL,
@Limite decimal(18,4) = NULL
AS
UPDATE [Cartoes Gerados] SET [Limite] = @Limite WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Tira_Consumacao]
@Cartao decimal(18,4) = NULL,
@Consumacao bit = NULL
AS
UPDATE [Cartoes Gerados] SET [consumação] = @Consumacao WHERE [Cartão] = @Cartao
GO
