Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class FinanceiroTests

    <Fact>
    Public Sub ContaAPagarLancadaComVencimentoEmDiaUtil()
        Ambiente.Prepara()
        Dim cls As New ClasseFuncoesGerais
        Dim documento As String = "NF " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' due on a Saturday: the weekend rule moves it to Monday
        Assert.True(cls.ContaPagarInsert(Config.ConexaoDados, "MARIA", "14/12/2026", "19/12/2026", "DISTRIBUIDORA SUL", "1.250,40",
                                         "ITAU", documento, False, "", "DESPESAS", "FORNECEDORES", "COMPRA DE BEBIDAS", "1", True,
                                         "0", False, False, "12345678000190", "ISENTO", "SP", "", "1", "", "", "", "", "", "", ""))
        Dim conta As DataRow = Ambiente.Consulta("SELECT * FROM [Contas a Pagar] WHERE [N Documento] = '" & documento & "'").Rows(0)
        Assert.Equal(New Date(2026, 12, 21), conta("Data Vencimento"))
        Assert.Equal(1250.4D, CDec(conta("Valor")))
        Assert.Equal("COMPRA DE BEBIDAS", conta("Histórico1"))
        ' the new entry's control number comes back for the caller
        Assert.Equal(CStr(conta("N Controle")), cls.Retorno1)
    End Sub

End Class
