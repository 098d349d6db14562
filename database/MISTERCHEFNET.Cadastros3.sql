-- The registers' procedures the schema lacked (issue 27), written from their callers: football
-- teams, product identifiers, preparation methods, the store mix on a change of model, employees
-- (master user, password), customers' loyalty points and redemptions, telemarketing surveys,
-- table items (counter, note, price of fractions), INI settings and data cleanings.
CREATE TABLE [Pesquisa Telemarketing] (
[Contador] int IDENTITY(1,1) NOT NULL,
[Código Cliente] int NULL,
[Nota] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Comentário] varchar(255) NULL,
[Data] datetime NULL,
CONSTRAINT [PK_Pesquisa Telemarketing] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Limpeza Dados] (
[Código Cliente] int NULL,
[Data] datetime NULL,
[Data Hora] datetime NULL,
[Técnico] varchar(100) NULL,
[Representante] int NULL,
[Data Inicial] datetime NULL,
[Data Final] datetime NULL,
[Atualizar] bit NULL DEFAULT 0
)
GO
CREATE TABLE [FidelidadeOfertaResgate] (
[GuidVenda] varchar(50) NULL,
[IdOferta] varchar(50) NULL,
[Contador] int NULL,
[PontoTroca] int NULL,
[DescontoTroca] decimal(18,4) NULL,
[ValorTroca] decimal(18,4) NULL
)
GO
CREATE PROCEDURE [TimesFutebol_Inserir]
@NomeTime varchar(100) = NULL,
@Loja int = NULL,
@Data datetime = NULL,
@Operador varchar(100) = NULL
AS
INSERT INTO [TimesFutebol] ([NomeTime], [CodigoLoja], [Código Loja], [DataAtualizacao], [Operador], [Versao])
VALUES (@NomeTime, @Loja, @Loja, @Data, @Operador, 1)
GO
CREATE PROCEDURE [TimesFutebol_Atualizar]
@NomeAnterior varchar(100) = NULL,
@NomeTime varchar(100) = NULL,
@Loja int = NULL,
@Data datetime = NULL,
@Operador varchar(100) = NULL
AS
-- a rename finds the team by the name it was loaded with
UPDATE [TimesFutebol] SET [NomeTime] = @NomeTime, [DataAtualizacao] = @Data, [Operador] = @Operador, [Versao] = ISNULL([Versao], 0) + 1
WHERE [NomeTime] = @NomeAnterior AND [CodigoLoja] = @Loja
GO
CREATE PROCEDURE [TimesFutebol_Excluir]
@NomeTime varchar(100) = NULL,
@Loja int = NULL
AS
DELETE FROM [TimesFutebol] WHERE [NomeTime] = @NomeTime AND [CodigoLoja] = @Loja
GO
CREATE PROCEDURE [PRODUTO_NUMIDENT_UPDATE]
@ID_IDENT int = NULL,
@COD_STATUS int = NULL,
@OPERADOR varchar(100) = NULL,
@COD_IDENT int = NULL
AS
-- the status of an identified unit (0 available, 3 maintenance ...); the identifiers' screen also renumbers it
UPDATE [PRODUTO_NUMIDENT] SET [COD_STATUS] = @COD_STATUS, [OPERADOR] = @OPERADOR, [COD_IDENT] = ISNULL(@COD_IDENT, [COD_IDENT]), [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_IDENT] = @ID_IDENT
GO
CREATE PROCEDURE [Modo_Preparo_Delete]
@CodigoComposto float = NULL,
@Loja int = NULL
AS
DELETE FROM [Modo Preparo] WHERE [Código Produto] = @CodigoComposto AND [Loja] = @Loja
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Alterar]
@COD_LOJA int = NULL,
@COD_CENTRAL int = NULL,
@COD_MODELO_ANTERIOR varchar(50) = NULL
AS
-- the store already holds its new model; a store that sold its previous model's mix keeps it as
-- its own mix (the central store's products of it), to be adjusted for the new model
DECLARE @Mix int
SELECT @Mix = [ID_MIX] FROM [Lojas] WHERE [Código Loja] = @COD_LOJA
IF NOT EXISTS (SELECT 1 FROM [MIX_MODELO_LOJA] WHERE [ID_MIX] = @Mix AND [Código Loja] = @COD_LOJA)
BEGIN
    IF @Mix IS NULL SELECT @Mix = ISNULL(MAX([ID_MIX]), 0) + 1 FROM [MIX_MODELO_LOJA]
    INSERT INTO [MIX_MODELO_LOJA] ([ID_MIX], [Código Loja], [GRUPO], [SUBGRUPO], [Código Produto], [DT_ULTIMA_ATUALIZACAO], [Marcar])
    SELECT @Mix, @COD_LOJA, m.[GRUPO], m.[SUBGRUPO], m.[Código Produto], GETDATE(), 1
    FROM [MIX_MODELO_LOJA] m INNER JOIN [Estoque] e ON e.[Código Produto] = m.[Código Produto] AND e.[Loja] = @COD_CENTRAL
    WHERE m.[Código Loja] IS NULL AND m.[CODIGO_MODELO] = @COD_MODELO_ANTERIOR
    UPDATE [Lojas] SET [ID_MIX] = @Mix WHERE [Código Loja] = @COD_LOJA
END
GO
CREATE PROCEDURE [Funcionarios_Inserir_Registro]
@Codigo int = NULL,
@Nome varchar(100) = NULL,
@Apelido varchar(100) = NULL,
@Empresa varchar(100) = NULL,
@CNPJ varchar(20) = NULL,
@Endereco varchar(255) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(100) = NULL,
@Contato varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@DataPagtoComissao datetime = NULL,
@DataCadastro datetime = NULL,
@DataAlteracao datetime = NULL,
@EnviarEmail bit = NULL,
@EmailAutorizacao varchar(100) = NULL,
@SenhaOperacao varchar(100) = NULL,
@Visualizacao int = NULL,
@Gerente bit = NULL,
@FormaDigitacao varchar(100) = NULL,
@SenhaMateria varchar(100) = NULL,
@Loja int = NULL,
@TodasLojas bit = NULL,
@PermiteSangria int = NULL
AS
-- the master user of a store; [Funcionários] keeps no nickname, company, fax, e-mail, contact,
-- commission date or screen settings, which the master user leaves blank: unused @Apelido
-- @Empresa @CNPJ @Fax @Email @Contato @DataPagtoComissao @EnviarEmail @EmailAutorizacao
-- @Visualizacao @FormaDigitacao @SenhaMateria @TodasLojas @PermiteSangria
INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Endereço], [Cidade], [Estado], [CEP], [Telefone], [Observação],
  [Senha], [Cargo], [Loja], [Habilitado], [Operador], [Data Admissão], [Data Atualização])
