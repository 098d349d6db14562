CREATE TABLE [Estoque Terminais] (
[Contador] int IDENTITY(1,1) NOT NULL,
[Loja] int NOT NULL,
[Terminal] int NULL,
[Local Produção] varchar(100) NULL,
[Código Estoque] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL,
CONSTRAINT [PK_Estoque Terminais] PRIMARY KEY ([Contador])
)
GO
CREATE PROCEDURE [Cartoes_Credito_Inserir_Registro]
@GUID varchar(50) = NULL,
@NomeCartao varchar(100) = NULL,
@Operador varchar(100) = NULL,
@NumeroDias int = NULL,
@Desconto decimal(18,4) = NULL,
@FecharDataCaixa bit = NULL,
@Loja int = NULL,
@TipoCartao varchar(100) = NULL,
@Operadora varchar(100) = NULL,
@OperadoraCartao decimal(18,4) = NULL
AS
DECLARE @CodigoCartao decimal(18,4)
SELECT @CodigoCartao = ISNULL(MAX([Código Cartão]), 0) + 1 FROM [Cartões Crédito] WHERE [Loja] = @Loja
INSERT INTO [Cartões Crédito] ([GUID], [Código Cartão], [Nome Cartão], [Operador], [Data Atualização], [No Dias], [Desconto], [Fechar Data Caixa], [Loja], [Tipo Cartão], [Operadora], [OperadoraCartao])
VALUES (@GUID, @CodigoCartao, @NomeCartao, @Operador, GETDATE(), @NumeroDias, @Desconto, @FecharDataCaixa, @Loja, @TipoCartao, @Operadora, @OperadoraCartao)
GO
