Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers' procedures (database/): a register's grid loads the rows of the store it is
''' given, and a _Seleciona_Registro reads the one row of the key it is given.
''' </summary>
Public Class CadastroProcedimentosTests
    Implements IDisposable

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Limpa()
        ' one card in store 1 and one in store 2, through the register's own insert
        Ambiente.Consulta("Execute Cartoes_Credito_Inserir_Registro 'teste-loja-1', 'TESTE LOJA 1', 'ADMINISTRADOR', 30, 2.5, 1, 1, 'CRÉDITO', NULL, NULL")
        Ambiente.Consulta("Execute Cartoes_Credito_Inserir_Registro 'teste-loja-2', 'TESTE LOJA 2', 'ADMINISTRADOR', 15, 1, 0, 2, 'DÉBITO', NULL, NULL")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Cartões Crédito] WHERE [GUID] LIKE 'teste-loja-%'")
    End Sub

    ' Cadastros ▸ Cartões de Crédito: the register opens with its store's cards only
    <Fact>
    Public Sub CartoesAbreComOsDaLoja()
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Dim tela As New FRM_Cadastro_Cartoes_Credito
        Dim mensagens = Ambiente.FechandoMensagens(Sub() tela.Show())
        Try
            Assert.Empty(mensagens)
            Dim grade = CType(tela.GetType().GetProperty("GridView2", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim nomes = Enumerable.Range(0, grade.DataRowCount).Select(Function(i) CStr(grade.GetRowCellValue(i, "Nome Cartão"))).ToList()
            Assert.Contains("TESTE LOJA 1", nomes)
            Assert.DoesNotContain("TESTE LOJA 2", nomes)
            Assert.Equal(CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Cartões Crédito] WHERE [Loja] = 1").Rows(0)(0)), nomes.Count)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' a _Seleciona_Registro reads the row of its key (code and store, or GUID and store) and no other
    <Fact>
    Public Sub SelecionaRegistroLeSoASuaChave()
        Dim codigo = Ambiente.Consulta("SELECT [Código Cartão] FROM [Cartões Crédito] WHERE [GUID] = 'teste-loja-2'").Rows(0)(0)
        Dim linhas = Ambiente.Consulta("Execute Cartoes_Credito_Seleciona_Registro " & CDec(codigo).ToString(Globalization.CultureInfo.InvariantCulture) & ", 2")
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal("TESTE LOJA 2", CStr(linhas.Rows(0)("Nome Cartão")))
        Assert.Equal(0, Ambiente.Consulta("Execute Cartoes_Credito_Seleciona_Registro_GUID 'teste-loja-2', 1").Rows.Count)
        Assert.Equal(15, CInt(Ambiente.Consulta("Execute Cartoes_Credito_Seleciona_Registro_GUID 'teste-loja-2', 2").Rows(0)("No Dias")))
    End Sub

End Class
