Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class EstoqueTests

    <Fact>
    Public Sub InventarioContadoEmUnidadeDeCompra()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 501; DELETE FROM [Inventario] WHERE [Código Produto] = 501; DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] = 501; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Produto], [Loja], [Quantidade Estoque]) VALUES (501, 'REFRIGERANTE LATA', 1, 10)")
        Dim cls As New ClasseFuncoesGerais
        ' 3 boxes counted, 12 cans each: the stock becomes 36 cans
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Assert.True(cls.InventarioInsertProduto(Config.ConexaoDados, "501", "REFRIGERANTE LATA", "3", "10", "-7", "4,50", "MARIA", "14/12/2026",
                                                                                              "I", "1", "1", "CONTAGEM", "0", "4,50", "12", False, "14/12/2026 10:00:00", True, "CX")))
        Assert.Empty(mensagens)
        Assert.Equal(36D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = 501 AND [Loja] = 1").Rows(0)(0)))
        Assert.Equal(36D, CDec(Ambiente.Consulta("SELECT [Quantidade Contada] FROM [Inventario] WHERE [Código Produto] = 501").Rows(0)(0)))
        ' the stock movement history keeps the count before and after
        Dim historico As DataRow = Ambiente.Consulta("SELECT * FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] = 501").Rows(0)
        Assert.Equal(10D, CDec(historico("QuantidadeAnterior")))
        Assert.Equal(36D, CDec(historico("QuantidadeAtual")))
    End Sub

End Class
