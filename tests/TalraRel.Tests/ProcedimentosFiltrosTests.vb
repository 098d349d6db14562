Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Jobs that rest on the procedures of database/ using the parameters their callers pass: a
''' register's search filters by the criterion and text it is given, a register's insert writes
''' every value, and a sale lowers the stock the terminal sells from.
''' </summary>
Public Class ProcedimentosFiltrosTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [CFOP] WHERE [Nome CFOP] LIKE 'TESTE I26%'")
        Ambiente.Consulta("DELETE FROM [Area_Loja] WHERE [NOME_AREA] LIKE 'TESTE I26%'")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 99126")
        Ambiente.Consulta("DELETE FROM [Estoque Auxiliar] WHERE [Código Produto] = 99126")
        Ambiente.Consulta("DELETE FROM [Estoque Terminais] WHERE [Código Estoque] = 99126")
    End Sub

    Private Shared Function Coluna(ByVal t As Form, ByVal campo As String) As List(Of String)
        Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
        Return Enumerable.Range(0, grade.DataRowCount).Select(Function(i) CStr(grade.GetRowCellValue(i, campo))).ToList()
    End Function

    Private Shared Sub Filtra(ByVal t As Form, ByVal criterio As Integer, ByVal texto As String)
        CType(Tela.Membro(t, "cBoxPesquisa"), ComboBox).SelectedIndex = criterio
        CType(Tela.Membro(t, "txtBuscaRapida"), Control).Text = texto
        CType(Tela.Membro(t, "btFiltrar"), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Cadastros ▸ CFOP: the search finds by part of the name, and by the whole code
    <Fact>
    Public Sub CfopFiltraPeloCriterio()
        Ambiente.Consulta("INSERT INTO [CFOP] ([Código CFOP], [Nome CFOP], [FinalidadeNFe]) VALUES ('9.126', 'TESTE I26 VENDA DE BRINDE', 1), ('9.127', 'TESTE I26 DEVOLUCAO', 4)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_CFOP)(
            Sub() FuncoesDados.TelaCadastroCFOP(False, False),
            Sub(t)
                Filtra(t, 1, "I26 VENDA")
                Assert.Equal({"TESTE I26 VENDA DE BRINDE"}, Coluna(t, "Nome CFOP"))
                Filtra(t, 0, "9.127")
                Assert.Equal({"9.127"}, Coluna(t, "Código CFOP"))
                ' a code matches whole, not in part
                Filtra(t, 0, "9.12")
                Assert.Empty(Coluna(t, "Código CFOP"))
            End Sub)
        Assert.Equal({"Nenhum registro encontrado!"}, mensagens)
    End Sub

    ' Cadastros ▸ Área de Loja: a new area is saved with its description, and the search by
    ' description finds it
    <Fact>
    Public Sub AreaNovaGravadaComDescricao()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Area_Loja)(
            Sub() FuncoesDados.TelaCadastroAreaLoja(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I26 SALAO"
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "TESTE I26 MESAS DO SALAO"
                Tela.Clica(t, "btnMenuNovo")
                Filtra(t, 1, "MESAS DO")
                Assert.Equal({"TESTE I26 SALAO"}, Coluna(t, "NOME_AREA"))
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas?"}, mensagens)
        Dim area = Ambiente.Consulta("SELECT [Desc_Area], [Codigo_Area], [Codigo] FROM [Area_Loja] WHERE [NOME_AREA] = 'TESTE I26 SALAO'").Rows(0)
        Assert.Equal("TESTE I26 MESAS DO SALAO", CStr(area("Desc_Area")))
        Assert.Equal(CInt(area("Codigo_Area")), CInt(area("Codigo")))
    End Sub

    ' a sale's item leaves the store's stock, or the auxiliary stock the terminal's production place
    ' sells from
    <Fact>
    Public Sub VendaBaixaOEstoqueDoTerminal()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Quantidade Estoque]) VALUES (99126, 1, 'TESTE I26 SUCO', 10)")
        Ambiente.Consulta("INSERT INTO [Estoque Auxiliar] ([Código Produto], [Código Estoque], [Loja], [Quantidade Estoque]) VALUES (99126, 99126, 1, 5)")
        Ambiente.Consulta("INSERT INTO [Estoque Terminais] ([Loja], [Terminal], [Local Produção], [Código Estoque]) VALUES (1, 99, 'BAR', 99126)")
        Dim hoje = Date.Today.ToShortDateString()
        Dim mensagens = Ambiente.FechandoMensagens(
            Sub()
                Assert.True(ComCLS.BaixaEstoqueProduto(Config.ConexaoDados, "99126", "2", "", "", "1", hoje, False))
                Assert.True(ComCLS.BaixaEstoqueProduto(Config.ConexaoDados, "99126", "1", "99", "BAR", "1", hoje, False))
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal(8D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = 99126 AND [Loja] = 1").Rows(0)(0)))
        Assert.Equal(4D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque Auxiliar] WHERE [Código Produto] = 99126 AND [Código Estoque] = 99126").Rows(0)(0)))
    End Sub
End Class
