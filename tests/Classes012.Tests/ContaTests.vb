Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ContaTests

    <Fact>
    Public Sub J012_8_ContaDaMesaTransferida()
        Ambiente.Prepara()
        ClasseFuncoesGerais.ConfigLoja = "1" ' the store the program loads at start
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (21, 22); " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Numero Sequencia], [Situação], [Loja Cliente]) " &
                          "VALUES (21, '21', 600, 'AGUA', 2, 3, 1, 78, 'MESA ABERTA', 1)") ' table 21 open with its account
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Mesa"}
        Dim transferiu As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() transferiu = cls.TransfereNumeroMC("21", "22", Config.ConexaoDados, False, "1", "MARIA", "1", "14/12/2026", "7",
                                                                                           "14/12/2026 20:00:00", False, "SP", "Mesa", Config.ConexaoDadosLocal, False, Nothing))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(transferiu)
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = 21").Rows.Count)
        Assert.Equal(2D, CDec(Ambiente.Consulta("SELECT [Quantidade] FROM [Movimentação] WHERE [Mesa] = 22").Rows(0)(0)))
    End Sub

End Class
