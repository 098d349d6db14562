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
-- a row under its GUID and returns the number the row was given
CREATE TABLE [Numeração Compras] (
[Número Pedido] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Numeração Cotação] (
[Código Cotação] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Numeração Transferência] (
[Código Transferência Estoques] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Numeração Inventário] (
[Código Inventario] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Numeração Pedido Entregue] (
[Número Pedido Entregue] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL
)
GO
CREATE PROCEDURE [ComprasGeraNumero]
@NewGuid varchar(50) = NULL
AS
INSERT INTO [Numeração Compras] ([GUID]) VALUES (@NewGuid)
SELECT [Número Pedido] FROM [Numeração Compras] WHERE [GUID] = @NewGuid
GO
CREATE PROCEDURE [CotacaoGeraNumero]
@NewGuid varchar(50) = NULL
AS
INSERT INTO [Numeração Cotação] ([GUID]) VALUES (@NewGuid)
SELECT [Código Cotação] FROM [Numeração Cotação] WHERE [GUID] = @NewGuid
GO
CREATE PROCEDURE [TransferenciaGeraNumero]
@NewGuid varchar(50) = NULL
AS
INSERT INTO [Numeração Transferência] ([GUID]) VALUES (@NewGuid)
SELECT [Código Transferência Estoques] FROM [Numeração Transferência] WHERE [GUID] = @NewGuid
GO
