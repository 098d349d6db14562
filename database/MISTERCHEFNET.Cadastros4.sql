-- The registers' procedures (issue 27, part b), after MISTERCHEFNET.Cadastros3.sql.
CREATE PROCEDURE [OfertaFidelidadeWebResgateSelect]
@GuidVenda uniqueidentifier = NULL
AS
-- the loyalty offers redeemed on a sale, summed (points, percent discount, fixed value), with the
-- sale's total as its screen adds it up from its items: quantity times price, less the fan's
-- discount, or else the item's discount per unit; a sale with no redemption answers NULL points
SELECT SUM(R.[PontoTroca]) AS [TotalPontoTroca], SUM(R.[DescontoTroca]) AS [TotalDescontoTroca], SUM(R.[ValorTroca]) AS [TotalValorTroca],
(SELECT ISNULL(SUM(ISNULL(M.[Quantidade], 0) * ISNULL(M.[Preço], 0)
   - CASE WHEN ISNULL(M.[descontoSocioTorcedor], 0) > 0 THEN M.[descontoSocioTorcedor] ELSE ISNULL(M.[Quantidade], 0) * ISNULL(M.[Valor Desconto], 0) END), 0)
 FROM [Movimentação] M WHERE M.[guidVenda] = @GuidVenda) AS [TotalVenda]
FROM [FidelidadeOfertaResgate] R WHERE R.[GuidVenda] = @GuidVenda
GO