VALUES (@Codigo, @Nome, @Endereco, @Cidade, @Estado, @CEP, @Telefone, @Observacao,
  @SenhaOperacao, CASE WHEN @Gerente = 1 THEN 'GERENTE' END, @Loja, 1, @Nome, @DataCadastro, ISNULL(@DataAlteracao, GETDATE()))
GO
CREATE PROCEDURE [Funcionarios_Update_Senha]
@Senha varchar(100) = NULL,
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
UPDATE [Funcionários] SET [Senha] = @Senha, [Data Atualização] = GETDATE() WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cliente_Pontos_Update]
@CodigoCliente int = NULL,
@Loja int = NULL,
@Pontos decimal(18,4) = NULL
AS
-- the points of a sale added to (or, negative, taken from) the customer's balance
UPDATE [Clientes] SET [Pontos] = CONVERT(varchar(100), CONVERT(decimal(18,4), ISNULL(NULLIF([Pontos], ''), '0')) + @Pontos)
WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [OfertaFidelidadeWebResgateInsert]
@GuidVenda varchar(50) = NULL,
@IdOferta varchar(50) = NULL,
@Contador int = NULL,
@PontoTroca int = NULL,
@DescontoTroca decimal(18,4) = NULL,
@ValorTroca decimal(18,4) = NULL
AS
INSERT INTO [FidelidadeOfertaResgate] ([GuidVenda], [IdOferta], [Contador], [PontoTroca], [DescontoTroca], [ValorTroca])
VALUES (@GuidVenda, @IdOferta, @Contador, @PontoTroca, @DescontoTroca, @ValorTroca)
GO
CREATE PROCEDURE [OfertaFidelidadeWebResgateDelete]
@GuidVenda varchar(50) = NULL,
@Contador int = NULL,
@Pedido bit = 0
AS
-- a sale's redemptions: of one item (its counter) or, with counter 0, all of them; an order's
-- (@Pedido 1) are all of its sale's, whatever the counter
DELETE FROM [FidelidadeOfertaResgate] WHERE [GuidVenda] = @GuidVenda AND (@Pedido = 1 OR ISNULL(@Contador, 0) = 0 OR [Contador] = @Contador)
GO
CREATE PROCEDURE [Pesquisa_Telemarketing_Insert]
@CodigoCliente int = NULL,
@Nota decimal(18,4) = NULL,
@Operador varchar(100) = NULL,
@Comentario varchar(255) = NULL
AS
INSERT INTO [Pesquisa Telemarketing] ([Código Cliente], [Nota], [Operador], [Comentário], [Data]) VALUES (@CodigoCliente, @Nota, @Operador, @Comentario, GETDATE())
GO
CREATE PROCEDURE [Contador_Inteiros_Update]
@Mesa int = NULL,
@ContadorAntigo int = NULL,
@ContadorNovo int = NULL
AS
UPDATE [Movimentação] SET [Contador Inteiros] = @ContadorNovo WHERE [MESA] = @Mesa AND [Contador Inteiros] = @ContadorAntigo
GO
CREATE PROCEDURE [Produto_Observacao_Update]
@Mesa int = NULL,
@CodigoProduto float = NULL,
@Contador_Inteiros int = NULL,
@Observacao varchar(255) = NULL
AS
UPDATE [Movimentação] SET [Observação] = @Observacao WHERE [MESA] = @Mesa AND [Código Produto] = @CodigoProduto AND [Contador Inteiros] = @Contador_Inteiros
GO
CREATE PROCEDURE [SetMaiorPrecoVendaFracionada]
@Mesa int = NULL
AS
-- the pieces of each fractioned item of the table (one counter, several products) are charged at
-- the highest of their prices
DECLARE @Maiores TABLE ([Contador Inteiros] int, [Preço] decimal(18,4))
INSERT INTO @Maiores SELECT [Contador Inteiros], MAX([Preço]) FROM [Movimentação] WHERE [MESA] = @Mesa GROUP BY [Contador Inteiros] HAVING COUNT(*) > 1
UPDATE M SET [Preço Original] = ISNULL(M.[Preço Original], M.[Preço]), [Preço] = X.[Preço]
FROM [Movimentação] M INNER JOIN @Maiores X ON X.[Contador Inteiros] = M.[Contador Inteiros]
WHERE M.[MESA] = @Mesa
GO
CREATE PROCEDURE [Configura_Ini_Insert]
@DataOperacao datetime = NULL,
@Grupo varchar(100) = NULL,
@Chave varchar(255) = NULL,
@Valor varchar(255) = NULL,
@Arquivo varchar(255) = NULL
AS
-- a setting to be written to an INI file; [Inteiro] keeps the moment it was asked for
INSERT INTO [Configura Ini] ([Inteiro], [Grupo], [Chave], [Valor], [Arquivo]) VALUES (CONVERT(varchar(100), @DataOperacao, 121), @Grupo, @Chave, @Valor, @Arquivo)
GO
CREATE PROCEDURE [Limpeza_Dados_Insert]
@CodigoCliente int = NULL,
@Data datetime = NULL,
@DataHora datetime = NULL,
@Tecnico varchar(100) = NULL,
@Representante int = NULL,
@DataInicial datetime = NULL,
@DataFinal datetime = NULL,
@Atualizar bit = NULL
AS
INSERT INTO [Limpeza Dados] ([Código Cliente], [Data], [Data Hora], [Técnico], [Representante], [Data Inicial], [Data Final], [Atualizar])
VALUES (@CodigoCliente, @Data, @DataHora, @Tecnico, @Representante, @DataInicial, @DataFinal, @Atualizar)
GO
CREATE PROCEDURE [Fidelidade_Insert]
@DataOperacao datetime = NULL,
@DataCaixa datetime = NULL,
@Loja int = NULL,
@Valor decimal(18,4) = NULL,
@Desconto decimal(18,4) = NULL,
@Cartao float = NULL,
@Cupom int = NULL,
@Caixa int = NULL,
@GravarEmMoviment bit = NULL,
@CodigoCliente varchar(20) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- the loyalty record of a receipt, kept at the register until it is sent to the server
INSERT INTO [Fidelidade Local] ([Data Operação], [Data Caixa], [Loja], [Valor], [Desconto], [Cartão], [Nº Cupom], [Nº Caixa], [Gravar em moviment], [Código Cliente], [GUID])
VALUES (@DataOperacao, @DataCaixa, @Loja, @Valor, @Desconto, @Cartao, @Cupom, @Caixa, @GravarEmMoviment, @CodigoCliente, @GuidVenda)
GO
