Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class FidelidadeTests

    <Fact>
    Public Sub PontosDoCliente()
        Ambiente.Prepara()
        Dim codigo As String = Ambiente.Consulta("INSERT INTO [Clientes] ([Pontos]) VALUES ('150'); SELECT MAX([Código]) FROM [Clientes]").Rows(0)(0).ToString()
        Dim bd As New Fidelidade.LoyaltyDatabase
        Assert.True(bd.ConsultaPt(Config.ConexaoDados, codigo, False))
        Assert.Equal("150", bd.clPontoFidelidade)
        Assert.False(bd.ConsultaPt(Config.ConexaoDados, "abc", False))
        Assert.Equal("0", bd.clPontoFidelidade)
    End Sub

End Class
