-- Delivery and cashier (054 jobs J-054-77..95): the procedures their screens call that the schema lacked
CREATE PROCEDURE [Visualiza_Produto_Por_Hora_Select]
@Loja int = NULL,
@Valor bit = 0,
@PorCaixa bit = 0,
@Todos bit = 0
AS
-- the products sold per hour of sale (quantity, or value with @Valor 1): the registers' received
-- items, and with @Todos 1 also the open items of [Movimentação]; per register with @PorCaixa 1
SELECT X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Código Produto], X.[Nome Produto],
SUM(CASE WHEN X.[Hora] = 0 THEN X.[Valor] ELSE 0 END) AS [00],
SUM(CASE WHEN X.[Hora] = 1 THEN X.[Valor] ELSE 0 END) AS [01],
SUM(CASE WHEN X.[Hora] = 2 THEN X.[Valor] ELSE 0 END) AS [02],
SUM(CASE WHEN X.[Hora] = 3 THEN X.[Valor] ELSE 0 END) AS [03],
SUM(CASE WHEN X.[Hora] = 4 THEN X.[Valor] ELSE 0 END) AS [04],
SUM(CASE WHEN X.[Hora] = 5 THEN X.[Valor] ELSE 0 END) AS [05],
SUM(CASE WHEN X.[Hora] = 6 THEN X.[Valor] ELSE 0 END) AS [06],
SUM(CASE WHEN X.[Hora] = 7 THEN X.[Valor] ELSE 0 END) AS [07],
SUM(CASE WHEN X.[Hora] = 8 THEN X.[Valor] ELSE 0 END) AS [08],
SUM(CASE WHEN X.[Hora] = 9 THEN X.[Valor] ELSE 0 END) AS [09],
SUM(CASE WHEN X.[Hora] = 10 THEN X.[Valor] ELSE 0 END) AS [10],
SUM(CASE WHEN X.[Hora] = 11 THEN X.[Valor] ELSE 0 END) AS [11],
SUM(CASE WHEN X.[Hora] = 12 THEN X.[Valor] ELSE 0 END) AS [12],
SUM(CASE WHEN X.[Hora] = 13 THEN X.[Valor] ELSE 0 END) AS [13],
SUM(CASE WHEN X.[Hora] = 14 THEN X.[Valor] ELSE 0 END) AS [14],
SUM(CASE WHEN X.[Hora] = 15 THEN X.[Valor] ELSE 0 END) AS [15],
SUM(CASE WHEN X.[Hora] = 16 THEN X.[Valor] ELSE 0 END) AS [16],
SUM(CASE WHEN X.[Hora] = 17 THEN X.[Valor] ELSE 0 END) AS [17],
SUM(CASE WHEN X.[Hora] = 18 THEN X.[Valor] ELSE 0 END) AS [18],
SUM(CASE WHEN X.[Hora] = 19 THEN X.[Valor] ELSE 0 END) AS [19],
SUM(CASE WHEN X.[Hora] = 20 THEN X.[Valor] ELSE 0 END) AS [20],
SUM(CASE WHEN X.[Hora] = 21 THEN X.[Valor] ELSE 0 END) AS [21],
SUM(CASE WHEN X.[Hora] = 22 THEN X.[Valor] ELSE 0 END) AS [22],
SUM(CASE WHEN X.[Hora] = 23 THEN X.[Valor] ELSE 0 END) AS [23],
SUM(X.[Valor]) AS [Total]
FROM (SELECT CASE WHEN @PorCaixa = 1 THEN P.[Nº Caixa] ELSE NULL END AS [Caixa], P.[Grupo], P.[Subgrupo], P.[Código Produto], P.[Nome Produto], DATEPART(hh, P.[Data/Hora Venda]) AS [Hora],
CASE WHEN @Valor = 1 THEN P.[Quantidade] * P.[Preço] ELSE P.[Quantidade] END AS [Valor]
FROM [Produto Local] P WHERE P.[Loja] = @Loja AND ISNULL(P.[Composição], 0) = 0
UNION ALL
SELECT NULL, E.[Grupo], E.[Subgrupo], M.[Código Produto], M.[Nome Produto], DATEPART(hh, M.[Data/Hora]),
CASE WHEN @Valor = 1 THEN M.[Quantidade] * M.[Preço] ELSE M.[Quantidade] END
FROM [Movimentação] M INNER JOIN [Estoque] E ON E.[Código Produto] = M.[Código Produto] AND E.[Loja] = @Loja
WHERE @Todos = 1) X
GROUP BY X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Código Produto], X.[Nome Produto]
ORDER BY X.[Caixa], X.[Grupo], X.[Subgrupo], X.[Nome Produto]
GO
CREATE PROCEDURE [Mapa_Entrega_Pedidos_Novo]
@Loja int = NULL,
@Cliente int = 0,
@EntregaProgramada bit = 0,
@Filtro varchar(500) = ''
AS
-- the delivery orders still open in [Movimentação] (one row per order, with its customer), for
-- one customer when @Cliente is not 0; with @EntregaProgramada 1 the scheduled ones, narrowed by
-- the map filter's clause (@Filtro, "And ..." on M. and C.)
DECLARE @SQL varchar(4000)
SET @SQL = 'SELECT CAST(M.[Nº Cupom Entrega] AS varchar(20)) AS [Pedido], MAX(ISNULL(C.[Nome Cliente], M.[Nome Cliente])) AS [Nome], MAX(ISNULL(C.[Telefone], M.[telefone])) AS [Telefone], '
 + 'MAX(C.[Bairro]) AS [Bairro], MAX(C.[Endereço]) AS [Endereco], MIN(M.[Data/Hora]) AS [Hora], MAX(ISNULL(M.[Horario Previsto], M.[Data/Hora])) AS [Previsao], '
 + 'DATEDIFF(minute, MIN(M.[Data/Hora]), GETDATE()) AS [Minutos], CASE WHEN MAX(M.[Nome Funcionário]) IS NULL THEN NULL ELSE MAX(M.[Hora]) END AS [Saida], '
 + 'MAX(M.[Nome Funcionário]) AS [Entregador], MAX(M.[Operador]) AS [Operador], ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' AS [Loja], MAX(M.[CodigoExterno]) AS [CodigoExterno], '
 + 'MAX(CAST(ISNULL(M.[Retirada Balcão], 0) AS int)) AS [RetiradaBalcao], MAX(C.[NomeIntegracao]) AS [NomeIntegracao], MAX(M.[PagoOnline]) AS [PagoOnline], '
 + 'SUM(M.[Quantidade] * M.[Preço]) AS [Valor], MAX(M.[Código Cliente]) AS [Código Cliente] '
 + 'FROM [Movimentação] M LEFT JOIN [Clientes] C ON C.[Código Cliente] = M.[Código Cliente] AND C.[Loja] = ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' '
 + 'WHERE M.[Nº Cupom Entrega] IS NOT NULL AND ISNULL(M.[Encerrado], 0) = 0 AND ISNULL(M.[loja], ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ') = ' + CAST(ISNULL(@Loja, 0) AS varchar(10)) + ' '
