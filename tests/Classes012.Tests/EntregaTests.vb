Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class EntregaTests

    <Fact>
    Public Sub EnderecoDeEntregaPeloCep()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [cep] WHERE [cep] = '01310100'; INSERT INTO [cep] ([cep], [NOME_RUA], [Bairro], [CIDADE], [UF], [Taxa de Entrega]) VALUES ('01310100', 'AVENIDA PAULISTA', 'BELA VISTA', 'SAO PAULO', 'SP', 7.5)")
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.PesquisaCEP("01310-100"))
        Assert.Equal("AVENIDA PAULISTA", cls.CEP_Endereco)
        Assert.Equal("BELA VISTA", cls.CEP_Bairro)
        Assert.Equal("SP", cls.CEP_UF)
        Assert.Equal(7.5D, CDec(cls.CEP_TaxaEntrega))
        ' an unknown code leaves every field empty
        Assert.True(cls.PesquisaCEP("99999-999"))
        Assert.Equal("", cls.CEP_Endereco)
    End Sub

    <Fact>
    Public Sub PedidoDeEntregaMovidoComTodasAsContasFechadas()
        Ambiente.Prepara()
        ' table 41 holds two closed bills of delivery orders; order 9100 itself has no items left
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] IN (9101, 9102) OR [Mesa] = 41; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 9100; " &
                          "INSERT INTO [Contas Fechadas] ([Nº Cupom], [Mesa], [Nº Pessoas]) VALUES (9101, 41, 1), (9102, 41, 1)")
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Entrega"}
        Dim moveu As Boolean
        ' F8 on the delivery screen moves the order to -8888, as FRM_Vendas_Entrega does
        Dim mensagens = Ambiente.FechandoMensagens(Sub() moveu = cls.EntregaVerificaF8(Config.ConexaoDados, "9100", "41", "-8888", "MARIA", "7", Config.ConexaoDadosLocal, False))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(moveu)
        Assert.Equal(2, Ambiente.Consulta("SELECT * FROM [Contas Fechadas] WHERE [Nº Cupom] IN (9101, 9102) AND [Mesa] = -8888").Rows.Count)
    End Sub

End Class
