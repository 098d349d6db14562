Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The wireless order-pad screen (FRM_Configuracoes_Comandas): a sector's printer goes to the
''' sector's INI, the pads' range to RF.ini.
''' </summary>
Public Class ComandasTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    ' Opening the screen registers the suite's skins (041's assembly, VeldaTro's among them)
    <Fact>
    Public Sub ImpressoraDoSetorVaiParaOIniDoSetor()
        Ambiente.Consulta("DELETE FROM [Setores de Impressão RF] WHERE [Código Setor] = 715; " &
                          "INSERT INTO [Setores de Impressão RF] ([Código Setor], [Setor]) VALUES (715, 'AAA SETOR 715')")
        IO.Directory.CreateDirectory("C:/Ms/Comandas/Setores")
        IO.File.Delete("C:/Ms/Comandas/Setores/Setor715.ini")
        Tela.NoModulo("Licenca_RF", 10)
        Dim f As FRM_Configuracoes_Comandas = Nothing
        Try
            Tela.Respondendo("OK", Sub()
                                       f = New FRM_Configuracoes_Comandas
                                       f.Show()
                                   End Sub)
            Dim setor = CType(Tela.Campo(f, "cbSetor"), ComboBox)
            setor.SelectedValue = 715
            Dim impressora = CType(Tela.Campo(f, "CbImpressoraSelecionada"), ComboBox)
            CType(Tela.Campo(f, "CbPadraoImpressora"), ComboBox).Text = "MECAF 402"
            CType(Tela.Campo(f, "CbPadraoPorta"), ComboBox).Text = "COM2"
            CType(Tela.Campo(f, "txtLicenca"), Control).Text = "1"
            CType(Tela.Campo(f, "txtRFInicial"), Control).Text = "1"
            CType(Tela.Campo(f, "txtRFFinal"), Control).Text = "5"
            Dim mensagens = Tela.Respondendo("Yes", Sub() Tela.Chama(f, "ConfiguracaoUpdateBD"))
            Assert.Contains(mensagens, Function(m) m.Contains("Configurações gravadas"))
            Assert.Equal("COM2", Config.LeDadoArquivoIni("IMPRESSORA " & impressora.Text, "Porta", "", "C:\Ms\Comandas\Setores\Setor715.ini"))
            Assert.Equal("MECAF 402", Config.LeDadoArquivoIni("IMPRESSORA " & impressora.Text, "Modelo", "", "C:\Ms\Comandas\Setores\Setor715.ini"))
            Assert.Equal("5", Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "RF Final", "", "C:\Ms\Misterchefnet\rf.ini"))
        Finally
            If f IsNot Nothing Then f.Dispose()
            Ambiente.Consulta("DELETE FROM [Setores de Impressão RF] WHERE [Código Setor] = 715")
        End Try
    End Sub

End Class
