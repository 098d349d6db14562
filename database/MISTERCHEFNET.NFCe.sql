-- The NFC-e's procedures (012's NotaFiscalNFCe, which the counter's payment calls): the note being
-- sent is logged in [NFCeNaoProcessada] until FiscalManager answers, and the till's NFC-e number in
-- [NFe] is raised once SEFAZ authorised it.
CREATE PROCEDURE [NFCeNaoProcessada_Insert]
@Serie varchar(10) = NULL,
@Numero int = NULL,
@ChaveAcesso varchar(255) = NULL
AS
-- the series, number and access key of a note sent and not yet answered
INSERT INTO [NFCeNaoProcessada] ([Serie], [Numero], [ChaveAcesso]) VALUES (@Serie, @Numero, @ChaveAcesso)
GO
CREATE PROCEDURE [P_Atualizar_Num_NFCe_Atual]
AS
-- the till's last NFC-e number, one up (the next note takes the one after it)
UPDATE [NFe] SET [NumeroNotaAtual_NFCe] = ISNULL([NumeroNotaAtual_NFCe], 0) + 1
GO
