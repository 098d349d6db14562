Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The terminals screen (FRM_Configuracoes_Terminais): a terminal's printers saved with the menu's
''' Gravar go to Terminais.ini and are read again when the screen opens.
''' </summary>
Public Class TerminaisTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    ''' <summary>
    ''' The screen as it opens here: the network's computer list (the WinNT directory) cannot be
    ''' read on this machine, and the screen says so and lists this computer alone, as its code does.
    ''' </summary>
    Private Function Abre() As FRM_Configuracoes_Terminais
        Dim f As FRM_Configuracoes_Terminais = Nothing
        Dim mensagens = Tela.Respondendo("OK", Sub()
                                                   f = New FRM_Configuracoes_Terminais
                                                   f.Show()
                                               End Sub)
        Assert.True(f.Visible, String.Join(" / ", mensagens))
        Assert.Equal(Config.ConsultaNomePC, CType(Tela.Campo(f, "CbNome"), ComboBox).Text)
        Return f
    End Function

    <Fact>
    Public Sub ImpressoraPadraoDoTerminalVaiParaTerminaisIni()
        IO.File.Delete("C:/Ms/MisterChefNet/Terminais.ini")
        Dim f = Abre()
        Try
            Dim terminal = CType(Tela.Campo(f, "cbTerminal"), ComboBox)
            Dim impressora = CType(Tela.Campo(f, "CbImpressoraSelecionada"), ComboBox)
            CType(Tela.Campo(f, "CbPadraoImpressora"), ComboBox).Text = "MECAF 402"
            CType(Tela.Campo(f, "CbPadraoPorta"), ComboBox).Text = "COM3"
            Dim gravou As Boolean
            Dim mensagens = Tela.Respondendo("Yes", Sub() gravou = CBool(Tela.Chama(f, "ConfiguracaoUpdateBD")))
            Assert.True(gravou, String.Join(" / ", mensagens))
            Dim secao = "IMPRESSORA " & impressora.Text & " TERMINAL " & terminal.Text
            Assert.Equal("MECAF 402", Config.LeDadoArquivoIni(secao, "Modelo", "", "C:\ms\misterchefnet\Terminais.ini"))
            Assert.Equal("COM3", Config.LeDadoArquivoIni(secao, "Porta", "", "C:\ms\misterchefnet\Terminais.ini"))
        Finally
            f.Dispose()
        End Try

        Dim outra = Abre()
        Try
            Assert.Equal("MECAF 402", CType(Tela.Campo(outra, "CbPadraoImpressora"), ComboBox).Text)
            Assert.Equal("COM3", CType(Tela.Campo(outra, "CbPadraoPorta"), ComboBox).Text)
        Finally
            outra.Dispose()
        End Try
    End Sub

    ' The product on the terminal's key E goes to the E button when the shortcuts are copied
    <Fact>
    Public Sub AtalhoDaTeclaECopiado()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 714015; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Tecla Terminal]) VALUES (714015, 'PRODUTO E', " & ClasseFuncoesGerais.ConfigLoja & ", 'E')")
        Dim f = Abre()
        Try
            Tela.Respondendo("OK", Sub() Tela.Chama(f, "Btn_MenuCopiaAtalhos_ItemClick", Nothing, Nothing))
            Assert.Equal("714015", CStr(CType(Tela.Campo(f, "btnE"), Control).Tag))
        Finally
            f.Dispose()
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 714015")
        End Try
    End Sub

End Class
