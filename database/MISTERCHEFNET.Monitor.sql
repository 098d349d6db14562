-- The kitchen/bar order monitor (064): "Restaurar Último" puts the last finished item of
-- [Monitor] (the highest [Contador Finalização]) back on the monitor, with its units still to make.
CREATE PROCEDURE [dbo].[Imprime_Monitor_Restaurar]

AS

UPDATE [Monitor]
SET [Apagado] = 0,
[Quantidade Produzida] = 0,
[Contador Finalização] = NULL
WHERE [Apagado] = 1 AND [Contador Finalização] = (SELECT MAX([Contador Finalização]) FROM [Monitor] WHERE [Apagado] = 1)
GO
