Imports System.IO
Imports Xunit

Public Class PerifericosTests

    <Fact>
    Public Sub J059_1_GavetaAbertaPeloControleSerial()
        Ambiente.Prepara()
        ' no Modelo under [IMPRESSORA CAIXA]: the drawer goes through the serial I/O control
        File.WriteAllText("C:/Ms/SelleRioNet/sellerionet.ini", "[GERENCIADOR IMPRESSAO]" & vbCrLf & "VelocidadeSerial=9600" & vbCrLf)
        Assert.True(GalreVia.GavetaDeDinheiro.AbrirGaveta("COM1"))
    End Sub

    <Fact>
    Public Sub J059_4_ImpressoraLptRespondeAoEsc()
        Ambiente.Prepara()
        Assert.Null(GalreVia.ImpressoraLPT.Verifica_Status_Impressora("LPT1"))
        Assert.Equal(Chr(27), File.ReadAllText("LPT1"))
        Assert.Equal("Problemas com a impressora.", GalreVia.ImpressoraLPT.Verifica_Status_Impressora("LPT9/nao/existe"))
    End Sub

End Class
