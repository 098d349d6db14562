Imports System.IO
Imports ClassesMisterChefNet
Imports Xunit

''' <summary>
''' The card payments through TEF against the TEF manager's stand-in (stubs/Tef) on the
''' exchange folder the default [TEF Padrao] settings name (PayGo, C:\TEF_DIAL\).
''' </summary>
Public Class TefTests

    ' The TEF's approval and confirmation run in TalraRel.Tests' TefTests (the counter sale paid by
    ' card); here the refusal: a request with no amount is declined by the manager, its message is
    ' shown and nothing is left pending, neither at the manager nor in the stored answer
    <Fact>
    Public Sub TefRecusadoMostraMensagemDoGerenciador()
        Ambiente.Prepara()
        If Directory.Exists("C:/TEF_DIAL") Then Directory.Delete("C:/TEF_DIAL", True)
        Dim resultado As ResultadoTransacaoTEF = Nothing
        Dim mensagens As List(Of String)
        Using gerenciador As New Tef.GerenciadorTef("C:/TEF_DIAL")
            mensagens = Ambiente.FechandoMensagens(Sub() resultado = TEFFactory.GetInstance().EfetuarPagamento(New TransacaoTEF With {.NumeroCupom = "7", .Operacao = "CRÉDITO", .ValorOperacao = 0D, .ValorConta = 10D}))
            Assert.Empty(gerenciador.Transacoes())
        End Using
        Assert.Null(resultado)
        Assert.Contains(mensagens, Function(m) m.Contains("TRANSACAO NEGADA - VALOR NAO INFORMADO"))
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Retorno TEF]").Rows.Count)
        Assert.False(File.Exists("C:/TEF_DIAL/resp/intpos.001"))
    End Sub

End Class
