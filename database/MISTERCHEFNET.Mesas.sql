-- Tables and cards (Mesas): grouping (FRM_Agrupamento through ClasseFuncoesGerais.Agrupar_Mesa_Cartao/
-- Desagrupar_Mesa_Cartao), transfers of a table, an item, a waiter's tables and a pending counter sale,
-- and the production points' printing (the order slips, the pickup window's slip, one-by-one tickets,
-- the transfer slip and the cancellation slip) on the items of [Movimentação].
CREATE PROCEDURE [Agrupamento_Inserir]
@MesaPrincipal int = NULL,
@MesaAgrupada int = NULL,
@Operador varchar(100) = NULL,
@ContadorInteirosPrincipal int = NULL,
@SequenciaPrincipal int = NULL
AS
-- the grouped table joins the main one; its items stay on it (the bill reads the main table and its
-- grouped ones) but follow the main table's items: counters after the main table's highest one, and its sequence
INSERT INTO [Mesas Agrupadas] ([Mesa Principal], [Mesa Agrupada], [Operador], [Data/Hora])
VALUES (@MesaPrincipal, CONVERT(varchar(100), @MesaAgrupada), @Operador, GETDATE())
UPDATE [Movimentação] SET [Contador Inteiros] = ISNULL([Contador Inteiros], 0) + ISNULL(@ContadorInteirosPrincipal, 0),
  [Numero Sequencia] = @SequenciaPrincipal
