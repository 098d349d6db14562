-- Stock, purchasing and finance (054's Produtos and Financeiro menus): the procedures their screens
-- execute that MISTERCHEFNET.sql lacks, and the rows they need before they open.
-- The SPED freight indicator (register C100, field IND_FRT) the goods receipt's "Frete por Conta" lists
INSERT INTO [Vigencia_Campos_SPED] ([Registro], [Campo], [Vigencia], [VALOR], [Descricao]) VALUES ('C100', 'IND_FRT', '2012-01-01', 0, '0-Por conta do remetente (CIF)')
INSERT INTO [Vigencia_Campos_SPED] ([Registro], [Campo], [Vigencia], [VALOR], [Descricao]) VALUES ('C100', 'IND_FRT', '2012-01-01', 1, '1-Por conta do destinatário (FOB)')
INSERT INTO [Vigencia_Campos_SPED] ([Registro], [Campo], [Vigencia], [VALOR], [Descricao]) VALUES ('C100', 'IND_FRT', '2012-01-01', 2, '2-Por conta de terceiros')
INSERT INTO [Vigencia_Campos_SPED] ([Registro], [Campo], [Vigencia], [VALOR], [Descricao]) VALUES ('C100', 'IND_FRT', '2012-01-01', 9, '9-Sem ocorrência de transporte')
GO
-- The hour from which a purchase, sale or count generates last month's SPED inventory (the goods
-- receipt reads it for each item it posts)
UPDATE [Configurações Controles] SET [hora_inicio_inventario_SPED] = '1900-01-01 08:00:00' WHERE [hora_inicio_inventario_SPED] IS NULL
GO
-- The numbers the purchase, quotation and transfer screens ask for with a new GUID: each call adds
-- a row under its GUID and returns the number the row was given (as [Inventario Numeros] does)
CREATE TABLE [Compras Numeros] (
[Número Pedido] int IDENTITY(1,1) NOT NULL,
[Guid] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE TABLE [Cotacao Numeros] (
[Código Cotação] int IDENTITY(1,1) NOT NULL,
[Guid] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE TABLE [Transferencia Numeros] (
[Código Transferência Estoques] int IDENTITY(1,1) NOT NULL,
[Guid] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE TABLE [Pedido Entregue Numeros] (
[Número Pedido Entregue] int IDENTITY(1,1) NOT NULL,
[Guid] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE PROCEDURE [ComprasGeraNumero]
@Guid varchar(50) = NULL
AS
INSERT INTO [Compras Numeros] ([Guid], [Data]) VALUES (@Guid, GETDATE())
SELECT [Número Pedido] FROM [Compras Numeros] WHERE [Guid] = @Guid
GO
CREATE PROCEDURE [CotacaoGeraNumero]
@Guid varchar(50) = NULL
AS
INSERT INTO [Cotacao Numeros] ([Guid], [Data]) VALUES (@Guid, GETDATE())
SELECT [Código Cotação] FROM [Cotacao Numeros] WHERE [Guid] = @Guid
GO
CREATE PROCEDURE [TransferenciaGeraNumero]
@Guid varchar(50) = NULL
AS
INSERT INTO [Transferencia Numeros] ([Guid], [Data]) VALUES (@Guid, GETDATE())
SELECT [Código Transferência Estoques] FROM [Transferencia Numeros] WHERE [Guid] = @Guid
GO
-- Automatic debit: each remittance file generated is kept whole, and its id goes back to the
-- remittance control rows it carries
CREATE PROCEDURE [BackupArquivoRemessa_INSERT]
@NomeArquivo varchar(255) = NULL,
@TextoArquivo text = NULL
AS
INSERT INTO [BackupArquivoRemessa] ([NomeArquivo], [TextoArquivo]) VALUES (@NomeArquivo, @TextoArquivo)
SELECT MAX([Id]) FROM [BackupArquivoRemessa] WHERE CAST([NomeArquivo] AS varchar(255)) = @NomeArquivo
GO
-- The reasons the stores issue offers (its list opens on the first; a till's waste write-off
-- takes DESPERDÍCIO, the second)
INSERT INTO [Motivo Almoxarifado] ([Motivo]) VALUES ('CONSUMO INTERNO')
INSERT INTO [Motivo Almoxarifado] ([Motivo]) VALUES ('DESPERDÍCIO')
GO
-- Receivables calendar: compensating a receipt, and the change of its fee, due date or account
CREATE PROCEDURE [Calendario_Recebimento_Compensar]
@Controle int = NULL,
@Loja int = NULL,
@Compensado bit = NULL,
@Operador varchar(100) = NULL,
@DataCompensacao datetime = NULL
AS
-- unused: @Operador @DataCompensacao ([Recebimentos] keeps who sold and when, not who compensated; the cash-book entry keeps them)
UPDATE [Recebimentos] SET [Compensado] = @Compensado WHERE [N Controle] = @Controle AND [Loja] = @Loja
GO
CREATE PROCEDURE [Calendario_Recebimento_Update]
@Controle int = NULL,
@Loja int = NULL,
@DataCaixa datetime = NULL,
@Caixa int = NULL,
@Fechamento int = NULL,
@TipoPagamento varchar(100) = NULL,
@Compensado bit = NULL,
@Operador varchar(100) = NULL,
@ContaDeposito int = NULL,
@DataVencimento datetime = NULL,
@ValorLiquido decimal(18,4) = NULL,
@TaxaAntiga decimal(18,4) = NULL,
@Taxa decimal(18,4) = NULL,
@DataAlteracao datetime = NULL
AS
-- unused: @DataCaixa @Caixa @Fechamento @TipoPagamento (the receipt is found by its control number and store), @Operador @TaxaAntiga @DataAlteracao (no change log is kept)
UPDATE [Recebimentos] SET [Compensado] = @Compensado, [Conta Depósito] = @ContaDeposito,
[Nome Conta] = (SELECT TOP 1 [Nome Conta] FROM [Contas Financeiras] WHERE [Código Conta] = @ContaDeposito AND [Loja] = @Loja),
[Data Vencimento] = @DataVencimento, [Valor Líquido] = @ValorLiquido, [Taxa] = @Taxa
WHERE [N Controle] = @Controle AND [Loja] = @Loja
GO
