CREATE PROCEDURE [ITEM_ORCAMENTO_Listar]
@ID_ORCAMENTO int = NULL,
@LOJA int = NULL,
@MOSTRA_TEXTO_CANCELADO bit = NULL,
@MOSTRA_SERVICO bit = NULL
AS
-- the quote's items in order; @MOSTRA_TEXTO_CANCELADO 1: a cancelled item's name says so; @MOSTRA_SERVICO 1: the delivery fee as a last line
SELECT I.[SEQ_ITEM_ORCAMENTO], I.[Código Produto], CASE WHEN @MOSTRA_TEXTO_CANCELADO = 1 AND I.[CANCELADO] = 1 THEN I.[Nome Produto] + ' (CANCELADO)' ELSE I.[Nome Produto] END AS [Nome Produto],
I.[QUANTIDADE], I.[PRECO], I.[DESCONTO], I.[DescontoSocioTorcedor], (I.[QUANTIDADE] * I.[PRECO] - I.[DESCONTO] - ISNULL(I.[DescontoSocioTorcedor], 0)) AS [VALOR], I.[ID_TIPO_NOTA], I.[OPERADOR], I.[DT_ALTERACAO], I.[CANCELADO], I.[ESTOQUE ONLINE], I.[GuidVenda]
FROM [ITEM_ORCAMENTO] I WHERE I.[ID_ORCAMENTO] = @ID_ORCAMENTO AND I.[Código Loja] = @LOJA
UNION ALL
SELECT 999999, 0, 'TAXA DE ENTREGA', 1, O.[VALOR_ENTREGA], 0, 0, O.[VALOR_ENTREGA], NULL, O.[OPERADOR_ALT], O.[DTALTERACAO], 0, 0, O.[GuidVenda]
FROM [ORCAMENTO] O WHERE @MOSTRA_SERVICO = 1 AND O.[ID_ORCAMENTO] = @ID_ORCAMENTO AND O.[Código Loja] = @LOJA AND ISNULL(O.[VALOR_ENTREGA], 0) > 0
ORDER BY 1
GO
CREATE PROCEDURE [ORCAMENTO_TrocarEstado]
@NumeroOrcamento int = NULL,
@Loja int = NULL,
@Operador varchar(255) = NULL,
@Estado int = NULL
AS
-- @Estado: 0 open, 1 cancelled, 2 approved (EstadoOrcamento); answers the quote's number
UPDATE [ORCAMENTO] SET [ESTADO_ORCAMENTO] = @Estado, [OPERADOR_ALT] = @Operador, [DTALTERACAO] = GETDATE() WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND [Código Loja] = @Loja
SELECT @NumeroOrcamento AS [ID_ORCAMENTO]
GO
CREATE PROCEDURE [ORCAMENTO_SUBTOTAIS]
@NumeroOrcamento int = NULL,
@Loja int = NULL
AS
-- the quote's totals by kind of invoice (ID_TIPO_NOTA)
SELECT ISNULL([ID_TIPO_NOTA], 0) AS [ID_TIPO_NOTA], SUM([QUANTIDADE] * [PRECO]) AS [SUBTOTAL], SUM([DESCONTO] + ISNULL([DescontoSocioTorcedor], 0)) AS [DESCONTO], SUM([QUANTIDADE] * [PRECO] - [DESCONTO] - ISNULL([DescontoSocioTorcedor], 0)) AS [TOTAL]
FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND [Código Loja] = @Loja AND ISNULL([CANCELADO], 0) = 0
GROUP BY ISNULL([ID_TIPO_NOTA], 0)
ORDER BY 1
GO
CREATE PROCEDURE [ORCAMENTO_ESTOQUE]
@CodigoProduto float = NULL,
@Loja int = NULL
AS
SELECT [Quantidade Estoque], [Unidade], [Nome Produto] FROM [Estoque] WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [ORCAMENTO_RETORNAAPROVACAO]
@Loja int = NULL,
@CodigoPedido int = NULL
AS
-- an approval that failed half-way: the order it made goes, and its quote is open again
UPDATE [ORCAMENTO] SET [ESTADO_ORCAMENTO] = 0, [DTALTERACAO] = GETDATE()
WHERE [Código Loja] = @Loja AND [ID_ORCAMENTO] IN (SELECT [ID_ORCAMENTO] FROM [pedido] WHERE [ID_PEDIDO] = @CodigoPedido AND [Código Loja] = @Loja)
DELETE FROM [pedido_item] WHERE [ID_PEDIDO] = @CodigoPedido AND [ID_PEDIDO] IN (SELECT [ID_PEDIDO] FROM [pedido] WHERE [Código Loja] = @Loja)
DELETE FROM [pedido] WHERE [ID_PEDIDO] = @CodigoPedido AND [Código Loja] = @Loja
GO
