Imports System.IO
Imports Xunit

Public Class IniPadraoTests

    ' The menu updater's utility writes the default Misterchefnet.ini where there is none:
    ' the customer's store, the network sections on this computer's MISTERCHEFNET, the central web
    ' service's address, its sections apart by blank lines; a file already there is left as it is
    <Fact>
    Public Sub IniPadraoEscritoQuandoFalta()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        File.Move(Ini, Ini & ".teste")
        Try
            Assert.True(New AtualizaCardapioUtil.claMisterChefINI().misterConfig())
            Dim texto = File.ReadAllText(Ini)
            Assert.Contains("[Dados do Cliente]", texto)
            Assert.Contains("Loja=1", texto)
            Assert.Contains("Banco=MISTERCHEFNET", texto)
            Assert.Contains("[Webservice]" & vbCrLf & "URL=http://localhost/WSMisterchefnet/Servico2.asmx", texto)
            Assert.Contains(vbCrLf & vbCrLf & "[Rede]", texto)
            File.WriteAllText(Ini, "[Rede]" & vbCrLf)
            Call New AtualizaCardapioUtil.claMisterChefINI().misterConfig()
            Assert.Equal("[Rede]" & vbCrLf, File.ReadAllText(Ini))
        Finally
            File.Delete(Ini)
            File.Move(Ini & ".teste", Ini)
        End Try
    End Sub

    ' The entry point the launchers call writes the default file where there is none and says so;
    ' the barcode printer's section holds its Destaque
    <Fact>
    Public Sub CriaMisterConfigGravaDestaqueDaImpressoraDeCodigoDeBarras()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        File.Move(Ini, Ini & ".teste")
        Try
            Assert.True(New AtualizaCardapioUtil.claMisterChefINI().CriaMisterConfig())
            Dim secao = File.ReadAllText(Ini).Split({"[IMPRESSORA CODIGO BARRAS]"}, StringSplitOptions.None)(1).Split("["c)(0)
            Assert.Contains("Destaque=1", secao)
        Finally
            File.Delete(Ini)
            File.Move(Ini & ".teste", Ini)
        End Try
    End Sub

End Class
