-- BDNet (009_AjustaBD): the version of the database this schema describes, which BDNet reads from
-- [Configurações Geral].[Versão Sistema] (ClasseFuncoesGerais.VersaoBD) to choose the scripts it
-- runs: the schema in this folder is the one of the suite's version 01.74 (claVersao).
UPDATE [Configurações Geral] SET [Versão Sistema] = '01.74' WHERE [Versão Sistema] IS NULL
GO
