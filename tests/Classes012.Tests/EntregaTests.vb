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

End Class
