CREATE PROCEDURE [Retirada_Verifica_Saldo]
@TipoPagamento varchar(100) = NULL,
@CaixaNumero int = NULL
AS
-- what the till holds in one form of payment: received less withdrawn (cash adds the opening's change)
DECLARE @Troco decimal(18,4)
DECLARE @Recebido decimal(18,4)
DECLARE @Retirado decimal(18,4)
SELECT @Troco = ISNULL(SUM([Troco]), 0) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL AND [Nº Caixa] = @CaixaNumero AND @TipoPagamento = 'DINHEIRO'
SELECT @Recebido = ISNULL(SUM([valor total]), 0) FROM [Caixa Local] WHERE [tipo pagamento] = @TipoPagamento AND ISNULL([sangria], 0) = 0 AND (ISNULL([nº caixa], '') = '' OR [nº caixa] = CAST(@CaixaNumero AS varchar(100)))
SELECT @Retirado = ISNULL(SUM([Valor]), 0) FROM [Sangrias Local] WHERE [Tipo Pagamento] = @TipoPagamento AND (@CaixaNumero IS NULL OR [Nº Caixa] = @CaixaNumero)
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
