CREATE PROCEDURE [Proc_Rel_57_ListagemPlanoConta]
AS
SELECT [Número Plano], [Nome Conta], [Percentual Esperado], [Operador] FROM [Plano de Contas] ORDER BY [Número Plano], [Nome Conta]
GO
CREATE PROCEDURE [Proc_Rel_58_ListagemFornecedor]
AS
SELECT [Nome Fornecedor], [Contato], [DDD], [Telefone], [Fax], [e-mail], [Cidade] FROM [Fornecedores] ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Proc_Rel_59_ListagemMotivoCancelamento]
AS
SELECT [Cancelamento], [Operador] FROM [Motivos Cancelamento] ORDER BY [Cancelamento]
GO
CREATE PROCEDURE [Proc_Rel_51_PontoCliente]
@CodigoOperador int = NULL
AS
-- the points of the customers of the stores the operator may see (loja_usuario)
SELECT [Tipo], [Nome Cliente], [Código Cliente], [Loja], [Telefone], [Pontos], [Pontos Acumulados]
FROM [Clientes]
WHERE ISNULL([Deletado], 0) = 0 AND [Loja] IN (SELECT [loja] FROM [loja_usuario] WHERE [usuario] = @CodigoOperador)
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Proc_Rel_62_TotalRefeicao]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the meals (products, not their parts) sold on account to each customer company, by store;
-- @SelecaoLojas: the screen's store condition on P (e.g. (P.Loja = 1 OR P.Loja = 2))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT L.[Nome Loja], C.[Nome Empresa], P.[Código Produto], P.[Nome Produto], SUM(P.[Quantidade]) AS [Quantidade]
FROM [Produto] P INNER JOIN [Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja]
LEFT OUTER JOIN [Lojas] L ON P.[Loja] = L.[Código Loja]
WHERE P.[Data/Hora Venda] >= @Inicio AND P.[Data/Hora Venda] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND ISNULL(P.[Composição], 0) = 0
GROUP BY L.[Nome Loja], C.[Nome Empresa], P.[Código Produto], P.[Nome Produto]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_8_TaxaFranquia]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- each chosen store's sales of the period (products, not their parts) and its franchise and advertising fees;
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.[Loja] = 1 OR C.[Loja] = 2))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT C.[Loja], L.[Nome Loja], L.[Cidade], L.[Estado],
(SELECT SUM(P1.[Quantidade] * P1.[Preço]) FROM [Produto] P1 WHERE P1.[Loja] = C.[Loja] AND P1.[Data Caixa] >= @Inicio AND P1.[Data Caixa] <= @Fim AND ISNULL(P1.[Composição], 0) = 0) AS [Total Vendido],
CAST(ISNULL(NULLIF(L.[Taxa Franquia], ''''), ''0'') AS decimal(18,4)) AS [Taxa Franquia], CAST(ISNULL(NULLIF(L.[Taxa Propaganda], ''''), ''0'') AS decimal(18,4)) AS [Taxa Propaganda],
CAST(ISNULL(NULLIF(L.[Taxa Franquia], ''''), ''0'') AS decimal(18,4)) + CAST(ISNULL(NULLIF(L.[Taxa Propaganda], ''''), ''0'') AS decimal(18,4)) AS [Total Taxas]
FROM [Produto] C INNER JOIN [Lojas] L ON C.[Loja] = L.[Código Loja]
WHERE C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND ISNULL(C.[Composição], 0) = 0
GROUP BY C.[Loja], L.[Nome Loja], L.[Cidade], L.[Estado], L.[Taxa Franquia], L.[Taxa Propaganda]
ORDER BY L.[Nome Loja]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_34_PontoFranquia]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the points given to the chosen franchise stores in the period; @SelecaoLojas: the screen's store condition on C (e.g. (C.[Código Loja] = 1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT C.[Código Loja], L.[Nome Loja], L.[Cidade], L.[Estado], C.[Data Lançamento], C.[Data Pontuação], C.[Nome Motivo], C.[Quantidade Ponto]
FROM [Pontos Franquia] C LEFT OUTER JOIN [Lojas] L ON C.[Código Loja] = L.[Código Loja]
WHERE C.[Data Pontuação] >= @Inicio AND C.[Data Pontuação] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
ORDER BY L.[Nome Loja], C.[Data Pontuação]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_36_TempoEntrega]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the average delivery times (total, trip, preparation, agreed) by the customers' district, of the delivered orders of the period;
-- @SelecaoLojas: the screen's delivery-type and store condition on Comissões (e.g. Comissões.Entrega=1 and (Comissões.[Loja] = 1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT Clientes.[Bairro] AS [Bairro],
AVG(Comissões.[Tempo Total Entrega]) AS [Entrega Total], AVG(Comissões.[Tempo Entrega]) AS [Entrega Viagem],
AVG(Comissões.[Tempo Entrega] - Comissões.[Tempo Preparo]) AS [Viagem Ida], AVG(Comissões.[Tempo Total Entrega] - Comissões.[Tempo Preparo]) AS [Viagem Ida/Volta],
AVG(Comissões.[Tempo Preparo]) AS [Preparo], AVG(Comissões.[Tempo Combinado]) AS [Combinado], AVG(Comissões.[Tempo Entrega] - Comissões.[Tempo Combinado]) AS [Diferença Real]
FROM [Comissões] INNER JOIN [Clientes] ON Comissões.[Código Cliente] = Clientes.[Código Cliente] AND Comissões.[Loja] = Clientes.[Loja]
WHERE ISNULL(Comissões.[Repique], 0) = 0 AND ISNULL(Comissões.[Retirada Balcão], 0) = 0 AND Comissões.[Tempo Entrega] > 0
AND Comissões.[Data Caixa] >= @Inicio AND Comissões.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
GROUP BY Clientes.[Bairro]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_72_ReducaoZ]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@ApenasManual bit = 0,
@ApenasNaoManual bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the Z readings of the fiscal books in the period, only those typed by hand or only the others;
-- @SelecaoLojas: the screen's store condition (e.g. (Loja = 1 OR Loja = 2))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Loja], [Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Data Operação], [Operador], [Manual], [Contador Z Final] AS [Contador z Final]
FROM [Livros Fiscais]
WHERE [Data Movimento] >= @Inicio AND [Data Movimento] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
AND (@SoManual = 0 OR [Manual] = 1) AND (@SoNaoManual = 0 OR ISNULL([Manual], 0) = 0)
ORDER BY [Loja], [Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Data Operação], [Operador], [Manual], [Contador Z Final]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @SoManual bit, @SoNaoManual bit', @DataInicio, @DataFim, @ApenasManual, @ApenasNaoManual
GO
CREATE PROCEDURE [Proc_Rel_52_ChequeRecebido]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorDataCaixa bit = 1,
@SelecaoLojas varchar(4000) = NULL
AS
-- the cheques the tills received, by the till's day (@PorDataCaixa 1) or by due date (0);
-- @SelecaoLojas: the screen's store condition (e.g. (Loja = 1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Loja], [Data Caixa], [Período], [Nº Caixa], [Nº Cupom], [Valor Total], [Data Vencimento], [Nº Banco], [Nº Cheque], [Telefone], [Nome Cheque], [RG]
FROM [Caixa]
WHERE [Tipo Pagamento] = ''CHEQUE'' AND ((@PorCaixa = 1 AND [Data Caixa] >= @Inicio AND [Data Caixa] <= @Fim) OR (@PorCaixa = 0 AND [Data Vencimento] >= @Inicio AND [Data Vencimento] <= @Fim))
AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
ORDER BY [Data Caixa]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @PorCaixa bit', @DataInicio, @DataFim, @PorDataCaixa
GO
CREATE PROCEDURE [Proc_Rel_29_ConsumoClientes]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@CodigoProduto float = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- what each customer consumed in the period (of one product, or of all with @CodigoProduto empty or 0);
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.Loja = 1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT C.[Código Cliente], C.[Loja Cliente], SUM(C.[Quantidade] * C.[Preço]) AS [Valor], Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.[Pontos], Clientes.[Bairro], Clientes.[Visitas], Clientes.[Tipo]
FROM [Produto] C LEFT OUTER JOIN [Clientes] ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.[Loja Cliente] = Clientes.[Loja]
WHERE C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
AND (ISNULL(@Produto, 0) = 0 OR C.[Código Produto] = @Produto)
GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.[Pontos], Clientes.[Visitas], C.[Loja Cliente], Clientes.[Tipo], Clientes.[Bairro]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @Produto float', @DataInicio, @DataFim, @CodigoProduto
GO
CREATE PROCEDURE [Proc_Rel_33_ConsumoCliente]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@CodigoProduto float = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- who consumed one product in the period, how much and for what value; @SelecaoLojas: the screen's store condition on C
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT Clientes.[Tipo], C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], SUM(C.[Quantidade]) AS [Quantidade], SUM(C.[Quantidade] * C.[Preço]) AS [Valor], Clientes.[Bairro]
FROM [Produto] C LEFT OUTER JOIN [Clientes] ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.[Loja Cliente] = Clientes.[Loja]
WHERE C.[Data Caixa] >= @Inicio AND C.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND C.[Código Produto] = @Produto
GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], Clientes.[Tipo], Clientes.[Bairro]'
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime, @Produto float', @DataInicio, @DataFim, @CodigoProduto
GO
