CREATE TABLE [ScriptRunner Recurso] ([Código] int NOT NULL, [Nome] nvarchar(50))
GO
INSERT INTO [ScriptRunner Recurso] ([Código], [Nome]) VALUES (7, N'recurso')
GO
