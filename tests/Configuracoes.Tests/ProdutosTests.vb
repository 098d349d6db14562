Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The menu's product picker (FRM_Lista_Produtos, through Modulo.TelaCardapio): a product found by
''' its code and chosen is the code the caller reads.
''' </summary>
Public Class ProdutosTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    <Fact>
    Public Sub ProdutoEscolhidoPeloCodigo()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 714014; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Loja], [Não exibir no cardápio]) VALUES (714014, 'PRODUTO 714', 'GRUPO 714', 'SUBGRUPO 714', 1, 0)")
        Try
            Using f As New FRM_Lista_Produtos With {.IndiceBusca = 0, .TipoBusca = "Cardápio", .ProdutosInsumos = False}
                Tela.Respondendo("OK", Sub() f.Show())
                CType(Tela.Campo(f, "cbTipoBusca"), ComboBox).SelectedIndex = 0
                CType(Tela.Campo(f, "txtBuscaRapida"), Control).Text = "714014"
                Dim mensagens = Tela.Respondendo("OK", Sub()
                                                           Tela.Chama(f, "PesquisaFiltraGrade", False, False)
                                                           Assert.True(CBool(Tela.Chama(f, "SelecionaItem")))
                                                       End Sub)
                Assert.True("714014" = CStr(Tela.DoModulo("produtoCodigo")), String.Join(" / ", mensagens))
            End Using
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 714014")
        End Try
    End Sub

    ' The restore button reloads the subgroup list
    <Fact>
    Public Sub RestaurarRecarregaSubgrupos()
        Using f As New FRM_Lista_Produtos With {.IndiceBusca = 0, .TipoBusca = "Cardápio", .ProdutosInsumos = False}
            Tela.Respondendo("OK", Sub() f.Show())
            Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "btRestaurar_Click", f, EventArgs.Empty))
            Assert.DoesNotContain(mensagens, Function(m) m.Contains("Erro ao carregar"))
        End Using
    End Sub

End Class
