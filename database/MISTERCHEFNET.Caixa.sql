CREATE PROCEDURE [Retirada_Verifica_Saldo]
@TipoPagamento varchar(100) = NULL,
@CaixaNumero int = NULL
AS
-- what the till holds in one form of payment since its open opening: received ([Recebimentos]) less withdrawn
-- ([Sangrias Local]); cash adds the opening's float (as Sangria_Verifica_Saldo counts it)
DECLARE @Abertura datetime
DECLARE @Troco decimal(18,4)
DECLARE @Recebido decimal(18,4)
DECLARE @Retirado decimal(18,4)
SELECT @Abertura = MIN([Data/Hora Abertura]), @Troco = ISNULL(SUM([Troco]), 0) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL AND ([Nº Caixa] = @CaixaNumero OR [Nº Caixa] IS NULL)
IF @TipoPagamento <> 'DINHEIRO' SET @Troco = 0
SELECT @Recebido = ISNULL(SUM([Valor Líquido]), 0) FROM [Recebimentos] WHERE [Tipo Pagamento] = @TipoPagamento AND [Data] >= @Abertura AND ([Nº Caixa] = @CaixaNumero OR [Nº Caixa] IS NULL)
SELECT @Retirado = ISNULL(SUM([Valor]), 0) FROM [Sangrias Local] WHERE [Tipo Pagamento] = @TipoPagamento AND ([Nº Caixa] = @CaixaNumero OR [Nº Caixa] IS NULL)
SELECT @Troco + @Recebido - @Retirado AS [Saldo Caixa]
GO
CREATE PROCEDURE [Livro_Caixa_Update_Controle]
@Controle int = NULL,
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- makes room at @Controle for an entry dated before the later ones: they move one place on
UPDATE [Livro Caixa] SET [Controle] = [Controle] + 1 WHERE [Controle] >= @Controle AND [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contra_Vale_Inserir]
@DataHora datetime = NULL,
@Operador varchar(255) = NULL,
@Valor decimal(18,4) = NULL,
@Periodo varchar(100) = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Entrega bit = NULL,
@Cupom int = NULL,
@Caixa int = NULL,
@DeliveryLive bit = NULL,
@GuidNfe varchar(50) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- a change voucher the till issued (the closing moves it to [Contra Vales Emitidos])
INSERT INTO [Contra Vales Emitidos Local] ([Data/Hora], [Operador], [Valor], [Período], [Data Caixa], [Loja], [Entrega], [Nº Cupom], [Nº Caixa], [Delivery Live], [GuidNfe], [GuidVenda])
VALUES (@DataHora, @Operador, @Valor, @Periodo, @DataCaixa, @Loja, @Entrega, @Cupom, @Caixa, @DeliveryLive, @GuidNfe, @GuidVenda)
GO
