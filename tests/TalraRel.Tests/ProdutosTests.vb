Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers of the Produtos menu (J-054-28..36), each opened as its menu item opens it,
''' behind the licence check, on rows the test seeds.
''' </summary>
Public Class ProdutosTests
    Implements IDisposable

    Private Const Codigo As String = "99127001"

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Codigo)
    End Sub

    Private Shared Sub Escreve(ByVal o As Object, ByVal nome As String, ByVal texto As String)
        CType(Tela.Membro(o, nome), Control).Text = texto
    End Sub

    ' J-054-28 Produtos ▸ Produtos: a new product with its price and tax codes is saved in
    ' [Estoque] of the store and shows in the screen's list
    <Fact>
    Public Sub ProdutoNovoGravadoComPrecoETributos()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Produtos_Servicos)(
            Sub() FuncoesDados.TelaCadastroProdutos(False, False, False, "", "", "", "", ""),
            Sub(t)
                If Not CBool(Tela.Membro(t, "gravando")) Then Tela.Clica(t, "btnMenuNovo")
                Escreve(t, "txtCodigoProduto", Codigo)
                Escreve(t, "txtNomeProduto", "TESTE I27 PRODUTO")
                Escreve(t, "txtGrupo", "TESTE I27 GRUPO")
                Escreve(t, "txtSubgrupo", "TESTE I27 SUBGRUPO")
                Escreve(t, "txtUnidadeVenda", "UN")
                Escreve(t, "txtUnidadeCompra", "UN")
                Escreve(t, "txtFator", "1")
                Escreve(t, "txtPrecoVenda", "12,50")
                Dim fiscais = Tela.Membro(t, "UcDadosFiscais1")
                Escreve(fiscais, "cbTributo", "T")
                Escreve(fiscais, "txtImposto", "18,00")
                Escreve(fiscais, "cbIAT", "A")
                Escreve(fiscais, "cbIPPT", "T")
                Escreve(fiscais, "txtNCM", "21069090")
                Escreve(fiscais, "txtCstPIS", "07")
                Escreve(fiscais, "txtCstCOFINS", "07")
                Tela.Clica(t, "btnMenuNovo")
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 PRODUTO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "Nome Produto"))))
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas ?"}, mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Preço Venda], [Tributo], [Imposto], [IAT], [IPPT], [COD_NCM], [CST_PIS], [CST_COFINS] FROM [Estoque] WHERE [Código Produto] = " & Codigo & " AND [Loja] = 1")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(12.5D, CDec(linha.Rows(0)("Preço Venda")))
        Assert.Equal("T", CStr(linha.Rows(0)("Tributo")))
        Assert.Equal(18D, CDec(linha.Rows(0)("Imposto")))
        Assert.Equal(21069090, CInt(linha.Rows(0)("COD_NCM")))
        Assert.Equal("07", CStr(linha.Rows(0)("CST_PIS")))
    End Sub

End Class
