Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class CaixaTests

    <Fact>
    Public Sub CaixaAbertoEFechado()
        Ambiente.Prepara()
        Config.CaixaNumero = "7" ' the register number a passed licence check leaves
        Dim cls As New ClasseFuncoesGerais
        Ambiente.Consulta("DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 7; DELETE FROM [Fechamento de Caixa] WHERE [Nº Caixa] = 7")

        Assert.True(cls.CaixaInsertAbertura(Config.ConexaoDados, "14/12/2026 08:00:00", "0", "150,00", "MARIA", "1", "7", "CAIXA01"))
        Dim abertura As DataRow = Ambiente.Consulta("SELECT * FROM [Abertura Caixa] WHERE [Nº Caixa] = 7").Rows(0)
        Assert.Equal(New Date(2026, 12, 14, 8, 0, 0), abertura("Data/Hora Abertura"))
        Assert.Equal(150D, CDec(abertura("Troco")))
        Assert.Equal("MARIA", abertura("Operador Abertura"))

        Assert.True(cls.CaixaFechamentoInsert(Config.ConexaoDados, "14/12/2026 08:00:00", "MARIA", "0", "150,00", "1",
                                              "14/12/2026 23:30:00", "JOSE", "1.234,50", "1", "1.084,50", "0", "0", "1", "14/12/2026", False, True))
        Dim fechamento As DataRow = Ambiente.Consulta("SELECT * FROM [Fechamento de Caixa] WHERE [Nº Caixa] = 7").Rows(0)
        Assert.Equal(New Date(2026, 12, 14, 23, 30, 0), fechamento("Data/Hora Fechamento"))
        Assert.Equal("JOSE", fechamento("Operador Fechamento"))
        Assert.Equal(1084.5D, CDec(fechamento("Valor Total")))
        Assert.True(CBool(fechamento("Finalizado")))
    End Sub

End Class
