Imports Xunit

''' <summary>
''' The cash book's procedures (database/, Livro_Caixa_*): an entry dated before the account's later
''' entries takes its place among them and the later entries' balances carry its value.
''' </summary>
Public Class LivroCaixaProcedimentosTests
    Implements IDisposable

    Private Const Conta As String = "977"

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Livro Caixa] WHERE [Código Conta] = " & Conta)
    End Sub

    ' Financeiro ▸ Livro Caixa: a receipt dated between two entries (the calendar's posting) goes
    ' between them, and the later entry's balance includes it
    <Fact>
    Public Sub LancamentoAnteriorTomaSeuLugarESomaNoSaldoSeguinte()
        ' the library's messages (an error, a missing GUID) are closed and kept
        Dim feitos As New List(Of Boolean)
        Dim mensagens = Ambiente.FechandoMensagens(
            Sub()
                feitos.Add(ComCLS.LivroCaixaInserir(Config.ConexaoDados, False, Nothing, "10/12/2026 10:00:00", "10/12/2026", "100", "0", "0", Nothing, Nothing,
                                                     Nothing, False, "ADMINISTRADOR", Conta, "VENDA", Nothing, Nothing, Nothing, "0", Nothing,
                                                     "1", "RECEITAS", "VENDAS", Nothing, False, "100", Nothing, False, Nothing, Nothing, False, False, "10/12/2026"))
                feitos.Add(ComCLS.LivroCaixaInserir(Config.ConexaoDados, False, Nothing, "12/12/2026 10:00:00", "12/12/2026", "0", "30", "0", Nothing, Nothing,
                                                     Nothing, False, "ADMINISTRADOR", Conta, "LUZ", Nothing, Nothing, Nothing, "0", Nothing,
                                                     "1", "DESPESAS", "LUZ", Nothing, False, "30", Nothing, False, Nothing, Nothing, False, False, "12/12/2026"))

                feitos.Add(ComCLS.CalendarioInsertFinanceiro(Config.ConexaoDados, Conta, "1", "11/12/2026", "50", Nothing, "ADMINISTRADOR", "50", "7",
                                                                  "DINHEIRO", "1", "1", "RECEITAS", "VENDAS", "0", "RECEBIMENTO", "11/12/2026 10:00:00", "11/12/2026", Nothing))
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal({True, True, True}, feitos.ToArray())

        Dim grade = Ambiente.Consulta("Execute Livro_Caixa_Carrega_Grade " & Conta & ", 1")
        Assert.Equal({"VENDA", "RECEBIMENTO", "LUZ"}, grade.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Histórico1"))).ToArray())
        Assert.Equal({1, 2, 3}, grade.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Controle"))).ToArray())
        Assert.Equal({100D, 150D, 120D}, grade.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Saldo"))).ToArray())
    End Sub

End Class
