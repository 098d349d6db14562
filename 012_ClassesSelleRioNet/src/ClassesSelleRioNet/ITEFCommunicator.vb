' Contract for a TEF handler: payment, pending-check and administration return
' ResultadoTransacaoTEF, while status, confirm and cancel return Boolean.
Namespace ClassesMisterChefNet
Public Interface ITEFCommunicator
    Function EfetuarPagamento(ByVal transacao As TransacaoTEF) As ResultadoTransacaoTEF
    Function VerificarStatusGerenciadorTEF() As Boolean
    Function ConcluirTransacaoPendente() As Boolean
    Function AnularTransacaoPendente() As Boolean
    Function VerificarPendencias() As ResultadoTransacaoTEF
    Function IniciarAdministradorTEF() As ResultadoTransacaoTEF
End Interface
End Namespace
