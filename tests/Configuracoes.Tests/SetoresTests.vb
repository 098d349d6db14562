Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers the order-pad and terminal screens open: sectors (with each sector's print INI)
''' and the terminals' IP addresses.
''' </summary>
Public Class SetoresTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    <Fact>
    Public Sub SetorIncluidoComSeuIni()
        Ambiente.Consulta("DELETE FROM [Setores de Impressão RF] WHERE [Código Setor] = 714")
        IO.Directory.CreateDirectory("C:/Ms/Comandas/Setores")
        IO.File.Delete("C:/Ms/Comandas/Setores/Setor714.ini")
        Using f As New FRM_Cadastro_Setores With {.Inserir = True, .Gravar = True, .Excluir = True}
            Dim mensagens = Tela.Respondendo("No", Sub()
                                                       f.Show()
                                                       Tela.Chama(f, "BotaoInserir")
                                                       CType(Tela.Campo(f, "txtCodigo"), Control).Text = "714"
                                                       CType(Tela.Campo(f, "txtNome"), Control).Text = "SALAO 714"
                                                       Tela.Chama(f, "BotaoInserir")
                                                   End Sub)
            Assert.Equal("SALAO 714", Ambiente.Consulta("SELECT [Setor] FROM [Setores de Impressão RF] WHERE [Código Setor] = 714").Rows(0)(0))
            Assert.True(IO.File.Exists("C:/Ms/Comandas/Setores/Setor714.ini"), String.Join(" / ", mensagens))
        End Using
        Ambiente.Consulta("DELETE FROM [Setores de Impressão RF] WHERE [Código Setor] = 714")
    End Sub

    <Fact>
    Public Sub IpDoTerminalIncluido()
        Ambiente.Consulta("DELETE FROM [Terminal IP] WHERE [Terminal] = 714")
        Using f As New FRM_Cadastro_IPS_Gradual With {.Inserir = True, .Gravar = True, .Excluir = True}
            Dim mensagens = Tela.Respondendo("No", Sub()
                                                       f.Show()
                                                       Tela.Chama(f, "BotaoInserir")
                                                       CType(Tela.Campo(f, "txtCodigo"), Control).Text = "714"
                                                       CType(Tela.Campo(f, "txtNome"), Control).Text = "127.0.0.1"
                                                       Tela.Chama(f, "BotaoInserir")
                                                   End Sub)
            Dim linhas = Ambiente.Consulta("SELECT [IP] FROM [Terminal IP] WHERE [Terminal] = 714")
            Assert.True(linhas.Rows.Count = 1, String.Join(" / ", mensagens))
            Assert.Equal("127.0.0.1", linhas.Rows(0)(0))
        End Using
        Ambiente.Consulta("DELETE FROM [Terminal IP] WHERE [Terminal] = 714")
    End Sub

    ' Closing the screen while the quick search shows one terminal writes every terminal to 485IP.INI
    <Fact>
    Public Sub ArquivoDosTerminaisComTodosAoFechar()
        Ambiente.Consulta("DELETE FROM [Terminal IP] WHERE [Terminal] IN (714, 715); " &
                          "INSERT INTO [Terminal IP] ([Terminal], [IP]) VALUES (714, '127.0.0.14'), (715, '127.0.0.15')")
        IO.Directory.CreateDirectory("C:/Ms/MisterChefNet/Uteis/Terminais/TCP")
        Dim todos = Ambiente.Consulta("SELECT [Terminal] FROM [Terminal IP]").Rows.Count
        Using f As New FRM_Cadastro_IPS_Gradual With {.Inserir = True, .Gravar = True, .Excluir = True}
            Tela.Respondendo("OK", Sub()
                                       f.Show()
                                       CType(Tela.Campo(f, "txtBuscaRapida"), Control).Text = "127.0.0.14"
                                       Tela.Chama(f, "FiltraGrade")
                                       f.AtualizarArquivoTCPIP()
                                   End Sub)
        End Using
        Assert.Equal(CStr(todos), Config.LeDadoArquivoIni("Config", "Numterm", "", "c:\ms\misterchefnet\Uteis\Terminais\TCP\485IP.INI"))
        Ambiente.Consulta("DELETE FROM [Terminal IP] WHERE [Terminal] IN (714, 715)")
    End Sub

End Class