WHERE [MESA] = @MesaAgrupada
GO
CREATE PROCEDURE [Agrupamento_Desagrupar]
@MesaPrincipal int = NULL,
@MesaAgrupada int = NULL,
@Operador varchar(100) = NULL
AS
-- unused: @Operador (the grouping row, which keeps who grouped, is removed; nothing keeps who ungrouped)
DELETE FROM [Mesas Agrupadas] WHERE [Mesa Principal] = @MesaPrincipal AND [Mesa Agrupada] = CONVERT(varchar(100), @MesaAgrupada)
GO
-- the table and the tables grouped with it (the turnstile's access files, one a card); a grouped table
-- given stands for its main one
CREATE PROCEDURE [Seleciona_Numero_Mesa_Agrupadas]
@Mesa int = NULL
AS
DECLARE @Principal int
SELECT @Principal = CONVERT(int, MAX([Mesa Principal])) FROM [Mesas Agrupadas] WHERE [Mesa Agrupada] = CONVERT(varchar(100), @Mesa)
IF @Principal IS NULL SET @Principal = @Mesa
SELECT CONVERT(varchar(100), @Principal) AS [MESAS]
UNION
SELECT CONVERT(varchar(100), CONVERT(int, [Mesa Agrupada])) AS [MESAS] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = @Principal
GO
-- a table's items renumbered after the destination's highest counter and given its sequence, before
-- the table moves to it (TransfereNumeroMC)
CREATE PROCEDURE [Item_Contador_Update]
@Mesa int = NULL,
@ContadorInteirosDestino int = NULL,
@SequenciaDestino int = NULL
AS
UPDATE [Movimentação] SET [Contador Inteiros] = ISNULL([Contador Inteiros], 0) + ISNULL(@ContadorInteirosDestino, 0),
  [Numero Sequencia] = @SequenciaDestino
WHERE [MESA] = @Mesa
GO
-- one item of the table renumbered (TransfereProdutoC sets the item it moves apart as 9999)
CREATE PROCEDURE [Item_Contador_Update_Um]
@Mesa int = NULL,
@ContadorInteirosAtual int = NULL,
@ContadorInteirosNovo int = NULL,
@Sequencia int = NULL
AS
UPDATE [Movimentação] SET [Contador Inteiros] = @ContadorInteirosNovo, [Numero Sequencia] = @Sequencia
WHERE [MESA] = @Mesa AND [Contador Inteiros] = @ContadorInteirosAtual
GO
-- one item (its counter) moves to the destination table under the counter and sequence it takes there
CREATE PROCEDURE [Transfere_Item]
@Origem int = NULL,
@Destino int = NULL,
@ContadorInteiros int = NULL,
@ContadorInteirosDestino int = NULL,
@SequenciaDestino int = NULL,
@GuidVenda varchar(50) = NULL
AS
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @Destino,
  [Contador Inteiros] = @ContadorInteirosDestino, [Numero Sequencia] = @SequenciaDestino,
  [guidVenda] = ISNULL(@GuidVenda, [guidVenda])
WHERE [MESA] = @Origem AND [Contador Inteiros] = @ContadorInteiros
GO
-- a pending counter sale (the counter's number) moves to an empty table or card
CREATE PROCEDURE [Transfere_Balcao_Para_Mesa]
@NumeroBalcao int = NULL,
@Mesa int = NULL
AS
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @Mesa, [Mesa Original] = CONVERT(varchar(100), @Mesa)
WHERE [MESA] = @NumeroBalcao
GO
-- the open tables' items served by one waiter pass to another
CREATE PROCEDURE [Transfere_Atendente]
@AtendenteOrigem int = NULL,
@AtendenteDestino int = NULL
AS
UPDATE [Movimentação] SET [Garçom] = @AtendenteDestino WHERE [Garçom] = @AtendenteOrigem
GO
-- the sequence number of one item of the table (its counter)
CREATE PROCEDURE [Sequencia_Mesa_Update]
@Mesa int = NULL,
@Sequencia int = NULL,
@ContadorInteiros int = NULL
AS
UPDATE [Movimentação] SET [Numero Sequencia] = @Sequencia WHERE [MESA] = @Mesa AND [Contador Inteiros] = @ContadorInteiros
GO
-- the items a transfer from one table to another moved, printed on the transfer slip or not yet
CREATE PROCEDURE [Item_Transferido_Selecionar_Impresso]
@Origem int = NULL,
@Destino int = NULL,
@Impresso bit = NULL
AS
SELECT [Código Produto], [Nome Produto], [Quantidade], [Preço], [Numero Sequencia], [Data/Hora], [Operador]
FROM [Transferencia Mesa]
WHERE [Mesa Origem] = CONVERT(varchar(100), @Origem) AND [Mesa Destino] = CONVERT(varchar(100), @Destino)
  AND ISNULL([Impresso], 0) = ISNULL(@Impresso, 0)
ORDER BY [Data/Hora]
GO
-- the transfer's items not yet on a transfer slip marked as printed there (or as not printed)
CREATE PROCEDURE [Item_Transferido_Impresso_Update]
@Origem int = NULL,
@Destino int = NULL,
@Impresso bit = NULL
AS
UPDATE [Transferencia Mesa] SET [Impresso] = @Impresso
WHERE [Mesa Origem] = CONVERT(varchar(100), @Origem) AND [Mesa Destino] = CONVERT(varchar(100), @Destino) AND ISNULL([Impresso], 0) = 0
GO
-- a row when the table has items for the production point to print: those of its open order not yet
-- printed there, or, where the slip prints every item again (@IncluiAnteriores, ImprimirPedidos'
-- "ImprimirItensAnteriores"), any of its items
CREATE PROCEDURE [ImpressaoProducaoChecaExiste]
@Mesa int = NULL,
@PontoProducao varchar(100) = NULL,
@IncluiAnteriores bit = NULL
AS
SELECT DISTINCT [MESA] AS [Mesa] FROM [Movimentação]
WHERE [MESA] = @Mesa AND [Local Impressão] = @PontoProducao
  AND (ISNULL(@IncluiAnteriores, 0) = 1 OR (ISNULL([Impresso], 0) = 0 AND ISNULL([Encerrado], 0) = 0))
GO
-- the table's items the production point's slip prints (as ImpressaoProducaoChecaExiste finds them)
CREATE PROCEDURE [Impresso_Producao_Seleciona_Produtos]
@Mesa int = NULL,
@PontoProducao varchar(100) = NULL,
@Loja int = NULL,
@IncluiAnteriores bit = NULL
AS
SELECT M.[Contador Unico], M.[Contador Inteiros], M.[Código Produto], M.[Nome Produto], M.[Quantidade], M.[Adicional], M.[Observação],
  M.[Comanda], M.[Operador], (SELECT MAX(F.[Nome Funcionário]) FROM [Funcionários] F WHERE F.[Código Funcionário] = M.[Garçom]) AS [Nome Funcionário]
FROM [Movimentação] M
WHERE M.[MESA] = @Mesa AND M.[Local Impressão] = @PontoProducao AND (@Loja IS NULL OR M.[Loja Cliente] = @Loja)
  AND (ISNULL(@IncluiAnteriores, 0) = 1 OR (ISNULL(M.[Impresso], 0) = 0 AND ISNULL(M.[Encerrado], 0) = 0))
ORDER BY M.[Contador Inteiros], M.[Contador Unico]
GO
-- the production point's items marked as printed
CREATE PROCEDURE [ImpressoUpdate]
@Mesa int = NULL,
@PontoProducao varchar(100) = NULL
AS
UPDATE [Movimentação] SET [Impresso] = 1 WHERE [MESA] = @Mesa AND [Local Impressão] = @PontoProducao AND ISNULL([Impresso], 0) = 0
GO
-- the table's items not yet printed at their production point (the order's pending print)
CREATE PROCEDURE [Impresso_VerificaPendente]
@Mesa int = NULL
AS
SELECT [Contador Unico], [Contador Inteiros], [Código Produto], [Nome Produto], [Quantidade], [Local Impressão]
FROM [Movimentação]
WHERE [MESA] = @Mesa AND ISNULL([Impresso], 0) = 0
ORDER BY [Contador Inteiros]
GO
-- the terminal's items of the table for the pickup window's slip, from the production points it is
-- given (up to thirteen; a point left empty selects nothing): those not yet on a slip, or all of them
-- again (@ReimprimirTodos); items already printed at their production point only with @IncluiImpressosProducao
CREATE PROCEDURE [Impresso_Boqueta_Seleciona_Produtos]
@Mesa int = NULL,
@Terminal int = NULL,
@Bar varchar(100) = NULL,
@Copa varchar(100) = NULL,
@Copa2 varchar(100) = NULL,
@Copa3 varchar(100) = NULL,
@Cozinha varchar(100) = NULL,
@Nenhum varchar(100) = NULL,
@Loja int = NULL,
@ReimprimirTodos bit = NULL,
@Copa4 varchar(100) = NULL,
@Copa5 varchar(100) = NULL,
@Copa6 varchar(100) = NULL,
@Copa7 varchar(100) = NULL,
@Copa8 varchar(100) = NULL,
@Copa9 varchar(100) = NULL,
@Copa10 varchar(100) = NULL,
@IncluiImpressosProducao bit = NULL
AS
SELECT M.[Contador Unico] AS [Contador_Unico], M.[MESA] AS [Mesa], M.[Loja Cliente] AS [loja], M.[Contador Inteiros],
  M.[Código Produto], M.[Nome Produto], M.[Quantidade], M.[Adicional], M.[Observação], M.[Local Impressão],
  M.[Comanda], M.[Operador], (SELECT MAX(F.[Nome Funcionário]) FROM [Funcionários] F WHERE F.[Código Funcionário] = M.[Garçom]) AS [Nome Funcionário]
FROM [Movimentação] M
WHERE M.[MESA] = @Mesa AND M.[Terminal] = @Terminal AND (@Loja IS NULL OR M.[Loja Cliente] = @Loja)
  AND M.[Local Impressão] IN (@Bar, @Copa, @Copa2, @Copa3, @Cozinha, @Nenhum, @Copa4, @Copa5, @Copa6, @Copa7, @Copa8, @Copa9, @Copa10)
  AND (ISNULL(@ReimprimirTodos, 0) = 1 OR ISNULL(M.[BoquetaImpresso], 0) = 0)
  AND (ISNULL(@IncluiImpressosProducao, 0) = 1 OR ISNULL(M.[Impresso], 0) = 0)
ORDER BY M.[Contador Inteiros], M.[Contador Unico]
GO
-- the terminal's items of the table not yet printed, for one ticket each: whole products (one ticket a
-- unit, @ProdutosInteiros = 1) or weighed and fractioned ones (one ticket a line, 0)
CREATE PROCEDURE [Impresso_Ticket_1_a_1_Seleciona_Produtos]
@Mesa int = NULL,
@Terminal int = NULL,
@Loja int = NULL,
@ProdutosInteiros bit = NULL
AS
SELECT M.[Contador Unico], M.[Contador Inteiros], M.[Código Produto], M.[Nome Produto], M.[Quantidade], M.[Observação]
FROM [Movimentação] M
WHERE M.[MESA] = @Mesa AND M.[Terminal] = @Terminal AND ISNULL(M.[Impresso], 0) = 0 AND (@Loja IS NULL OR M.[Loja Cliente] = @Loja)
  AND CASE WHEN EXISTS (SELECT * FROM [Produto] P WHERE P.[Código Produto] = M.[Código Produto] AND (@Loja IS NULL OR P.[Loja] = @Loja)
                          AND (ISNULL(P.[Permitir Venda Fracionada], 0) = 1 OR P.[Pesável] IN ('1', 'True', 'S', 'Sim')))
      THEN 0 ELSE 1 END = ISNULL(@ProdutosInteiros, 1)
ORDER BY M.[Contador Inteiros], M.[Contador Unico]
GO
-- the table's items already sent to their production points, for the points' cancellation slips
CREATE PROCEDURE [Seleciona_Produtos_Cancelamento_Conta]
@Mesa int = NULL
AS
SELECT [Local Impressão], [Código Produto], [Nome Produto], [Quantidade], [Observação], [guidVenda] AS [GuidVenda]
FROM [Movimentação]
WHERE [MESA] = @Mesa AND ISNULL([Impresso], 0) = 1 AND ISNULL([Local Impressão], 'NENHUM') <> 'NENHUM'
ORDER BY [Local Impressão], [Contador Inteiros]
GO
