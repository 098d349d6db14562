CREATE PROCEDURE [ChecaContaFechada]
@Mesa int = NULL
AS
-- the closed bills (their receipt numbers) still on a table, card or counter number, which a
-- delivery order's coupon is moved on from
SELECT [Nº Cupom] AS [Cupom] FROM [Contas Fechadas] WHERE [Mesa] = @Mesa AND [Nº Cupom] IS NOT NULL
GO
CREATE PROCEDURE [Estoque_Atualizar_Item_Estoque]
@Codigo_Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL,
@Contador_Unico int = NULL,
@Encerrado bit = NULL
AS
-- a cancelled item's quantity back into the store's stock (the cancellation records it as an
-- entry in the stock history)
-- unused: @Contador_Unico and @Encerrado (the cancelled item and whether its order had been closed; the stock takes it back either way)
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) + @Quantidade
WHERE [Código Produto] = @Codigo_Produto AND [Loja] = @Loja
GO
