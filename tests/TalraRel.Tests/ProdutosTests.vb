Imports System.IO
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
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (9581, 9582)")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Unidades] WHERE [descricao] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [SetoresPreco] WHERE [CodigoEstoque] = " & Codigo)
        Ambiente.Consulta("DELETE FROM [SetoresVenda] WHERE [Setor] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [FidelidadeOferta] WHERE [DescricaoOferta] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [FidelidadeMensagemSaldo] WHERE [MensagemRodape] LIKE 'TESTE I27%'")
        For Each tabela In {"[Estoque]|[Loja]", "[Grupo Subgrupo]|[Loja]", "[Composições]|[Loja]", "[Adicionais]|[Loja]", "[Produto Marketing]|[Loja]", "[ProdutoHappyHour]|[CodLoja]", "[Combo]|[CodigoLoja]", "[ComboEstoque]|[CodigoLoja]", "[ComboSubgrupo]|[CodigoLoja]", "[EstoqueFornecedores]|[CodigoLoja_FK]", "[FidelidadeOferta]|[CodigoLoja]", "[FidelidadeMensagemSaldo]|[CodigoLoja]", "[loja_usuario]|[Loja]", "[Lojas]|[Código Loja]"}
            Ambiente.Consulta("DELETE FROM " & tabela.Split("|"c)(0) & " WHERE " & tabela.Split("|"c)(1) & " = " & OutraLoja)
        Next
    End Sub

    Private Const OutraLoja As String = "99127"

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

    ' Produtos ▸ Produtos: a product of an item type that needs no NCM (07, material for use
    ' and consumption) is saved with the NCM left blank
    <Fact>
    Public Sub ProdutoDeUsoEConsumoGravadoSemNcm()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Produtos_Servicos)(
            Sub() FuncoesDados.TelaCadastroProdutos(False, False, False, "", "", "", "", ""),
            Sub(t)
                If Not CBool(Tela.Membro(t, "gravando")) Then Tela.Clica(t, "btnMenuNovo")
                Escreve(t, "txtCodigoProduto", Codigo)
                Escreve(t, "txtNomeProduto", "TESTE I27 DETERGENTE")
                Escreve(t, "txtGrupo", "TESTE I27 GRUPO")
                Escreve(t, "txtSubgrupo", "TESTE I27 SUBGRUPO")
                Escreve(t, "txtUnidadeVenda", "UN")
                Escreve(t, "txtUnidadeCompra", "UN")
                Escreve(t, "txtFator", "1")
                Escreve(t, "txtPrecoVenda", "5,00")
                Dim fiscais = Tela.Membro(t, "UcDadosFiscais1")
                CType(Tela.Membro(fiscais, "cbTipoItem"), ComboBox).SelectedIndex = 7
                Escreve(fiscais, "cbTributo", "T")
                Escreve(fiscais, "txtImposto", "18,00")
                Escreve(fiscais, "cbIAT", "A")
                Escreve(fiscais, "cbIPPT", "T")
                Escreve(fiscais, "txtCstPIS", "07")
                Escreve(fiscais, "txtCstCOFINS", "07")
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas ?"}, mensagens)
        Dim linha = Ambiente.Consulta("SELECT [TIPO_ITEM], [COD_NCM] FROM [Estoque] WHERE [Código Produto] = " & Codigo & " AND [Loja] = 1")
        Assert.Equal("07", CStr(linha.Rows(0)("TIPO_ITEM")))
    End Sub

    ' Produtos ▸ Produtos: a new product whose sector price is below its sale price, as the
    ' sector price box requires, is saved
    <Fact>
    Public Sub ProdutoComPrecoDeSetorMenorGravado()
        Ambiente.Consulta("INSERT INTO [SetoresVenda] ([Setor], [CorTela], [IDTIPOTELA], [Ativo], [Tela], [DataCriacao], [DataModificacao]) VALUES ('TESTE I27 SALAO', '255;255;255', 1, 1, '', GETDATE(), GETDATE())")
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
                Dim setor = CType(Tela.Membro(t, "cbSetor"), ComboBox)
                setor.SelectedIndex = Enumerable.Range(0, setor.Items.Count).Single(Function(i) setor.GetItemText(setor.Items(i)) = "TESTE I27 SALAO")
                Escreve(t, "txtPrecoSetor", "10,00")
                CType(Tela.Membro(t, "btInserirPrecoSetor"), Button).PerformClick()
                Assert.Equal(1, CType(Tela.Membro(t, "GridPrecoSetores"), DataGridView).RowCount)
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.Contains("Deseja cadastrar mais fichas ?", mensagens)
        Assert.Equal(1, Ambiente.Consulta("SELECT [Código Produto] FROM [Estoque] WHERE [Código Produto] = " & Codigo & " AND [Loja] = 1").Rows.Count)
    End Sub

    ' Produtos ▸ Copiar estoque para outra loja: each product reaches the other store with its own
    ' entry CFOP, PIS entry CST and supplier, not those of the product the screen shows
    <Fact>
    Public Sub CopiaEstoqueLevaOsDadosDeCadaProduto()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [CFOP_Venda], [CST_PIS_Entrada], [Código Fornecedor]) VALUES " &
                          "(9581, 'TESTE I27 PAO', 10, 1, '1102', '50', 7), (9582, 'TESTE I27 BOLO', 20, 1, '1403', '70', 8)")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (" & OutraLoja & ", 'TESTE I27 LOJA')")
        Ambiente.Consulta("INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (1, " & OutraLoja & ")")
        Dim guardados = {Licenca_Multilojas, Licenca_Multilojas_QTDE}
        Licenca_Multilojas = True : Licenca_Multilojas_QTDE = 5
        Dim escolha As Timer = Nothing
        Try
            Tela.Abre(Of FRM_Cadastro_Produtos_Servicos)(
                Sub() FuncoesDados.TelaCadastroProdutos(False, False, False, "", "", "", "", ""),
                Sub(t)
                    escolha = FinanceiroTests.Conduz(Of FRM_Escolhe_Lojas)(
                        Sub(l)
                            Dim lojas = CType(Tela.Membro(l, "GridView5"), DevExpress.XtraGrid.Views.Grid.GridView)
                            lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = OutraLoja), "Marcar", True)
                            Tela.Clica(l, "btnMenuContinuar")
                        End Sub)
                    Tela.Clica(t, "btnMenuCopiarEstoqueLoja")
                End Sub)
        Finally
            escolha?.Dispose()
            Licenca_Multilojas = CBool(guardados(0)) : Licenca_Multilojas_QTDE = CInt(guardados(1))
        End Try
        Dim copiados = Ambiente.Consulta("SELECT [CFOP_Venda], [CST_PIS_Entrada], [Código Fornecedor] FROM [Estoque] WHERE [Loja] = " & OutraLoja & " AND [Código Produto] IN (9581, 9582) ORDER BY [Código Produto]")
        Assert.Equal({"1102|50|7", "1403|70|8"}, copiados.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & r(1).ToString() & "|" & r(2).ToString()).ToArray())
    End Sub

    ''' <summary>Two products the scales take (on the menu, with a sector), the second without validity, reference or family.</summary>
    Private Shared Sub ProdutosBalanca()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Unidade], [Setor], [Não Exibir no Cardápio], [Validade1], [Validade2], [Código Referência], [Receita]) VALUES " &
                          "(9581, 'TESTE I27 PAO', 10, 1, 'KG', 'TESTE I27 PADARIA', 0, '5', '3', 'TESTE I27 REF', '7'), (9582, 'TESTE I27 BOLO', 20, 1, 'UN', 'TESTE I27 PADARIA', 0, NULL, NULL, NULL, NULL)")
    End Sub

    ''' <summary>A scale export of the screen's tool bar, its questions answered Yes; the file's lines.</summary>
    Private Shared Function Exporta(ByVal botao As String, ByVal arquivo As String, ByVal sucesso As String) As String()
        arquivo = Path.Combine(Ambiente.Pasta, arquivo)
        If File.Exists(arquivo) Then File.Delete(arquivo)
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Produtos_Servicos)(
            Sub() FuncoesDados.TelaCadastroProdutos(False, False, False, "", "", "", "", ""),
            Sub(t) Tela.Clica(t, botao))
        Assert.True(mensagens.Contains(sucesso), String.Join(" / ", mensagens))
        Return File.ReadAllLines(arquivo)
    End Function

    ' Produtos ▸ Exportar para balança ▸ Toledo: each product's record holds its own validity
    ' and reference; a product without them gets none, not those of the product before it
    <Fact>
    Public Sub BalancaToledoSemValidadeDoProdutoAnterior()
        ProdutosBalanca()
        Dim linhas = Exporta("btnMenuToledo", "C:/Ms/MisterChefNet/TXITENS.TXT", "Arquivo C:\MS\MISTERCHEFNET\TXITENS.TXT gravado com sucesso.")
        Assert.StartsWith("01020009581001000005TESTE I27 PAO", linhas.Single(Function(l) l.Contains("TESTE I27 PAO")))
        Dim bolo = linhas.Single(Function(l) l.Contains("TESTE I27 BOLO"))
        Assert.StartsWith("01021009582002000000TESTE I27 BOLO", bolo)
        Assert.DoesNotContain("TESTE I27 REF", bolo)
    End Sub

    ' Produtos ▸ Exportar para balança ▸ Urano: one line per product, led by the RF mark
    <Fact>
    Public Sub BalancaUranoUmaLinhaPorProduto()
        ProdutosBalanca()
        Dim linhas = Exporta("btnMenuUrano", "C:/Ms/MisterChefNet/PRODUTOS.TXT", "Arquivo C:\MS\MISTERCHEFNET\PRODUTOS.TXT gravado com sucesso.")
        Assert.StartsWith("* 9581 1 TESTE I27 PAO", linhas.Single(Function(l) l.Contains("TESTE I27 PAO")))
        Assert.StartsWith("* 9582 6 TESTE I27 BOLO", linhas.Single(Function(l) l.Contains("TESTE I27 BOLO")))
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
