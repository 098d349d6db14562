' Holds the settings for a file-based TEF exchange: the directories and full file names for
' requests and replies, the terminal, the manager application's location, the number of receipt
' copies and two behaviour flags.
Namespace ClassesMisterChefNet
Public Class ConfiguracaoTEF
    Public Property DiretorioRaizComunicaoTEF As String
    Public Property DiretorioRequisicao As String
    Public Property DiretorioRetorno As String
    Public Property Terminal As String
    Public Property QuantidadeVias As Integer
    Public Property DiretorioAplicativoGerenciador As String
    Public Property NomeAplicativoGerenciador As String
    Public Property NomeCompletoArquivoPadraoSolicitacao As String
    Public Property NomeCompletoArquivoPadraoRetorno As String
    Public Property NomeCompletoAplicativoGerenciador As String
    Public Property Homologacao As Boolean
    Public Property PermiteCreditoParcelado As Boolean
End Class
End Namespace
