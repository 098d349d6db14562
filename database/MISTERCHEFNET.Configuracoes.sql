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
