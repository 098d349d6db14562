Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The SAT screen (FRM_Configuracoes_SAT): the device's model, activation code (kept encrypted)
''' and layout are stored in the SAT settings.
''' </summary>
Public Class SatTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    <Fact>
    Public Sub ConfiguracaoDoSatGravada()
        Ambiente.Consulta("DELETE FROM [ModelosSAT] WHERE [CodigoModelo] = '714'; " &
                          "INSERT INTO [ModelosSAT] ([CodigoModelo], [Modelo], [NomeDLL]) VALUES ('714', 'SAT 714', 'SAT.dll')")
        Dim f As FRM_Configuracoes_SAT = Nothing
        Try
            Tela.Respondendo("OK", Sub()
                                       f = New FRM_Configuracoes_SAT(CType(Tela.DoModulo("ComCLS"), ClassesMisterChefNet.ClasseFuncoesGerais))
                                       f.Show()
                                   End Sub)
            Dim modelo = CType(Tela.Campo(f, "cbModeloSat"), ComboBox)
            modelo.SelectedItem = modelo.Items.Cast(Of ElroTor.ModeloSat)().First(Function(m) m.Modelo = "SAT 714")
            CType(Tela.Campo(f, "txtCodigoAtivacao"), Control).Text = "12345678"
            CType(Tela.Campo(f, "txtVersaoLayout"), Control).Text = "0.07"
            Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "GravarConfiguracoesSat"))
            Dim linha = Ambiente.Consulta("SELECT [Modelo], [CodigoAtivacao], [VersaoLayout] FROM [ConfiguracoesSat]").Rows(0)
            Assert.Equal("SAT 714", linha("Modelo"))
            Assert.Equal("0.07", linha("VersaoLayout"))
            Assert.NotEqual("12345678", linha("CodigoAtivacao"))
            Dim seg = CType(Tela.DoModulo("seg"), ClassesMisterChefNet.ClasseSegurancaInterna)
            Assert.Equal("12345678", seg.CriptografaMisterChef(CStr(linha("CodigoAtivacao"))))
        Finally
            If f IsNot Nothing Then f.Dispose()
            Ambiente.Consulta("DELETE FROM [ModelosSAT] WHERE [CodigoModelo] = '714'")
        End Try
    End Sub

    ' The network settings sent to the device: the second DNS is not written as the proxy port
    <Fact>
    Public Sub RedeDoSatSemDnsComoPortaDoProxy()
        Ambiente.Consulta("UPDATE [ConfiguracoesSat] SET [lanDNS2] = '8.8.4.4'")
        IO.Directory.CreateDirectory("C:/Ms/Misterchefnet/SAT")
        Dim f As FRM_Configuracoes_SAT = Nothing
        Try
            Tela.Respondendo("OK", Sub()
                                       f = New FRM_Configuracoes_SAT(CType(Tela.DoModulo("ComCLS"), ClassesMisterChefNet.ClasseFuncoesGerais))
                                       f.Show()
                                   End Sub)
            Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "GerarXMLConfiguracaoRede"))
            Dim xml = IO.File.ReadAllText("C:/Ms/Misterchefnet/SAT/ConfiguracaoRede.xml")
            Assert.True(xml.Contains("<lanDNS2>8.8.4.4</lanDNS2>"), String.Join(" / ", mensagens))
            Assert.DoesNotContain("<proxy_porta>8.8.4.4", xml)
        Finally
            If f IsNot Nothing Then f.Dispose()
            Ambiente.Consulta("UPDATE [ConfiguracoesSat] SET [lanDNS2] = NULL")
        End Try
    End Sub

End Class
