CREATE TABLE [Produtos Desconto] (
[Código Desconto] decimal(18,4) NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL
)
GO
CREATE TABLE [NCM] (
[NCM] varchar(10) NOT NULL,
[DESCRICAO] varchar(500) NULL,
CONSTRAINT [PK_NCM] PRIMARY KEY ([NCM])
)
GO
CREATE TABLE [NaturezaReceita] (
[CodigoNatureza] int NOT NULL,
[DESCRICAO] varchar(500) NULL,
[CstPisCofins] varchar(10) NULL,
[TabelaSpedContribuicoes] varchar(20) NULL
)
GO
CREATE TABLE [CodServicoAbrasf] (
[Codigo] varchar(10) NOT NULL,
[DESCRICAO] varchar(500) NULL,
CONSTRAINT [PK_CodServicoAbrasf] PRIMARY KEY ([Codigo])
)
GO
CREATE TABLE [IndicadorExigibilidadeISS] (
[Codigo] int NOT NULL,
[DESCRICAO] varchar(100) NULL,
CONSTRAINT [PK_IndicadorExigibilidadeISS] PRIMARY KEY ([Codigo])
)
GO
CREATE TABLE [NaturezaOperacaoISSQN] (
[Codigo] int NOT NULL,
[DESCRICAO] varchar(100) NULL,
CONSTRAINT [PK_NaturezaOperacaoISSQN] PRIMARY KEY ([Codigo])
)
GO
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
-- the states (UF) with their IBGE codes, which the registers' state combos list
INSERT INTO [IBGE UF] ([Codigo IBGE], [Sigla UF], [NOME UF]) VALUES
(12, 'AC', 'ACRE'),
(27, 'AL', 'ALAGOAS'),
(16, 'AP', 'AMAPÁ'),
(13, 'AM', 'AMAZONAS'),
(29, 'BA', 'BAHIA'),
(23, 'CE', 'CEARÁ'),
(53, 'DF', 'DISTRITO FEDERAL'),
(32, 'ES', 'ESPÍRITO SANTO'),
(52, 'GO', 'GOIÁS'),
(21, 'MA', 'MARANHÃO'),
(51, 'MT', 'MATO GROSSO'),
(50, 'MS', 'MATO GROSSO DO SUL'),
(31, 'MG', 'MINAS GERAIS'),
(15, 'PA', 'PARÁ'),
(25, 'PB', 'PARAÍBA'),
(41, 'PR', 'PARANÁ'),
(26, 'PE', 'PERNAMBUCO'),
(22, 'PI', 'PIAUÍ'),
(33, 'RJ', 'RIO DE JANEIRO'),
(24, 'RN', 'RIO GRANDE DO NORTE'),
(43, 'RS', 'RIO GRANDE DO SUL'),
(11, 'RO', 'RONDÔNIA'),
(14, 'RR', 'RORAIMA'),
(42, 'SC', 'SANTA CATARINA'),
(35, 'SP', 'SÃO PAULO'),
(28, 'SE', 'SERGIPE'),
(17, 'TO', 'TOCANTINS')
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
CREATE PROCEDURE [Unidades_Update]
@Codigo int = NULL,
@Descricao varchar(255) = NULL
AS
UPDATE [Unidades] SET [descricao] = @Descricao WHERE [id] = @Codigo
GO
CREATE PROCEDURE [Bloqueia_Desbloqueia_Cliente]
@CodigoCliente int = NULL,
@Loja int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Bloquear bit = NULL,
@Motivo varchar(255) = NULL
AS
UPDATE [Clientes] SET [Não aceitar Pendura] = @Bloquear, [Observação Bloqueio] = @Motivo, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador
WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Bloqueia_Desbloqueia_Conta_Assinada]
@CodigoCliente int = NULL,
@Loja int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Bloquear bit = NULL
AS
UPDATE [Clientes] SET [Não aceitar Pendura] = @Bloquear, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador
WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @Loja
GO
