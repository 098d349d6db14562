CREATE PROCEDURE [Calendario_Contas_Filtra_Grade]
@DataInicial datetime = NULL,
@DataFinal datetime = NULL,
@Pesquisa varchar(100) = NULL,
@Loja int = NULL,
@Pagamento bit = 0,
@Todos bit = 0
AS
-- unused: @Pesquisa (the only criterion is Data Vencimento)
SELECT [Marcar], [N Controle], [Pagamento], [Data Vencimento], [Credor], [Valor], [N Documento], [Plano de Contas], [Plano de Contas2], [Data Emissão], [Valor Pagamento], [Data Pagamento]
FROM [Contas a Pagar]
WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND [Data Vencimento] >= @DataInicial AND [Data Vencimento] < DATEADD(day, 1, @DataFinal)
AND (@Todos = 1 OR ISNULL([Pagamento], 0) = @Pagamento)
ORDER BY [Data Vencimento], [N Controle]
GO
CREATE PROCEDURE [Calendario_Recebimento_Filtra_Grade]
@DataInicial datetime = NULL,
@DataFinal datetime = NULL,
@Pesquisa varchar(100) = NULL,
@Loja int = NULL,
@Compensado bit = 0,
@Todos bit = 0
AS
SELECT CAST(0 AS bit) AS [Marcar], [N Controle], [Compensado], [Tipo Pagamento], [Data Vencimento], [Valor Total], [Taxa], [Valor Líquido], ([Valor Total] - [Valor Líquido]) AS [Valor Taxa],
[Conta Depósito], [Nome Conta], [Data Caixa], [Nº Caixa], [Nº Fechamento], [Cartão], [Ticket], [Data/Hora Abertura], [Plano Contas 1], [Plano Contas 2], [NumeroDocumentoDebitoAutomatico], [DebitoAutomaticoCancelado]
FROM [Recebimentos]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Data Caixa' AND [Data Caixa] >= @DataInicial AND [Data Caixa] < DATEADD(day, 1, @DataFinal))
  OR (ISNULL(@Pesquisa, '') <> 'Data Caixa' AND [Data Vencimento] >= @DataInicial AND [Data Vencimento] < DATEADD(day, 1, @DataFinal)))
AND (@Todos = 1 OR ISNULL([Compensado], 0) = @Compensado)
ORDER BY [Data Vencimento], [Tipo Pagamento]
GO
CREATE PROCEDURE [Seleciona_Contas_Deposito]
@Loja int = NULL
AS
SELECT [Código Conta], [Nome Conta] FROM [Contas Financeiras] WHERE [Loja] = @Loja ORDER BY [Nome Conta]
GO
CREATE PROCEDURE [Seleciona_Agencia_Conta]
@CodigoConta int = NULL,
@Loja int = NULL
AS
SELECT [Agencia], [Conta Corrente], [Nome Agencia], [Limite] FROM [Contas Financeiras] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Plano_Contas2_Inserir_Registro]
@NomePlano1 varchar(100) = NULL,
@GUID varchar(50) = NULL,
@NomeConta varchar(100) = NULL,
@Operador varchar(100) = NULL,
@NumeroPlano int = NULL,
@PercentualEsperado decimal(18,4) = NULL,
@Vinculado bit = 0
AS
-- @Vinculado 1: the account of plan 2 is linked under the plan 1 account named @NomePlano1
DECLARE @CodigoConta int
DECLARE @CodigoPlano1 int
SELECT @CodigoConta = ISNULL(MAX([Código Conta]), 0) + 1 FROM [Plano de Contas]
IF @Vinculado = 1
SELECT @CodigoPlano1 = MIN([Código Conta]) FROM [Plano de Contas] WHERE [Nome Conta] = @NomePlano1 AND [Número Plano] = 1
INSERT INTO [Plano de Contas] ([Código Conta], [GUID], [Nome Conta], [Operador], [Data Atualização], [Número Plano], [Percentual Esperado], [Plano 1])
VALUES (@CodigoConta, @GUID, @NomeConta, @Operador, GETDATE(), @NumeroPlano, @PercentualEsperado, @CodigoPlano1)
GO
