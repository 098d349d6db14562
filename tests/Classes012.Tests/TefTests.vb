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

    ' a card refused (status 5 in 009-000) whose answer still carries a slip and a message is not
    ' taken as approved
    <Fact>
    Public Sub TefNegadoComComprovanteNaoAprova()
        Ambiente.Prepara()
        If Directory.Exists("C:/TEF_DIAL") Then Directory.Delete("C:/TEF_DIAL", True)
        Directory.CreateDirectory("C:/TEF_DIAL/resp")
        File.WriteAllText("C:/TEF_DIAL/resp/intpos.001", "000-000 = CRT" & vbCrLf & "001-000 = 12" & vbCrLf & "009-000 = 5" & vbCrLf &
                          "028-000 = 1" & vbCrLf & "029-001 = TRANSACAO NEGADA" & vbCrLf & "030-000 = TRANSACAO NEGADA" & vbCrLf & "999-999 = 0" & vbCrLf)
        Dim tef As New ClasseTEF
        Assert.True(tef.Grava_Tef("GPDiscado"))
        Assert.False(tef.Verifica_Aprovacao_TEF("GPDiscado"))
    End Sub

End Class
