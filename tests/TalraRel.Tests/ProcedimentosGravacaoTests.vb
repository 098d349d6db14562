Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Jobs of the back office that rest on the procedures of database/ that save and filter its
''' registers: a product register filtered by its criterion, the store-model register saving and
''' filtering, a quote approved into a sales order that
''' is read back whole, on a customer and products of store 1 the tests seed.
''' </summary>
Public Class ProcedimentosGravacaoTests
    Implements IDisposable

    Private Const Cliente As Integer = 99262
    Private Const Produto1 As Integer = 992621
    Private Const Produto2 As Integer = 992622

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (" & Cliente & ", 1, '1133992621', 'TESTE I26B CLIENTE', 'RUA TESTE', 10, 'TESTE BAIRRO', 0)")
        ' the delivery fee product (997) the quote screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE I26B TAXA', 1, 1, 'F', 'UN')")
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                              "VALUES (" & p & ", 'TESTE I26B " & If(p = Produto1, "CAFE", "SUCO") & "', 'TESTE I26B BEBIDAS', 'TESTE I26B " & If(p = Produto1, "QUENTES", "FRIAS") & "', " & If(p = Produto1, "10", "2.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [pedido_item] WHERE [ID_PEDIDO] IN (SELECT [ID_PEDIDO] FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1) AND [ID_LOJA] = 1; " &
                          "DELETE FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1; " &
                          "DELETE FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "); " &
                          "DELETE FROM [DAV_EMITIDOS] WHERE [ID_REFERENCIA] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "); " &
                          "DELETE FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Modelo_Loja] WHERE [MODELOLOJA] LIKE 'TESTE I26B%'; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [Nome Produto] = 'TESTE I26B TAXA'")
    End Sub

    ' the prompt's Enter, as the operator presses it on the quote screen
    Private Shared Sub Digita(ByVal tela As Form, ByVal texto As String)
        If texto IsNot Nothing Then CType(Membro(tela, "txtInputDado"), Control).Text = texto
        tela.GetType().GetMethod("AnalisaEnter", Flags).Invoke(tela, Nothing)
        Application.DoEvents()
    End Sub

    ' Produtos ▸ Produtos, Pesquisar: the list shows the store's products whose name, group
    ' or code (the criterion chosen) matches what is typed, and no other
    <Fact>
    Public Sub ProdutosFiltradosPeloCriterio()
        Dim achados As New Dictionary(Of String, List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Produtos_Servicos)(
            Sub() FuncoesDados.TelaCadastroProdutos(False, False, False, "", "", "", "", ""),
            Sub(t)
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Dim criterio = CType(Tela.Membro(t, "cBoxPesquisa"), ComboBox)
                For Each busca In {"Nome Produto|I26B CAFE", "Grupo|I26B BEBIDAS", "Código|" & Produto2}
                    criterio.SelectedIndex = criterio.Items.IndexOf(busca.Split("|"c)(0))
                    CType(Tela.Membro(t, "txtBuscaRapida"), Control).Text = busca.Split("|"c)(1)
                    t.GetType().GetMethod("FiltraGrade", Flags).Invoke(t, Nothing)
                    Application.DoEvents()
                    achados(busca) = Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "Nome Produto"))).ToList()
                Next
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal({"TESTE I26B CAFE"}, achados("Nome Produto|I26B CAFE"))
        Assert.Equal({"TESTE I26B CAFE", "TESTE I26B SUCO"}, achados("Grupo|I26B BEBIDAS").OrderBy(Function(n) n))
        Assert.Equal({"TESTE I26B SUCO"}, achados("Código|" & Produto2))
    End Sub

    ' Cadastros ▸ Modelo de Loja: a new model is saved with its name, description and operator, a
    ' changed description is saved over it, and the list filtered by description finds it
    <Fact>
    Public Sub ModeloLojaGravadoAlteradoEFiltrado()
        Dim filtrados As New List(Of String)
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Modelo_Loja)(
            Sub() FuncoesDados.TelaCadastroModeloLoja(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "BbMenuNovo")
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I26B MODELO"
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "TESTE I26B PRIMEIRA"
                Tela.Clica(t, "BbMenuNovo")
                Tela.Clica(t, "BbMenuCancelar")
                Dim codigo = Ambiente.Consulta("SELECT [ID_MODELOLOJA] FROM [Modelo_Loja] WHERE [MODELOLOJA] = 'TESTE I26B MODELO'").Rows(0)(0)
                t.GetType().GetMethod("SelecionaRegistro", Flags).Invoke(t, {CStr(codigo), False})
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "TESTE I26B SEGUNDA"
                Tela.Clica(t, "BbGravar")
                CType(Tela.Membro(t, "cBoxPesquisa"), ComboBox).SelectedIndex = 1      ' Descrição
                CType(Tela.Membro(t, "txtBuscaRapida"), Control).Text = "I26B SEG"
                t.GetType().GetMethod("FiltraGrade", Flags).Invoke(t, Nothing)
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                filtrados.AddRange(Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "MODELOLOJA"))))
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas?", "Gravar esta ficha?"}, mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Descricao], [Operador], [Codigo], [ID_MODELOLOJA] FROM [Modelo_Loja] WHERE [MODELOLOJA] = 'TESTE I26B MODELO'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal("TESTE I26B SEGUNDA", CStr(linha.Rows(0)("Descricao")))
        Assert.Equal("ADMINISTRADOR", CStr(linha.Rows(0)("Operador")))
        Assert.Equal(CStr(linha.Rows(0)("Codigo")), CStr(linha.Rows(0)("ID_MODELOLOJA")))
        Assert.Equal({"TESTE I26B MODELO"}, filtrados)
    End Sub

    ' Vendas ▸ Orçamento, Aprovar: a saved quote approved becomes a sales order of the
    ' quote with its items and total, which the order reads back with its status history
    <Fact>
    Public Sub OrcamentoAprovadoViraPedido()
        Dim numero As String = ""
        ComCLS.FrmVenda = "Orcamento"
        Dim mensagens = Tela.Abre(Of FRM_Orcamento)(Sub() FuncoesDados.FrmOrcamento(Nothing),
            Sub(t)
                Try
                    Digita(t, "1133992621")
                    For Each p In {Produto1, Produto2}
                        Digita(t, CStr(p))      ' code
                        Digita(t, Nothing)      ' note type: Venda
                        Digita(t, Nothing)      ' the registered price
                        Digita(t, "2")          ' quantity
                    Next
                    numero = CType(Membro(t, "lblNumPedido"), Control).Text
                    Tela.Clica(t, "btnMenuGravaOrcamento")
                    t.GetType().GetMethod("PesquisaOrcamento", Flags).Invoke(t, {CDbl(numero), False})
                    Tela.Clica(t, "btnMenuAprovar")
                Finally
                    ' the screen refuses any other close
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Dim aprovado = mensagens.FirstOrDefault(Function(m) m.StartsWith("Orçamento Aprovado."))
        Assert.True(aprovado IsNot Nothing, String.Join(" / ", mensagens))
        Dim codigoPedido = CInt(aprovado.Substring(aprovado.IndexOf("Nº:") + 3).Trim())

        Dim pedido = (New Pedido).ConsultarPedido(codigoPedido, 1)
        Assert.NotNull(pedido)
        Assert.Equal(CInt(numero), pedido.CodigoOrcamento)
        Assert.Equal(CLng(Cliente), pedido.CodigoCliente)
        Assert.Equal("TESTE I26B CLIENTE", pedido.NomeCliente)
        Assert.Equal(StatusPedido.Aberto, pedido.Status)
        Dim itens = pedido.Itens.Cast(Of ItemPedido)().OrderBy(Function(i) i.CodigoProduto).ToList()
        Assert.Equal({CDbl(Produto1), CDbl(Produto2)}, itens.Select(Function(i) i.CodigoProduto))
        Assert.Equal({2D, 2D}, itens.Select(Function(i) i.Quantidade))
        Assert.Equal({10D, 2.5D}, itens.Select(Function(i) i.Preco))
        Assert.Equal(25D, pedido.TotalMercadrias)
        Assert.Equal(25D + pedido.DespesaServico, pedido.Total)
        Assert.Single(pedido.Historicos)
        Assert.Empty(pedido.NotasFiscais)
        Assert.Empty(pedido.Pagamentos)
        Assert.Equal(2, CInt(Ambiente.Consulta("SELECT [ESTADO_ORCAMENTO] FROM [ORCAMENTO] WHERE [ID_ORCAMENTO] = " & numero & " AND [Código Loja] = 1").Rows(0)(0)))
    End Sub

End Class
