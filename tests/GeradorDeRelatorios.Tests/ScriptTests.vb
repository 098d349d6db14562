Imports Xunit

''' <summary>
''' The report builder's own schema (ClsExecutaScript): its table, procedures and screen right.
''' </summary>
Public Class ScriptTests

    Public Sub New()
        Ambiente.Prepara()
        Assert.True((New ClasseFuncoesGerais).ConfiguracaoTeltaBex(False, False))
    End Sub

    ' Run twice on a database that already holds them, the script recreates the report
    ' procedures, which then save and read a report, and leaves the screen right once
    <Fact>
    Public Sub EsquemaDosRelatoriosRecriado()
        Dim script As New GeradorDeRelatorios.ClsExecutaScript
        Assert.Empty(Ambiente.FechandoMensagens(Sub()
                                                     script.AtualizaScriptBD()
                                                     script.AtualizaScriptBD()
                                                 End Sub))
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Funcionarios Cadastro Telas] WHERE [Tela] = 'VISUALIZA RELATORIOS GERADOS'").Rows.Count)
        Ambiente.Consulta("DELETE FROM [ConsultaSQL] WHERE [TituloSQL] = 'ZZ SCRIPT 045'")
        Try
            Ambiente.Consulta("INSERT INTO [ConsultaSQL] ([TituloSQL], [ModoExibicaoSQL], [ConsultaSQL], [GrupoSQL]) VALUES ('ZZ SCRIPT 045', 0, 'SELECT 1', 'TESTE')")
            Dim codigo = CInt(Ambiente.Consulta("SELECT [CodigoSQL] FROM [ConsultaSQL] WHERE [TituloSQL] = 'ZZ SCRIPT 045'").Rows(0)(0))
            Assert.Equal("ZZ SCRIPT 045", CStr(Ambiente.Consulta("EXECUTE ConsultaSQL_Seleciona_Registro " & codigo).Rows(0)("TituloSQL")))
        Finally
            Ambiente.Consulta("DELETE FROM [ConsultaSQL] WHERE [TituloSQL] = 'ZZ SCRIPT 045'")
        End Try
    End Sub

End Class