IF ISNULL(@Cliente, 0) <> 0
SET @SQL = @SQL + 'And M.[Código Cliente] = ' + CAST(@Cliente AS varchar(10)) + ' '
IF @EntregaProgramada = 1
SET @SQL = @SQL + 'And M.[Nº Entrega Programada] IS NOT NULL ' + ISNULL(@Filtro, '') + ' '
SET @SQL = @SQL + 'GROUP BY M.[Nº Cupom Entrega] ORDER BY M.[Nº Cupom Entrega]'
EXEC(@SQL)
GO
CREATE PROCEDURE [Mapa_Entrega_Produtos_Novo]
@Pedido int = NULL
AS
-- the items of one open delivery order
SELECT [Código Produto] AS [Codigo], [Nome Produto] AS [Produto], [Quantidade], ([Quantidade] * [Preço]) AS [Valor], [Observação] AS [Observacao], [Contador Inteiros] AS [Item]
FROM [Movimentação] WHERE [Nº Cupom Entrega] = @Pedido AND ISNULL([Encerrado], 0) = 0
ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Numero_Cupom_Zerado_Inserir]
@Data datetime = NULL,
@Caixa int = NULL,
@Operador varchar(100) = NULL,
@Cupom int = NULL,
@Zerado bit = 0
AS
-- the day's receipt-number reading (or reset) of a register, as the opening records it
INSERT INTO [Nº Cupons Zerados] ([Data Zeramento], [Nº Caixa], [Operador], [Nº Cupom], [Zerado]) VALUES (@Data, @Caixa, @Operador, @Cupom, @Zerado)
GO
CREATE PROCEDURE [Sangria_Verifica_Saldo]
AS
-- the cash in the register: the float of its open opening, plus cash received, less the drops
SELECT ISNULL((SELECT SUM([Troco]) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL), 0)
 + ISNULL((SELECT SUM(CASE WHEN [Tipo Pagamento] = 'DINHEIRO' THEN [Valor Líquido] WHEN [Tipo Pagamento] = 'SANGRIA DINHEIRO' THEN -[Valor Líquido] ELSE 0 END) FROM [Recebimentos]
   WHERE [Data] >= (SELECT MIN([Data/Hora Abertura]) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL)), 0) AS [Saldo Caixa]
GO
CREATE PROCEDURE [PEDIDO_ATUALIZA_DADOS_CAIXA]
@Loja int = NULL,
@Caixa int = NULL,
@Fechamento int = NULL
AS
-- the orders received at the register since its last closing get the closing's number
UPDATE [pedido] SET [Nº Fechamento] = @Fechamento WHERE [Código Loja] = @Loja AND [Nº Caixa] = @Caixa AND [Nº Fechamento] IS NULL
GO
CREATE PROCEDURE [Seleciona_Produtos_Compostos_Agrupados]
AS
-- the register's composed items sold and not yet taken from stock, per product, with the period of its opening
SELECT P.[Código Produto], SUM(P.[Quantidade]) AS [Quantidade], ISNULL(MAX(A.[Período Abertura]), '') AS [Período], MAX(P.[Data Caixa]) AS [Data Caixa]
FROM [Produto Local] P LEFT JOIN [Abertura Caixa] A ON A.[Data/Hora Fechamento] IS NULL
WHERE P.[Composição] = 1 AND ISNULL(P.[Baixa de Estoque], 0) = 0
GROUP BY P.[Código Produto]
GO
CREATE PROCEDURE [Fita_Caixa_Seleciona_Zera_Caixa]
AS
-- the closing being made (not yet finalised), whose totals the closing tape prints
SELECT TOP 1 * FROM [Fechamento de Caixa] WHERE ISNULL([Finalizado], 0) = 0 ORDER BY [Contador] DESC
GO
