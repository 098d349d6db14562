-- The settings program (014_Configuraes, Configuracoes.exe): its screens in the rights register,
-- the administrator's rights on them, an operator with a password (the program's password keypad
-- takes no empty password) and the tables and procedures only this program uses.
INSERT INTO [Funcionarios Cadastro Telas] ([TELA], [MODULO]) VALUES
('CONFIGURAÇÃO GERAL', 'RETAGUARDA'),
('CONFIGURAÇÃO IMPRESSORAS', 'RETAGUARDA'),
('CONFIGURAÇÃO TERMINAIS', 'RETAGUARDA'),
('CONFIGURAÇÃO COMANDAS', 'RETAGUARDA'),
('CONFIGURACOES SAT', 'RETAGUARDA'),
('CADASTRO SETORES VENDA', 'RETAGUARDA')
GO
-- operator 2, password 1 (stored as the program's own CriptografaSelleRio writes it)
INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Senha], [Membro de Perfil], [Loja]) VALUES (2, 'CONFIGURACOES', 'TGCf7PsVLOA=', 0, 1)
GO
INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar])
SELECT 1, [TELA], [MODULO], 1, 1, 1, 1, 1 FROM [Funcionarios Cadastro Telas] WHERE [TELA] IN ('CONFIGURAÇÃO GERAL', 'CONFIGURAÇÃO IMPRESSORAS', 'CONFIGURAÇÃO TERMINAIS', 'CONFIGURAÇÃO COMANDAS', 'CONFIGURACOES SAT', 'CADASTRO SETORES VENDA')
GO
INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar])
SELECT 2, [TELA], [MODULO], 1, 1, 1, 1, 1 FROM [Funcionarios Cadastro Telas] WHERE [TELA] IN ('CONFIGURAÇÃO GERAL', 'CONFIGURAÇÃO IMPRESSORAS', 'CONFIGURAÇÃO TERMINAIS', 'CONFIGURAÇÃO COMANDAS', 'CONFIGURACOES SAT', 'CADASTRO SETORES VENDA')
GO
-- the management reports the fiscal printer prints as "gerencial" (claRelGerencial, Alagoas)
CREATE TABLE [ConfigRelGeren] (
[RegVenda] bit NULL, [MesasAberto] bit NULL, [TransfMesa] bit NULL, [ConfMesa] bit NULL, [IdentPAF] bit NULL,
[FechCaixa] bit NULL, [ContraVale] bit NULL, [ContaAssinada] bit NULL, [CredAssinada] bit NULL, [MeiosPagto] bit NULL,
[CompPagto] bit NULL, [DocsEmergen] bit NULL, [AdmTef] bit NULL, [Cancelamentos] bit NULL, [Gerenciais] bit NULL,
[Informativos] bit NULL, [Producao] bit NULL, [ConfClien] bit NULL, [PedidoVenda] bit NULL
)
GO
-- the e-mail texts by kind (ConteudoEmail: 1 quote, 2 birthday)
CREATE TABLE [CONTEUDO_EMAIL] (
[ID_TIPO] int NOT NULL,
[SUBJECT] varchar(255) NULL,
[BODY] text NULL,
[OPERADOR] varchar(100) NULL,
[DATA_ATUALIZACAO] datetime NULL DEFAULT getdate()
)
GO
CREATE PROCEDURE [CONTEUDO_EMAIL_Filtrar]
@ID_TIPO int
AS
SELECT [ID_TIPO], [SUBJECT], [BODY] FROM [CONTEUDO_EMAIL] WHERE [ID_TIPO] = @ID_TIPO
GO
CREATE PROCEDURE [CONTEUDO_EMAIL_Gravar]
@ID_TIPO int,
@SUBJECT varchar(255),
@BODY text,
@OPERADOR varchar(100)
AS
DELETE FROM [CONTEUDO_EMAIL] WHERE [ID_TIPO] = @ID_TIPO
INSERT INTO [CONTEUDO_EMAIL] ([ID_TIPO], [SUBJECT], [BODY], [OPERADOR], [DATA_ATUALIZACAO]) VALUES (@ID_TIPO, @SUBJECT, @BODY, @OPERADOR, getdate())
GO
-- the tax data of non-fiscal (CNFM) sales, one row
CREATE PROCEDURE [ConfiguracaoDadosFiscaisCNFM_Salvar]
@Aliquota decimal(18,4) = NULL,
@Tributo varchar(100) = NULL,
@CFOP int = NULL,
@CST varchar(3) = NULL,
@CSOSN bit = NULL
AS
DELETE FROM [ConfiguracaoDadosFiscaisCNFM]
INSERT INTO [ConfiguracaoDadosFiscaisCNFM] ([Aliquota], [Tributo], [CFOP], [CST], [CSOSN]) VALUES (@Aliquota, @Tributo, @CFOP, @CST, @CSOSN)
GO
-- which combo discount wins (the position of the settings' combo list), one row
CREATE TABLE [ConfiguracoesCombo] (
[Prioridade] int NULL DEFAULT 0
)
GO
CREATE PROCEDURE [ConfiguracoesComboSalvar]
@Prioridade int = NULL
AS
DELETE FROM [ConfiguracoesCombo]
INSERT INTO [ConfiguracoesCombo] ([Prioridade]) VALUES (@Prioridade)
GO
CREATE PROCEDURE [ConfiguracoesSocioTorcedorSalvar]
@Habilitado bit = NULL,
@GravarLog bit = NULL,
@CaminhoIntegracao varchar(255) = NULL,
@NomeArquivoAssociado varchar(100) = NULL,
@NomeArquivoProduto varchar(100) = NULL,
@ServidorFTP varchar(100) = NULL,
@Porta varchar(10) = NULL,
@Usuario varchar(100) = NULL,
@Senha varchar(255) = NULL,
@CaminhoSaidaIntegracao varchar(255) = NULL
AS
DELETE FROM [ConfiguracoesSocioTorcedor]
INSERT INTO [ConfiguracoesSocioTorcedor] ([Habilitado], [GravarLog], [CaminhoIntegracao], [NomeArquivoAssociado], [NomeArquivoProduto], [ServidorFTP], [Porta], [Usuario], [Senha], [CaminhoSaidaIntegracao])
VALUES (@Habilitado, @GravarLog, @CaminhoIntegracao, @NomeArquivoAssociado, @NomeArquivoProduto, @ServidorFTP, @Porta, @Usuario, @Senha, @CaminhoSaidaIntegracao)
GO
-- the SAT device settings (one row), as FRM_Configuracoes_SAT saves them
CREATE PROCEDURE [ConfiguracoesSat_Gravar]
@CodigoModelo varchar(50) = NULL,
@Modelo varchar(50) = NULL,
@ExibeLogomarca bit = NULL,
@CaminhoBackupExtratos varchar(255) = NULL,
@ApresentarTextoLeiOlhoNoImposto bit = NULL,
@CodigoAtivacao varchar(100) = NULL,
@PerguntarImpressoReduzido bit = NULL,
@CaminhoRetornoExtratos varchar(255) = NULL,
@AmbienteTestes bit = NULL,
@CnpjEmpresaDesenvolvedoraHomologacao varchar(20) = NULL,
@AssinaturaDigitalHomologacao varchar(400) = NULL,
@VersaoLayout varchar(10) = NULL,
@PathLogo varchar(255) = NULL
AS
UPDATE [ConfiguracoesSat] SET [CodigoModelo] = @CodigoModelo, [Modelo] = @Modelo, [ExibeLogomarca] = @ExibeLogomarca, [CaminhoBackupExtratos] = @CaminhoBackupExtratos,
[ApresentarTextoLeiOlhoNoImposto] = @ApresentarTextoLeiOlhoNoImposto, [CodigoAtivacao] = @CodigoAtivacao, [PerguntarImpressoReduzido] = @PerguntarImpressoReduzido,
[CaminhoRetornoExtratos] = @CaminhoRetornoExtratos, [AmbienteTestes] = @AmbienteTestes, [CnpjEmpresaDesenvolvedoraHomologacao] = @CnpjEmpresaDesenvolvedoraHomologacao,
[AssinaturaDigitalHomologacao] = @AssinaturaDigitalHomologacao, [VersaoLayout] = @VersaoLayout, [PathLogo] = @PathLogo
GO
CREATE PROCEDURE [ConfiguracoesSatRede_Gravar]
@TipoInterfaceRede varchar(50) = NULL,
@NomeRedeSemFio varchar(100) = NULL,
@Seguranca varchar(100) = NULL,
@Senha varchar(100) = NULL,
@TipoLan varchar(50) = NULL,
@IP varchar(100) = NULL,
@Mascara varchar(100) = NULL,
@Gateway varchar(100) = NULL,
@DNS1 varchar(100) = NULL,
@DNS2 varchar(100) = NULL
AS
UPDATE [ConfiguracoesSat] SET [TipoInterfaceRede] = @TipoInterfaceRede, [NomeRedeSemFio] = @NomeRedeSemFio, [Seguranca] = @Seguranca, [Senha] = @Senha,
[TipoLan] = @TipoLan, [IP] = @IP, [Mascara] = @Mascara, [Gateway] = @Gateway, [DNS1] = @DNS1, [DNS2] = @DNS2
GO
-- a TEF client's settings: the record of its Id, or a new one (Id 0), which becomes the chosen one
CREATE PROCEDURE [Configuracoes_Tef_Gravar]
@Id int = NULL,
@NomeTef varchar(100) = NULL,
@CodigoLoja varchar(100) = NULL,
@Servidor varchar(100) = NULL,
@NumeroTerminal varchar(100) = NULL,
@NumeroVias int = NULL,
@TefSelecionado bit = NULL,
@Porta varchar(100) = NULL,
@Estabelecimento varchar(100) = NULL,
@Protocolo varchar(100) = NULL,
@HabilitarCieloPremia bit = NULL,
@PermitirCreditoParcelado bit = NULL
AS
IF EXISTS (SELECT [Id] FROM [ConfiguracoesTef] WHERE [Id] = @Id)
UPDATE [ConfiguracoesTef] SET [NomeTef] = @NomeTef, [CodigoLoja] = @CodigoLoja, [Servidor] = @Servidor, [NumeroTerminal] = @NumeroTerminal, [NumeroVias] = @NumeroVias,
[TefSelecionado] = @TefSelecionado, [Porta] = @Porta, [Estabelecimento] = @Estabelecimento, [Protocolo] = @Protocolo, [HabilitarCieloPremia] = @HabilitarCieloPremia,
[PermitirCreditoParcelado] = @PermitirCreditoParcelado WHERE [Id] = @Id
ELSE
INSERT INTO [ConfiguracoesTef] ([NomeTef], [CodigoLoja], [Servidor], [NumeroTerminal], [NumeroVias], [TefSelecionado], [Porta], [Estabelecimento], [Protocolo], [HabilitarCieloPremia], [PermitirCreditoParcelado])
VALUES (@NomeTef, @CodigoLoja, @Servidor, @NumeroTerminal, @NumeroVias, @TefSelecionado, @Porta, @Estabelecimento, @Protocolo, @HabilitarCieloPremia, @PermitirCreditoParcelado)
GO
-- the chosen TEF client
CREATE PROCEDURE [Configuracoes_Tef_Update]
@Id int = NULL
AS
UPDATE [ConfiguracoesTef] SET [TefSelecionado] = CASE WHEN [Id] = @Id THEN 1 ELSE 0 END
GO
-- the printer models and their control codes (0: all)
CREATE PROCEDURE [Impressoras_Select]
@Codigo int = NULL
AS
SELECT * FROM [ImpressorasCodigos] WHERE (@Codigo IS NULL OR @Codigo = 0 OR [Código Impressora] = @Codigo) ORDER BY [Modelo Impressora]
GO
CREATE PROCEDURE [Impressoras_Select_Nome]
@Modelo varchar(100) = NULL
AS
SELECT * FROM [ImpressorasCodigos] WHERE [Modelo Impressora] = @Modelo
GO
-- the terminal IP register by terminal (its first search option) or by IP (a LIKE pattern)
CREATE PROCEDURE [Terminal_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@Busca_Rapida varchar(255) = NULL
AS
IF @Pesquisa LIKE 'C%digo%'
SELECT * FROM [Terminal IP] WHERE CAST([Terminal] AS varchar(20)) = @Busca_Rapida
ELSE
SELECT * FROM [Terminal IP] WHERE [IP] LIKE @Busca_Rapida
GO
-- the TEF clients the settings offer, in the order its TEF tab reads them: the traditional TEF
-- ("Outros", the one chosen), SiTef and Auttar
INSERT INTO [ConfiguracoesTef] ([NomeTef], [TefSelecionado], [NumeroVias], [HabilitarCieloPremia], [PermitirCreditoParcelado]) VALUES ('Outros', 1, 1, 0, 0)
GO
INSERT INTO [ConfiguracoesTef] ([NomeTef], [TefSelecionado], [NumeroVias], [HabilitarCieloPremia], [PermitirCreditoParcelado]) VALUES ('SITEF', 0, 1, 0, 0)
GO
INSERT INTO [ConfiguracoesTef] ([NomeTef], [TefSelecionado], [NumeroVias], [HabilitarCieloPremia], [PermitirCreditoParcelado]) VALUES ('AUTTAR', 0, 1, 0, 0)
GO
-- the sales-order settings (PedidoVenda.GravarConfiguracao), one row
CREATE PROCEDURE [CONFIG_PEDIDO_VENDA_Update]
@PRIORIDADE_NOTA_1 int = NULL,
@PRIORIDADE_NOTA_2 int = NULL,
@PRIORIDADE_NOTA_3 int = NULL,
@PRIORIDADE_NOTA_4 int = NULL,
@CTR_COMODATO_QTD_DIAS_ANTECEDENCIA int = NULL,
@Operador varchar(100) = NULL,
@CobrarTaxaEntregaComoFrete bit = NULL,
@ModalidadeFrete int = NULL
AS
-- unused: @Operador (the table keeps no operator)
DELETE FROM [CONFIG_PEDIDO_VENDA]
INSERT INTO [CONFIG_PEDIDO_VENDA] ([PRIORIDADE_NOTA_1], [PRIORIDADE_NOTA_2], [PRIORIDADE_NOTA_3], [PRIORIDADE_NOTA_4], [CTR_COMODATO_QTD_DIAS_ANTECEDENCIA], [CobrarTaxaEntregaComoFrete], [ModalidadeFrete])
VALUES (@PRIORIDADE_NOTA_1, @PRIORIDADE_NOTA_2, @PRIORIDADE_NOTA_3, @PRIORIDADE_NOTA_4, @CTR_COMODATO_QTD_DIAS_ANTECEDENCIA, @CobrarTaxaEntregaComoFrete, @ModalidadeFrete)
GO
-- the tables each PC copies from the data server to its local database (Controles tab: copy clients)
CREATE TABLE [Tabelas Copiar Local] (
[Tabela] varchar(100) NULL,
[Ultima Atualização] datetime NULL
)
GO
-- the NFC-e series of the NF-e settings row (the settings save it as typed; an empty one is no number)
UPDATE [NFe] SET [NumeroSerie_NFCe] = 1 WHERE [NumeroSerie_NFCe] IS NULL
GO
