-- the store's Fidelidade Web settings: the loyalty service at this machine (stubs/FidelidadeWeb,
-- which ./start TalraRel runs on 127.0.0.1:8751 with this token); off until the store turns it on
-- in its settings (Configurações ▸ Fidelidade), which update this row
IF NOT EXISTS (SELECT 1 FROM [ConfiguracoesFidelidadeWEB])
INSERT INTO [ConfiguracoesFidelidadeWEB] ([TokenServico], [RedeNome], [DominioId], [LojaIdFidelidade], [AbrirTelaFidelidadeWebAutomaticamente], [DiasParaConsultarPontos], [EnderecoServico], [ExpiracaoPonto], [FatorConversaoPontoCompra], [FidelidadeWeb], [ImprimirSaldo], [PontoDobroSemanaAniversario], [SaldoPontoRecebimento], [TempoChecagemEnvioPontoPendencia])
VALUES ('LOJA1', 'LOJA', 1, 1, 0, 0, 'http://127.0.0.1:8751/Fidelidade.svc', 90, 1, 0, 0, 0, 0, 0)
GO
