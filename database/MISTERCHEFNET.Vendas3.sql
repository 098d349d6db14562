CREATE PROCEDURE [ChecaContaFechada]
@Mesa int = NULL
AS
-- the closed bills (their receipt numbers) still on a table, card or counter number, which a
-- delivery order's coupon is moved on from
SELECT [Nº Cupom] AS [Cupom] FROM [Contas Fechadas] WHERE [Mesa] = @Mesa AND [Nº Cupom] IS NOT NULL
GO
