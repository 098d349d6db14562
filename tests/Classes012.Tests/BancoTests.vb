Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class BancoTests

    <Fact>
    Public Sub ComandosEConsultasNoBanco()
        Ambiente.Prepara()
        Dim cls As New ClasseFuncoesGerais
        Dim tabela As String = "[Teste 012 " & Guid.NewGuid().ToString("N") & "]"
        Assert.True(DBUtil.QueryExecuteBD(Config.ConexaoDados, "CREATE TABLE " & tabela & " ([Código] int, [Descrição] varchar(50), [Preço] decimal(18,4))", False, False))
        Assert.True(ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "INSERT INTO " & tabela & " VALUES (1, 'PÃO DE QUEIJO', 4.5)"))
        Assert.True(DBUtil.QueryExecuteBD(Config.ConexaoDados, "INSERT INTO " & tabela & " VALUES (2, 'CAFÉ', 3)", False, False))

        Dim ds As DataSet = cls.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM " & tabela & " ORDER BY [Código]")
        Assert.Equal(2, ds.Tables(0).Rows.Count)
        Assert.Equal("CAFÉ", ds.Tables(0).Rows(1)("Descrição"))
        Assert.True(cls.ProcuraCampos1("Descrição", Config.ConexaoDados, "SELECT [Descrição] FROM " & tabela & " WHERE [Código] = 1"))
        Assert.Equal("PÃO DE QUEIJO", cls.Retorno1)
        Assert.Equal(7.5D, CDec(cls.GetDataTable(Config.ConexaoDados, "SELECT SUM([Preço]) AS Total FROM " & tabela).Rows(0)("Total")))

        ' a failing command answers False (no message asked for) and leaves the table as it was
        Assert.False(DBUtil.QueryExecuteBD(Config.ConexaoDados, "INSERT INTO " & tabela & " VALUES ('x', 'y', 'z')", False, False))
        Assert.Equal(2, cls.GetDataTable(Config.ConexaoDados, "SELECT * FROM " & tabela).Rows.Count)
        DBUtil.QueryExecuteBD(Config.ConexaoDados, "DROP TABLE " & tabela, False, False)
    End Sub

    <Fact>
    Public Sub ErroGravadoNaTabela()
        Ambiente.Prepara()
        Config.TerminalNumero = "32"
        Dim texto As String = "falha de teste " & Guid.NewGuid().ToString("N")
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ClasseFuncoesGerais.MontaInsertErro(texto))
        Assert.Empty(mensagens)
        Dim linhas As DataTable = Ambiente.Consulta("SELECT [Terminal], [Usuário] FROM [Mensagens de Erro] WHERE [Erro] LIKE '%" & texto & "%'")
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal("32", linhas.Rows(0)("Terminal"))
        Assert.Equal("NAO LOGADO", linhas.Rows(0)("Usuário"))
    End Sub

End Class
