CREATE TABLE [FTP Servidor] (
[Servidor] varchar(255) NULL,
[Usuario] varchar(100) NULL,
[Senha] varchar(100) NULL,
[Porta] int NULL
)
GO
CREATE PROCEDURE [FTP_Filtrar]
AS
SELECT [Servidor], [Usuario], [Senha], [Porta] FROM [FTP Servidor]
GO
