' Result codes for calls to the loyalty points service, numbered 1 to 22 and grouped by operation:
' single and batch posting, balance query, redemption, reversal, and store data update. After
' these come aliases and the value 23. An alias is the same integer as its target, so comparing
' against either name gives the same result.
Namespace ClassesMisterChefNet.FidelidadeWebClasses
Public Enum TipoRetornoEnum
    ''' <summary>
    ''' Every value is set explicitly, and 1 to 22 are all distinct, so only the aliases below share
    ''' numbers.
    ''' </summary>
    LancamentoSimples_SucessoNoRecebimento = 1
    LancamentoSimples_FalhaNoRecebimento = 2
    LancamentoEmLotes_SucessoNoRecebimento = 3
    LancamentoEmLotes_SucessoParcialmente_ExistemRegistrosComFalha = 4
    LancamentoEmLotes_FalhaNoRecebimento_ErroNaGravacaoNoBD = 5
    LancamentoEmLotes_FalhaNoRecebimento_LancamentoDuplicadoNoBD = 6
    LancamentoEmLotes_FalhaNoRecebimento_FalhaGeralDeProcessamento = 7
    LancamentoEmLotes_FalhaNoRecebimento_TodosRegistrosComProblema = 8
    ConsultarSaldo_Sucesso = 9
    ConsultarSaldo_Falha = 10
    ResgatarSaldo_Sucesso = 11
    ResgatarSaldo_Falha_SaldoIndisponivel = 12
    ResgatarSaldo_Falha_ClienteNaoCadastrado = 13
    ResgatarSaldo_Falha_ErroNaGravacaoNoBD = 14
    ResgatarSaldo_Falha_ErroAoConsultarSaldo = 15
    EstornarLancamento_Sucesso = 16
    EstornarLancamento_Falha_PontosJaResgatado = 17
    EstornarLancamento_Falha_PontosVencidos = 18
    EstornarLancamento_Falha_ProblemasNaExecucao = 19
    EstornarLancamento_Falha_NaoPossuiPontosLancados = 20
    AtualizarDadosLoja_Sucesso = 21
    AtualizarDadosLoja_FalhaNaGravacao = 22
    ' the reversal outcomes under the names the sale screens test them by
    EstornoPontoComSucesso = EstornarLancamento_Sucesso
    ''' <summary>
    ''' Several names share the values 16, 17 and 18, so ToString on one of these returns only one
    ''' of its names. Tests should therefore compare values, not text.
    ''' </summary>
    Estorno_Pontos_Realizado_Com_Sucesso = EstornarLancamento_Sucesso
    ProcessadoSucesso = EstornarLancamento_Sucesso
    PontosEstornado = EstornarLancamento_Sucesso
    ResgatarPontoFalha_PontosResgatadas = EstornarLancamento_Falha_PontosJaResgatado
    Estorno_Pontos_Pontos_Ja_Utilizado = EstornarLancamento_Falha_PontosJaResgatado
    PontosResgatados = EstornarLancamento_Falha_PontosJaResgatado
    PontoResgatado = EstornarLancamento_Falha_PontosJaResgatado
    ResgatarPontoFalha_PontosVencidos = EstornarLancamento_Falha_PontosVencidos
    Estorno_Pontos_Pontos_Vencido = EstornarLancamento_Falha_PontosVencidos
    PontosVencidos = EstornarLancamento_Falha_PontosVencidos
    PontoVencido = EstornarLancamento_Falha_PontosVencidos
    ' the service could not be reached: the reversal goes to the resend queue
    ResgatarPontoFalha_VendaMigradaFilaEnvio = 23
    ''' <summary>
    ''' This name and the next two also equal 23, as does the line above. The value lies outside the
    ''' 1 to 22 range used by the operation codes.
    ''' </summary>
    Estorno_Pontos_Enviado_Para_Fila_Envio = 23
    EnviarParaFilaReenvio = 23
    ErroFalhaAoEnviar = 23
End Enum
End Namespace
