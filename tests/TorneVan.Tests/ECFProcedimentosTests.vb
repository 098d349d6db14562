Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

''' <summary>
''' The day a till's fiscal printer is in use for ([ECFs em Uso]), as the ECF library keeps it:
''' put in use when the day is opened (ColocaECFemUso_PADRAO) and, after the Z reduction
''' (SomaECFemUso), moved on to the next day or, by default, released.
''' </summary>
Public Class ECFProcedimentosTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    <Fact>
    Public Sub EcfEmUsoAbertoEDepoisDaReducaoZ()
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        Dim pc = Config.ConsultaNomePC()
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/ecfemuso.ini")
        Dim iniAnterior = Util.ConfigFile.file
        Dim diaAnterior = Config.Config_Data_Movimento_ECF
        Dim linhas = Ambiente.Consulta("SELECT [Data Movimento ECF] FROM [ECFs em Uso] WHERE [Nome Caixa] = '" & pc.Replace("'", "''") & "'")
        Dim dia = Function() CDate(Ambiente.Consulta("SELECT [Data Movimento ECF] FROM [ECFs em Uso] WHERE [Nome Caixa] = '" & pc.Replace("'", "''") & "'").Rows.Cast(Of DataRow)().Single()(0))
        Try
            Ambiente.Consulta("DELETE FROM [ECFs em Uso] WHERE [Nome Caixa] = '" & pc.Replace("'", "''") & "'")
            Config.Config_Data_Movimento_ECF = "20/11/2026"
            Assert.Empty(Ambiente.FechandoMensagens(Sub() Assert.True(cls.ColocaECFemUso_PADRAO())))
            Assert.Equal(New Date(2026, 11, 20), dia())
            ' the same day opened again leaves the row as it is
            Assert.Empty(Ambiente.FechandoMensagens(Sub() Assert.True(cls.ColocaECFemUso_PADRAO())))
            Assert.Equal(New Date(2026, 11, 20), dia())

            ' [ECF] Deleta ECF em Uso=0: after the reduction the printer's day moves on
            File.WriteAllLines(ini, {"[ECF]", "Deleta ECF em Uso=0"})
            Util.ConfigFile.file = "c:\ms\dravedex\ecfemuso.ini"
            Assert.Empty(Ambiente.FechandoMensagens(Sub() Assert.True(cls.SomaECFemUso(Config.ConexaoDados, pc))))
            Assert.Equal(New Date(2026, 11, 21), dia())

            ' by default the PC's row is released
            File.WriteAllLines(ini, {"[ECF]"})
            Assert.Empty(Ambiente.FechandoMensagens(Sub() Assert.True(cls.SomaECFemUso(Config.ConexaoDados, pc))))
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [ECFs em Uso] WHERE [Nome Caixa] = '" & pc.Replace("'", "''") & "'").Rows.Count)
        Finally
            Util.ConfigFile.file = iniAnterior
            Config.Config_Data_Movimento_ECF = diaAnterior
            File.Delete(ini)
            Ambiente.Consulta("DELETE FROM [ECFs em Uso] WHERE [Nome Caixa] = '" & pc.Replace("'", "''") & "'")
            For Each linha As DataRow In linhas.Rows
                Ambiente.Consulta("INSERT INTO [ECFs em Uso] ([Nome Caixa], [Data Movimento ECF]) VALUES ('" & pc.Replace("'", "''") & "', " & If(IsDBNull(linha(0)), "NULL", "'" & CDate(linha(0)).ToString("yyyy-MM-dd") & "'") & ")")
            Next
        End Try
    End Sub

    ' the numbers of a table's bill conference printed on the ECF (AtualizaCOOCERConta's save,
    ' ContaUpdateCOOCER) come back with the table's closed bill when it is received (NumeroContaLocaliza)
    <Fact>
    Public Sub ConferenciaDeMesaVoltaComAContaFechada()
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 9263; DELETE FROM [Contas Fechadas] WHERE [Mesa] = 9263; " &
                          "INSERT INTO [Movimentação] ([Mesa], [Nome Produto], [Quantidade], [Preço]) VALUES (9263, 'CHOPP', 2, 8); " &
                          "INSERT INTO [Contas Fechadas] ([Mesa], [Nº Cupom], [Nº Pessoas]) VALUES (9263, 926301, 2)")
        Try
            Assert.True(cls.ContaUpdateCOOCER(Config.ConexaoDados, False, "9263", "001234", "0036", "002"))
            Config.NumeroConta_COO = "" : Config.NumeroConta_CER = "" : Config.NumeroConta_ECF = ""
            Assert.Empty(Ambiente.FechandoMensagens(Sub() Assert.True(cls.NumeroContaLocaliza("Mesa", Config.ConexaoDados, "9263", "2", "0", False, "ADMINISTRADOR", "", False, True, "", "1", "SP", True, False, False, ""))))
            Assert.Equal({"926301", "001234", "0036", "002"}, {Config.CupomPgto, Config.NumeroConta_COO, Config.NumeroConta_CER, Config.NumeroConta_ECF})
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 9263; DELETE FROM [Contas Fechadas] WHERE [Mesa] = 9263")
        End Try
    End Sub

End Class
