Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ConfigTests

    <Fact>
    Public Sub ConexoesDoIniComSenhaDecifrada()
        Ambiente.Prepara()
        Dim esperado As String = "data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" & Ambiente.Senha & ";Pooling = false;TimeOut=300"
        Assert.Equal(esperado, Config.ConexaoDados)
        Assert.Equal(esperado, Config.ConexaoDadosLocal)
        Assert.Equal(esperado, Util.Banco.redeServer)
        ' the plain password left the INI, encrypted under SenhaCripto
        Dim ini As String = File.ReadAllText("C:/Ms/dravedex/dravedex.ini")
        Assert.Matches("(?m)^Senha=\r?$", ini)
        Dim cifrada As String = Util.ConfigFile.Ler("Rede", "SenhaCripto", "", "c:\ms\dravedex\dravedex.ini")
        Assert.NotEqual(Ambiente.Senha, cifrada)
        Assert.Equal(Ambiente.Senha, New ClasseSegurancaInterna().CriptografaMisterChef(cifrada, False))
    End Sub

    <Fact>
    Public Sub ConfiguracoesDasTabelasSemLicenca()
        Ambiente.Prepara()
        Ambiente.Consulta("UPDATE [Configurações Vendas] SET [Cobrar Serviço] = 1, [Valor Serviço] = 10")
        Config.ConfigEstado = "SP" ' the store's state, which a passed licence check leaves
        Dim cls As New ClasseFuncoesGerais
        Assert.Empty(Ambiente.FechandoMensagens(Sub() cls.ConfiguracaoMrCHEF(False)))
        Assert.True(Config.Config_Vendas_Cobrar_Servico)
        Assert.Equal(0.1D, CDec(Config.Config_Vendas_Valor_Servico)) ' the table keeps percent
        ' no licence record: every licensed module stays off
        Assert.False(Config.Licenca_NFCe)
        Assert.False(Config.Licenca_SAT)
        Assert.Equal("", Config.ConfigLicenca)
    End Sub

End Class
