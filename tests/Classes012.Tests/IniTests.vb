Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class IniTests

    <Fact>
    Public Sub AlteracoesDoIniVindasDoBanco()
        Ambiente.Prepara()
        Config.ConfigVersao = "01" : Config.ConfigRelease = "26" ' the version the program reads at start
        Dim cls As New ClasseFuncoesGerais
        Ambiente.Consulta("DELETE FROM [Configura Ini]; INSERT INTO [Configura Ini] ([Inteiro], [Arquivo], [Chave], [Grupo], [Valor]) VALUES " &
                          "('1', 'C:\Ms\MisterChefNet\Terminais.ini', 'Modelo', 'IMPRESSORA COZINHA', 'MP-4200 TH'), " &
                          "('2', 'C:\Ms\MisterChefNet\Terminais.ini', 'Destino', 'IMPRESSORA COZINHA', NULL)")

        Assert.True(cls.ConfiguracaoIniBD(Config.ConexaoDadosLocal))
        Assert.Equal("MP-4200 TH", cls.CampoRetornoINI("IMPRESSORA COZINHA", "Modelo", "", "C:\Ms\MisterChefNet\Terminais.ini"))
        ' a row with an empty column writes nothing, and every row leaves the table
        Assert.Equal("CAIXA", ClasseFuncoesGerais.CampoLeINI("IMPRESSORA COZINHA", "Destino", "CAIXA", "C:\Ms\MisterChefNet\Terminais.ini"))
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Configura Ini]").Rows.Count)
    End Sub

    ' An older Misterchefnet.ini without [Geral] GravaLogSql: the start's check of the file
    ' (CriaMisterConfig) writes that key and the keys checked after it
    <Fact>
    Public Sub IniAntigoRecebeAsChavesQueFaltam()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        Dim antes As String = File.ReadAllText(Ini)
        Try
            Call New claMisterChefINI().CriaMisterConfig()
            Assert.Equal("1", ClasseFuncoesGerais.CampoLeINI("GERAL", "GravaLogSql", "", "C:\Ms\MisterChefNet\Misterchefnet.ini"))
            Assert.Equal("0", ClasseFuncoesGerais.CampoLeINI("Caixa", "Tela Preferida PED", "", "C:\Ms\MisterChefNet\Misterchefnet.ini"))
        Finally
            File.WriteAllText(Ini, antes)
        End Try
    End Sub

End Class
