-- The vendor's support database (MASTERNET, the database the support service's callers sign in to
-- as "masternet"), which 019's support screens (Suporte › Visita Mensal Master: the technician's
-- login, the support call and its detail, solution, visits and the mail to resellers) reach
-- through the consultasmaster service: its users, the companies it serves (with their licence),
-- the option lists of the call form, and the calls.
CREATE TABLE [Versão Master] (
[Versao] varchar(50) NULL
)
GO
CREATE TABLE [Usuarios] (
[Código Funcionário] int IDENTITY(1,1) NOT NULL,
[Nome Funcionário] varchar(100) NULL,
[Login] varchar(50) NULL,
[Senha] varchar(100) NULL,
[Email] varchar(100) NULL,
[Empresa] int NULL,
[Revenda] bit NULL DEFAULT 0,
[Pagamento a vista] bit NULL DEFAULT 0,
[Administrativo] bit NULL DEFAULT 0,
[Comercial] bit NULL DEFAULT 0,
[Tecnico] bit NULL DEFAULT 0,
CONSTRAINT [PK_Usuarios] PRIMARY KEY ([Código Funcionário])
)
GO
CREATE TABLE [Controle Acesso] (
[Código Funcionário] int NULL,
[GUID] varchar(50) NULL,
[Data/Hora] datetime NULL
)
GO
CREATE TABLE [Atendimento Opcoes] (
[Tipo] varchar(50) NULL,
[Modelo] varchar(100) NULL
)
GO
CREATE TABLE [Clientes] (
[Código Empresa] int NOT NULL,
[Nome Fantasia] varchar(100) NULL,
[Licença] varchar(100) NULL,
[Contato] varchar(100) NULL,
[e-mail] varchar(100) NULL,
[Estado] varchar(2) NULL,
[Revenda] bit NULL DEFAULT 0,
[Código Revenda] int NULL,
[Data Visita Suporte] datetime NULL,
[Data Preventiva] datetime NULL,
[Relatorio Mensal] bit NULL DEFAULT 0,
CONSTRAINT [PK_Clientes] PRIMARY KEY ([Código Empresa])
)
GO
CREATE TABLE [Atendimento Suporte] (
[Código Atendimento] int IDENTITY(1,1) NOT NULL,
[Hora Inicio] varchar(20) NULL,
[Cliente] int NULL,
[Representante] int NULL,
[Operador] varchar(100) NULL,
[Tipo Atendimento] varchar(50) NULL,
[Noite] bit NULL DEFAULT 0,
[Hora] varchar(10) NULL,
[GUID] varchar(50) NULL,
[Data Atendimento] datetime NULL,
[Tempo] varchar(20) NULL,
[Hora Fim] varchar(20) NULL,
[Finalizado] bit NULL DEFAULT 0,
[Cancelado] bit NULL DEFAULT 0,
CONSTRAINT [PK_Atendimento Suporte] PRIMARY KEY ([Código Atendimento])
)
GO
CREATE TABLE [Atendimento Detalhado] (
[Código Interno] int IDENTITY(1,1) NOT NULL,
[Código Atendimento] int NULL,
[Código Empresa] int NULL,
[Representante] int NULL,
[Empresa Atendente] int NULL,
[Quem Atendeu] varchar(100) NULL,
[Problema] text NULL,
[Classificação] varchar(100) NULL,
[Prioridade] varchar(1) NULL,
[Versão Problema] varchar(50) NULL,
[Release Problema] varchar(50) NULL,
[Projeto] varchar(100) NULL,
[Módulo] varchar(100) NULL,
[ECF] varchar(100) NULL,
[Impressora Não Fiscal] varchar(100) NULL,
[Mutilserial] varchar(100) NULL,
[Sistema Operacional] varchar(100) NULL,
[Testado com Ultima Versao] bit NULL DEFAULT 0,
[Rede] bit NULL DEFAULT 0,
[Banda Larga] bit NULL DEFAULT 0,
[Access Point] varchar(100) NULL,
[Microterminal] varchar(100) NULL,
[Mutilojas] bit NULL DEFAULT 0,
[Envia Caixa] bit NULL DEFAULT 0,
[Arquivos Solicitados] varchar(255) NULL,
[Previsão] datetime NULL,
[GUID] varchar(50) NULL,
[Pessoa Atendida] varchar(100) NULL,
[Email Resposta] varchar(100) NULL,
[Data Atendimento] datetime NULL,
[Tipo Contato] varchar(50) NULL,
[Resolvido] bit NULL DEFAULT 0,
[Solução] text NULL,
[Quem Resolveu] varchar(100) NULL,
[Data Solução] datetime NULL,
[Versão Solução] varchar(50) NULL,
[Tipo Solução] varchar(100) NULL,
[Abandonado] bit NULL DEFAULT 0,
[Release Solução] varchar(50) NULL,
CONSTRAINT [PK_Atendimento Detalhado] PRIMARY KEY ([Código Interno])
)
GO
CREATE TABLE [Atendimento Informacao] (
[Código Interno] int NULL,
[Código Atendimento] int NULL,
[Data Solicitação] datetime NULL,
[Solicitante] varchar(100) NULL,
[Solicitação] text NULL
)
GO
CREATE TABLE [Atendimento Avaliacao Externa] (
[Código Interno] int NULL,
[Código Atendimento] int NULL,
[Data Solução] datetime NULL,
[Avaliador] varchar(100) NULL,
[Avaliado] varchar(100) NULL,
[Empresa] int NULL,
[Descrição] text NULL,
[Pontos] int NULL
)
GO
CREATE TABLE [Visitas Clientes] (
[Código Empresa] int NULL,
[Data Visita] datetime NULL,
[Hora Visita] datetime NULL,
[Tecnico] varchar(100) NULL,
[Representante] int NULL,
[Código Interno] int NULL,
[Código Atendimento] int NULL
)
GO
CREATE PROCEDURE [VersãoMasterSelect]
AS
SELECT TOP 1 [Versao] FROM [Versão Master]
GO
CREATE PROCEDURE [UsuariosSelect]
@Login varchar(50) = NULL,
@Senha varchar(100) = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário], [Login], [Senha], [Email], [Empresa], [Revenda], [Pagamento a vista], [Administrativo], [Comercial], [Tecnico]
FROM [Usuarios] WHERE [Login] = @Login AND [Senha] = @Senha
GO
CREATE PROCEDURE [ControleAcessoSelect]
@Operador int = NULL
AS
SELECT [Código Funcionário], [GUID], [Data/Hora] FROM [Controle Acesso] WHERE [Código Funcionário] = @Operador
GO
CREATE PROCEDURE [ControleAcessoDelete]
@Operador int = NULL
AS
DELETE FROM [Controle Acesso] WHERE [Código Funcionário] = @Operador
GO
CREATE PROCEDURE [ControleAcessoInsert]
@Operador int = NULL,
@GUID varchar(50) = NULL
AS
INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Data/Hora]) VALUES (@Operador, @GUID, GETDATE())
GO
CREATE PROCEDURE [Atendimento_Suporte_Insert]
@HoraInicio varchar(20) = NULL,
@Cliente int = NULL,
@Representante int = NULL,
@Operador varchar(100) = NULL,
@TipoAtendimento varchar(50) = NULL,
@Noite bit = NULL,
@Hora varchar(10) = NULL,
@GUID varchar(50) = NULL
AS
INSERT INTO [Atendimento Suporte] ([Hora Inicio], [Cliente], [Representante], [Operador], [Tipo Atendimento], [Noite], [Hora], [GUID], [Data Atendimento])
VALUES (@HoraInicio, @Cliente, @Representante, @Operador, @TipoAtendimento, @Noite, @Hora, @GUID, GETDATE())
SELECT SCOPE_IDENTITY() AS [Código Atendimento]
GO
CREATE PROCEDURE [Atendimento_Suporte_Finaliza]
@Atendimento int = NULL,
@Tempo varchar(20) = NULL,
@HoraFim varchar(20) = NULL,
@Cancelado bit = NULL
AS
UPDATE [Atendimento Suporte] SET [Tempo] = @Tempo, [Hora Fim] = @HoraFim, [Cancelado] = @Cancelado, [Finalizado] = 1
WHERE [Código Atendimento] = @Atendimento
GO
CREATE PROCEDURE [Atendimento_Suporte_Seleciona_Pessoa_Atendida]
@Empresa int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário] FROM [Usuarios] WHERE [Empresa] = @Empresa ORDER BY [Nome Funcionário]
GO
CREATE PROCEDURE [Atendimento_Suporte_Seleciona_Registro]
@Codigo int = NULL
AS
SELECT D.*, C.[Nome Fantasia] AS [Empresa], C.[Código Revenda], R.[Nome Fantasia] AS [Revenda]
FROM [Atendimento Detalhado] D LEFT JOIN [Clientes] C ON C.[Código Empresa] = D.[Código Empresa]
LEFT JOIN [Clientes] R ON R.[Código Empresa] = C.[Código Revenda]
WHERE D.[Código Interno] = @Codigo
GO
CREATE PROCEDURE [Atendimento_Detalhado_Insert2]
@Atendimento int = NULL,
@Cliente int = NULL,
@Representante int = NULL,
@Operador varchar(100) = NULL,
@Problema text = NULL,
@Classificacao varchar(100) = NULL,
@Prioridade varchar(1) = NULL,
@Versao varchar(50) = NULL,
@Release varchar(50) = NULL,
@Projeto varchar(100) = NULL,
@Modulo varchar(100) = NULL,
@ModeloECF varchar(100) = NULL,
@Impressora varchar(100) = NULL,
@MultiSerial varchar(100) = NULL,
@SO varchar(100) = NULL,
@TestouUltimaVersao bit = NULL,
@Rede bit = NULL,
@BandaLarga bit = NULL,
@AccessPoint varchar(100) = NULL,
@MT varchar(100) = NULL,
@MultiLojas bit = NULL,
@EnviaCaixa bit = NULL,
@Arquivos varchar(255) = NULL,
@Previsao datetime = NULL,
@GUID varchar(50) = NULL,
@Pessoa varchar(100) = NULL,
@Email varchar(100) = NULL,
@DtAtendimento datetime = NULL,
@TipoContato varchar(50) = NULL,
@Empresa int = NULL
AS
INSERT INTO [Atendimento Detalhado] ([Código Atendimento], [Código Empresa], [Representante], [Quem Atendeu], [Problema], [Classificação], [Prioridade], [Versão Problema], [Release Problema], [Projeto], [Módulo], [ECF], [Impressora Não Fiscal], [Mutilserial], [Sistema Operacional], [Testado com Ultima Versao], [Rede], [Banda Larga], [Access Point], [Microterminal], [Mutilojas], [Envia Caixa], [Arquivos Solicitados], [Previsão], [GUID], [Pessoa Atendida], [Email Resposta], [Data Atendimento], [Tipo Contato], [Empresa Atendente])
VALUES (@Atendimento, @Cliente, @Representante, @Operador, @Problema, @Classificacao, @Prioridade, @Versao, @Release, @Projeto, @Modulo, @ModeloECF, @Impressora, @MultiSerial, @SO, @TestouUltimaVersao, @Rede, @BandaLarga, @AccessPoint, @MT, @MultiLojas, @EnviaCaixa, @Arquivos, @Previsao, @GUID, @Pessoa, @Email, @DtAtendimento, @TipoContato, @Empresa)
SELECT SCOPE_IDENTITY() AS [Código Interno]
GO
CREATE PROCEDURE [Atendimento_Detalhado_Update2]
@Protocolo int = NULL,
@Atendimento int = NULL,
@Cliente int = NULL,
@Operador varchar(100) = NULL,
@Problema text = NULL,
@Classificacao varchar(100) = NULL,
@Prioridade varchar(1) = NULL,
@Versao varchar(50) = NULL,
@Release varchar(50) = NULL,
@Projeto varchar(100) = NULL,
@Modulo varchar(100) = NULL,
@ModeloECF varchar(100) = NULL,
@Impressora varchar(100) = NULL,
@MultiSerial varchar(100) = NULL,
@SO varchar(100) = NULL,
@TestouUltimaVersao bit = NULL,
@Rede bit = NULL,
@BandaLarga bit = NULL,
@AccessPoint varchar(100) = NULL,
@MT varchar(100) = NULL,
@MultiLojas bit = NULL,
@EnviaCaixa bit = NULL,
@Arquivos varchar(255) = NULL,
@Pessoa varchar(100) = NULL,
@Email varchar(100) = NULL,
@TipoContato varchar(50) = NULL
AS
UPDATE [Atendimento Detalhado] SET [Código Atendimento] = @Protocolo, [Código Empresa] = @Cliente, [Quem Atendeu] = @Operador, [Problema] = @Problema, [Classificação] = @Classificacao, [Prioridade] = @Prioridade, [Versão Problema] = @Versao, [Release Problema] = @Release, [Projeto] = @Projeto, [Módulo] = @Modulo, [ECF] = @ModeloECF, [Impressora Não Fiscal] = @Impressora, [Mutilserial] = @MultiSerial, [Sistema Operacional] = @SO, [Testado com Ultima Versao] = @TestouUltimaVersao, [Rede] = @Rede, [Banda Larga] = @BandaLarga, [Access Point] = @AccessPoint, [Microterminal] = @MT, [Mutilojas] = @MultiLojas, [Envia Caixa] = @EnviaCaixa, [Arquivos Solicitados] = @Arquivos, [Pessoa Atendida] = @Pessoa, [Email Resposta] = @Email, [Tipo Contato] = @TipoContato
WHERE [Código Interno] = @Atendimento
GO
CREATE PROCEDURE [Atendimento_Suporte_Maior_Informacao]
@Atendimento int = NULL,
@Protocolo int = NULL,
@DtSolicitacao datetime = NULL,
@Solicitante varchar(100) = NULL,
@Solicitacao text = NULL
AS
INSERT INTO [Atendimento Informacao] ([Código Interno], [Código Atendimento], [Data Solicitação], [Solicitante], [Solicitação])
VALUES (@Atendimento, @Protocolo, @DtSolicitacao, @Solicitante, @Solicitacao)
GO
CREATE PROCEDURE [Atendimento_Avaliacao_Externa_Insert]
@Atendimento int = NULL,
@Protocolo int = NULL,
@DtSolucao datetime = NULL,
@Avaliador varchar(100) = NULL,
@Avaliado varchar(100) = NULL,
@Empresa int = NULL,
@Descricao text = NULL,
@Pontos int = NULL
AS
INSERT INTO [Atendimento Avaliacao Externa] ([Código Interno], [Código Atendimento], [Data Solução], [Avaliador], [Avaliado], [Empresa], [Descrição], [Pontos])
VALUES (@Atendimento, @Protocolo, @DtSolucao, @Avaliador, @Avaliado, @Empresa, @Descricao, @Pontos)
GO
CREATE PROCEDURE [Atendimento_Suporte_Solucao]
@Solucao text = NULL,
@QuemResolveu varchar(100) = NULL,
@DataSolucao datetime = NULL,
@Versao varchar(50) = NULL,
@TipoSolucao varchar(100) = NULL,
@Abandonado bit = NULL,
@Release varchar(50) = NULL,
@Atendimento int = NULL,
@Resolvido bit = NULL
AS
UPDATE [Atendimento Detalhado] SET [Solução] = @Solucao, [Quem Resolveu] = @QuemResolveu, [Data Solução] = @DataSolucao, [Versão Solução] = @Versao, [Tipo Solução] = @TipoSolucao, [Abandonado] = @Abandonado, [Release Solução] = @Release, [Resolvido] = @Resolvido
WHERE [Código Interno] = @Atendimento
GO
CREATE PROCEDURE [Clientes_Update_Visita_Suporte]
@Empresa int = NULL,
@Visita datetime = NULL,
@Preventiva datetime = NULL,
@Relatorio bit = NULL
AS
UPDATE [Clientes] SET [Data Visita Suporte] = @Visita, [Data Preventiva] = @Preventiva, [Relatorio Mensal] = @Relatorio
WHERE [Código Empresa] = @Empresa
GO
CREATE PROCEDURE [Visitas_Clientes_Insert]
@Cliente int = NULL,
@Data datetime = NULL,
@Hora datetime = NULL,
@Tecnico varchar(100) = NULL,
@Representante int = NULL,
@Atendimento int = NULL,
@Protocolo int = NULL
AS
INSERT INTO [Visitas Clientes] ([Código Empresa], [Data Visita], [Hora Visita], [Tecnico], [Representante], [Código Interno], [Código Atendimento])
VALUES (@Cliente, @Data, @Hora, @Tecnico, @Representante, @Atendimento, @Protocolo)
GO
CREATE PROCEDURE [Envio_Email_Seleciona_Revenda]
AS
SELECT CAST(0 AS bit) AS [Marcar], [Código Empresa], [Nome Fantasia], [Estado] FROM [Clientes] WHERE [Revenda] = 1 ORDER BY [Nome Fantasia]
GO
CREATE PROCEDURE [Envio_Email_Seleciona_Revenda_Uma]
@Empresa int = NULL
AS
SELECT CAST(0 AS bit) AS [Marcar], [Código Empresa], [Nome Fantasia], [Estado] FROM [Clientes] WHERE [Código Empresa] = @Empresa
GO
