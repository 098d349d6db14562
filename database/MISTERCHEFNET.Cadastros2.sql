-- The registers' procedures the Cadastros screens call and the schema lacked (issue 27)
CREATE PROCEDURE [Cadastro_Ruas_Update_Registro]
@Bairro varchar(100) = NULL,
@CEP varchar(10) = NULL,
@NomeRua varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Tipo varchar(100) = NULL,
@UF varchar(2) = NULL,
@TaxaEntrega decimal(18,4) = NULL,
@Observacao varchar(255) = NULL,
@Operador varchar(100) = NULL,
@Contador int = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEUF varchar(2) = NULL
AS
UPDATE [Cadastro Ruas] SET [BAIRRO] = @Bairro, [CEP] = @CEP, [NOME_RUA] = @NomeRua, [CIDADE] = @Cidade, [TIPO] = @Tipo, [UF] = @UF,
  [Taxa de Entrega] = @TaxaEntrega, [Observação] = @Observacao, [Operador] = @Operador, [IBGE Cidade] = @IBGECidade, [IBGE UF] = @IBGEUF
WHERE [Contador] = @Contador
GO
