CREATE TABLE [Fotos] (
[Código Cliente] int NOT NULL,
[Foto] varbinary(max) NULL,
[Loja] int NOT NULL,
CONSTRAINT [PK_Fotos] PRIMARY KEY ([Código Cliente], [Loja])
)
GO
CREATE PROCEDURE [Fotos_Select]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT [Código Cliente], [Foto], [Loja] FROM [Fotos] WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja
GO
