Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers of the Produtos menu, each opened as its menu item opens it,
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
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Codigo)
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Unidades] WHERE [descricao] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [FidelidadeOferta] WHERE [DescricaoOferta] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [FidelidadeMensagemSaldo] WHERE [MensagemRodape] LIKE 'TESTE I27%'")
    End Sub

    Private Shared Sub Escreve(ByVal o As Object, ByVal nome As String, ByVal texto As String)
        CType(Tela.Membro(o, nome), Control).Text = texto
    End Sub

    ' Produtos ▸ Produtos: a new product with its price and tax codes is saved in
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

    ' Produtos ▸ Grupos e Subgrupos: a new group of the store is saved
    <Fact>
    Public Sub GrupoNovoGravado()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Grupo_Subgrupo)(
            Sub() FuncoesDados.TelaCadastroGrupoSubgrupo(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "ComGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "chkGrupo"), CheckBox).Checked = True
                CType(Tela.Membro(t, "txtDescricao"), Control).Text = "TESTE I27 BEBIDAS"
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Grupo], [Loja] FROM [Grupo Subgrupo] WHERE [Descrição] = 'TESTE I27 BEBIDAS'")
        Assert.Equal("GRUPO", CStr(linha.Rows(0)("Grupo")))
        Assert.Equal(1, CInt(linha.Rows(0)("Loja")))
    End Sub

    ' Produtos ▸ Unidades: a new unit of measure is saved
    <Fact>
    Public Sub UnidadeNovaGravada()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Unidade)(
            Sub() FuncoesDados.telaCadastroUnidade(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "gravando")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtSigla"), Control).Text = "I27"
                CType(Tela.Membro(t, "txtDescritivo"), Control).Text = "TESTE I27 UNIDADE"
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("branco") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal("I27", CStr(Ambiente.Consulta("SELECT [unidade] FROM [Unidades] WHERE [descricao] = 'TESTE I27 UNIDADE'").Rows(0)(0)))
    End Sub

    ' Produtos ▸ Fidelidade Web: the store's offers and balance message are saved; an offer
    ' without points is refused with the screen's message
    <Fact>
    Public Sub FidelidadeWebOfertaGravada()
        Dim oferta = Sub(t As FRM_CadastroFidelidadeWeb, pontos As Integer)
                         Dim ofertas = CType(Tela.Membro(t, "Ofertas"), DataTable)
                         ofertas.Rows.Add(DBNull.Value, 0, "TESTE I27 OFERTA", pontos, Today, Today.AddDays(30), 10, 0, CInt(EnumFidelidadeWeb.eTipoOferta.Desconto))
                         CType(Tela.Membro(t, "txtMensagemRodape"), Control).Text = "TESTE I27 OBRIGADO"
                         CType(Tela.Membro(t, "btnGravar"), Button).PerformClick()
                     End Sub
        Dim recusa = Tela.Abre(Of FRM_CadastroFidelidadeWeb)(Sub() FuncoesDados.TelaCadastroFidelidadeWeb(False, False), Sub(t) oferta(t, 0))
        Assert.Equal({"Oferta TESTE I27 OFERTA: informe os pontos de troca!"}, recusa)
        Dim mensagens = Tela.Abre(Of FRM_CadastroFidelidadeWeb)(Sub() FuncoesDados.TelaCadastroFidelidadeWeb(False, False), Sub(t) oferta(t, 100))
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [PontoTroca], [DescontoTroca], [CodigoLoja] FROM [FidelidadeOferta] WHERE [DescricaoOferta] = 'TESTE I27 OFERTA'")
        Assert.Equal(100, CInt(linha.Rows(0)("PontoTroca")))
        Assert.Equal(1, CInt(linha.Rows(0)("CodigoLoja")))
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [FidelidadeMensagemSaldo] WHERE [MensagemRodape] = 'TESTE I27 OBRIGADO' AND [CodigoLoja] = 1").Rows.Count)
    End Sub

End Class
