Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' More reports of Relatórios ▸ Descritivos, opened from FRM_Relatorios by their
''' number as RelatoriosTests does, behind the licence check, on rows each test seeds.
''' </summary>
Public Class Relatorios2Tests
    Implements IDisposable

    Private Const Dia As String = "2026-11-03"

    Public Sub New()
        Tela.Retaguarda()
        Licenca_Multilojas = False
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_Multilojas = False
        FuncoesDados.Licenca_NFe = False
        Configuracoes.Config.Licenca_Debito_Automatico = False
        Licenca_Office = False
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Combo] WHERE [codigo] = 9382")
        Ambiente.Consulta("DELETE FROM [Caixa] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Livros Fiscais] WHERE [Nº Serie ECF] LIKE 'TSTI32B%'")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 993292")
        Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [codigo_cliente] = 993292")
        Ambiente.Consulta("DELETE FROM [Contas Reimpressas] WHERE [Operador] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Contas Canceladas] WHERE [Operador] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Credor] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Inventario] WHERE [Operador] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Operador] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Fechamentos Recebidos] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Giro de Mesas] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Recebimentos] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Descontos] WHERE [Motivo] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [pedido] WHERE [ID_PEDIDO] IN (993278, 993279)")
        Ambiente.Consulta("DELETE FROM [pedido_item] WHERE [ID_PEDIDO] IN (993278, 993279)")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Código Conta] = 9390")
        Ambiente.Consulta("DELETE FROM [ControleRemessaDebitoAutomatico] WHERE [NumeroDocumento] = 9390")
        Ambiente.Consulta("DELETE FROM [CombosVendidos local] WHERE [CodigoCombo] = 9382")
        Ambiente.Consulta("DELETE FROM [CombosVendidosItens Local] WHERE [ComboId] = 9382")
        Ambiente.Consulta("DELETE FROM [Pedidos Compras Entregues] WHERE [Fornecedor] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [SetoresVenda] WHERE [Setor] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Area_Loja] WHERE [Desc_Area] LIKE 'TESTE REL2%'")
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] = 99325")
        Ambiente.Consulta("DELETE FROM [loja_usuario] WHERE [Loja] = 99325")
    End Sub

    ''' <summary>Opens report <paramref name="numero"/> from the list, as its row's Seleciona does, and drives it.</summary>
    Private Shared Function AbreRelatorio(Of T As Form)(ByVal numero As String, ByVal passos As Action(Of T)) As List(Of String)
        Return Tela.Abre(Of T)(
            Sub()
                Dim lista As New FRM_Relatorios
                lista.Show()
                Try
                    Dim grade = CType(Tela.Membro(lista, "GridView2"), GridView)
                    grade.FocusedRowHandle = Enumerable.Range(0, grade.DataRowCount).First(Function(i) grade.GetRowCellDisplayText(i, "Numero Relatorio") = numero)
                    Tela.Clica(lista, "btnMenuOperacoesSeleciona")
                Finally
                    lista.Close()
                End Try
            End Sub, passos)
    End Function

    ''' <summary>Sets the screen's period and presses its filter button.</summary>
    Private Shared Sub Filtra(ByVal t As Form, ByVal inicio As Date, ByVal fim As Date, Optional ByVal botao As String = "btFiltrar")
        CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = inicio
        CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = fim
        CType(Tela.Membro(t, botao), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, botao), Nothing)
        Application.DoEvents()
    End Sub

    ''' <summary>The rows of the grid whose <paramref name="campo"/> is <paramref name="valor"/>.</summary>
    Private Shared Function Linhas(ByVal t As Form, ByVal grade As String, ByVal campo As String, ByVal valor As String) As List(Of Integer)
        Dim vista = CType(Tela.Membro(t, grade), GridView)
        Return Enumerable.Range(0, vista.DataRowCount).Where(Function(i) vista.GetRowCellDisplayText(i, campo) = valor).ToList()
    End Function

    Private Shared Function Valor(ByVal t As Form, ByVal grade As String, ByVal linha As Integer, ByVal campo As String) As Object
        Return CType(Tela.Membro(t, grade), GridView).GetRowCellValue(linha, campo)
    End Function

    ' Report 20, Compras de Produtos (Pedidos Entregues): each delivered item of the period
    ' with its price, value, taxes and delivery date; not a deleted one
    <Fact>
    Public Sub Relatorio20PedidosEntregues()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade Compra], [Preço]) VALUES (993220, 1, 'TESTE REL2 FARINHA', 'KG', 9)")
        Ambiente.Consulta("INSERT INTO [Pedidos Compras Entregues] ([CÓDIGO PRODUTO], [Loja], [Fornecedor], [Deletado], [Data Entrega], [Nº Pedido], [NF], [Quantidade Entregue], [Preço], [Valor], [CFOP], [Alíquota ICMS], [Valor Frete]) VALUES (993220, 1, 'TESTE REL2 MOINHO', 0, '" & Dia & "', 993220, '5501', 10, 4, 40, '1102', 18, 2.5)")
        Ambiente.Consulta("INSERT INTO [Pedidos Compras Entregues] ([CÓDIGO PRODUTO], [Loja], [Fornecedor], [Deletado], [Data Entrega], [Nº Pedido], [NF], [Quantidade Entregue], [Preço], [Valor]) VALUES (993220, 1, 'TESTE REL2 MOINHO', 1, '" & Dia & "', 993221, '5502', 3, 4, 12)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasProdutosPedidoEntregue)("20",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Fornecedor", "TESTE REL2 MOINHO")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 FARINHA", CStr(Valor(t, "GridView2", l(0), "Nome Produto")))
                Assert.Equal("5501", CStr(Valor(t, "GridView2", l(0), "NF")))
                Assert.Equal(4D, CDec(Valor(t, "GridView2", l(0), "Preço")))
                Assert.Equal(40D, CDec(Valor(t, "GridView2", l(0), "Valor")))
                Assert.Equal(18D, CDec(Valor(t, "GridView2", l(0), "Alíquota ICMS")))
                Assert.Equal(2.5D, CDec(Valor(t, "GridView2", l(0), "Valor Frete")))
                Assert.Equal(CDate(Dia).ToShortDateString(), CType(Tela.Membro(t, "GridView2"), GridView).GetRowCellDisplayText(l(0), "Data Entrega"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 84, Produtos Happy Hour por Hora: the happy-hour sales of the period by hour of
    ' the chosen subgroups; not a sale out of happy hour
    <Fact>
    Public Sub Relatorio84HappyHourPorHora()
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE REL2 CHOPES', 'SUBGRUPO', 1)")
        For Each venda In {"2, 18, '1'", "1, 19, '1'", "5, 18, NULL"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Subgrupo], [Loja], [Data Caixa], [Data Venda], [Composição], [Preço], [Quantidade], [Hora], [ProdutoHappyHour]) VALUES (993284, 'TESTE REL2 CHOPE', 'TESTE REL2 CHOPES', 1, '" & Dia & "', '" & Dia & "', 0, 8, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ProdutoHappyHour_Por_Hora)("84",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia), "btnFiltrar")
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 CHOPE")
                Assert.Single(l)
                Assert.Equal(2D, CDec(Valor(t, "GridView2", l(0), "18")))
                Assert.Equal(1D, CDec(Valor(t, "GridView2", l(0), "19")))
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 84 with the subgroup list sorted by name the other way round and one subgroup
    ' unticked: only the ticked subgroup's happy-hour sales are listed
    <Fact>
    Public Sub Relatorio84SubgrupoDesmarcadoNaGradeOrdenada()
        For Each subgrupo In {"TESTE REL2 CERVEJAS", "TESTE REL2 CHOPES"}
            Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('" & subgrupo & "', 'SUBGRUPO', 1)")
        Next
        For Each venda In {"'TESTE REL2 LONG NECK', 'TESTE REL2 CERVEJAS'", "'TESTE REL2 CHOPE', 'TESTE REL2 CHOPES'"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Subgrupo], [Loja], [Data Caixa], [Data Venda], [Composição], [Preço], [Quantidade], [Hora], [ProdutoHappyHour]) VALUES (993284, " & venda & ", 1, '" & Dia & "', '" & Dia & "', 0, 8, 1, 18, '1')")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ProdutoHappyHour_Por_Hora)("84",
            Sub(t)
                Dim subgrupos = CType(Tela.Membro(t, "GridViewSubgrupos"), GridView)
                subgrupos.Columns("Subgrupo").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                Dim cervejas = Enumerable.Range(0, subgrupos.RowCount).Single(Function(i) CStr(subgrupos.GetRowCellValue(i, "Subgrupo")) = "TESTE REL2 CERVEJAS")
                Assert.NotEqual(cervejas, subgrupos.GetDataSourceRowIndex(cervejas))
                subgrupos.SetRowCellValue(cervejas, "colCheck", False)
                Filtra(t, CDate(Dia), CDate(Dia), "btnFiltrar")
                Assert.Single(Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 CHOPE"))
                Assert.Empty(Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 LONG NECK"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 83, Produtos Vendidos por Setor: the quantities sold in the period by the
    ' checked sectors; not those of a sector unchecked on the screen
    <Fact>
    Public Sub Relatorio83VendasPorSetor()
        For Each setor In {"TESTE REL2 BAR", "TESTE REL2 SALAO"}
            Ambiente.Consulta("INSERT INTO [SetoresVenda] ([CorTela], [Setor], [IDTIPOTELA], [Ativo], [Tela], [DataCriacao], [DataModificacao]) VALUES ('0;0;0', '" & setor & "', 1, 1, 'BALCAO', '" & Dia & "', '" & Dia & "')")
        Next
        For Each venda In {"'TESTE REL2 BAR', 2", "'TESTE REL2 BAR', 1", "'TESTE REL2 SALAO', 4"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [Loja], [Data Caixa], [Composição], [Preço], [Setor], [Quantidade]) VALUES (993283, 'TESTE REL2 CAIPIRINHA', 'BEBIDAS', 1, '" & Dia & "', 0, 12, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosVendidosPorSetor)("83",
            Sub(t)
                Dim setores = CType(Tela.Membro(t, "GridView1"), GridView)
                setores.SetRowCellValue(Linhas(t, "GridView1", "Setor", "TESTE REL2 SALAO").Single(), "Marcar", False)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 CAIPIRINHA")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 BAR", CStr(Valor(t, "GridView2", l(0), "Setor")))
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ''' <summary>A sale of the day in till 9332: product, quantity, price, tax situation, rate, CFOP, CST, NFC-e.</summary>
    Private Shared Sub VendaNoCaixa(ByVal valores As String)
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Tributo], [Imposto], [CFOP], [CST], [NFCe], [Loja], [Nº Caixa], [Período], [Data Caixa], [Composição]) VALUES (" & valores & ", 1, 9332, 'NOITE', '" & Dia & "', 0)")
    End Sub

    ' Report 87, Registro Analítico do Movimento Diário: the day's NFC-e sales of the till by
    ' tax situation, CFOP, CST and rate, with their total, ICMS base and tax; not a receipt of another kind
    <Fact>
    Public Sub Relatorio87RegistroAnalitico()
        VendaNoCaixa("993287, 'TESTE REL2 PRATO', 2, 10, 'T', 18, '5102', '000', 1")
        VendaNoCaixa("993288, 'TESTE REL2 SALADA', 1, 10, 'T', 18, '5102', '000', 1")
        VendaNoCaixa("993289, 'TESTE REL2 REFRI', 3, 5, 'F', 0, '5405', '060', 1")
        VendaNoCaixa("993287, 'TESTE REL2 PRATO', 4, 10, 'T', 18, '5102', '000', 0")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Registro_Analitico_Movimento_Diario)("87",
            Sub(t)
                CType(Tela.Membro(t, "chkCaixa"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nº Caixa", "9332")
                Assert.Equal(2, l.Count)
                Dim tributado = l.Single(Function(i) CStr(Valor(t, "GridView1", i, "CFOP")) = "5102")
                Assert.Equal(30D, CDec(Valor(t, "GridView1", tributado, "ValorTotal")))
                Assert.Equal(30D, CDec(Valor(t, "GridView1", tributado, "BaseCalculoIcmsIss")))
                Assert.Equal(5.4D, CDec(Valor(t, "GridView1", tributado, "ValorIcmsIss")))
                Dim substituido = l.Single(Function(i) CStr(Valor(t, "GridView1", i, "CFOP")) = "5405")
                Assert.Equal(15D, CDec(Valor(t, "GridView1", substituido, "ValorTotal")))
                Assert.Equal(0D, CDec(Valor(t, "GridView1", substituido, "ValorIcmsIss")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 82, Combos Vendidos: the combos of the chosen list sold in the period, how many,
    ' at what price and discount; not one sold on another day
    <Fact>
    Public Sub Relatorio82CombosVendidos()
        Ambiente.Consulta("INSERT INTO [Combo] ([codigo], [CodigoLoja], [Descricao], [ValorDesconto]) VALUES (9382, 1, 'TESTE REL2 COMBO', 3)")
        For Each venda In {"1, '" & Dia & " 20:15'", "2, '" & Dia & " 21:40'", "3, '2026-11-04 12:00'"}
            Dim id = "11111111-2222-3333-4444-55555555938" & venda.Substring(0, 1)
            Ambiente.Consulta("INSERT INTO [CombosVendidos local] ([ID], [NumLoja], [CodigoCombo], [ValorDesconto], [DataVenda]) VALUES ('" & id & "', 1, 9382, 3, " & venda.Substring(3) & ")")
            Ambiente.Consulta("INSERT INTO [CombosVendidosItens Local] ([ComboVendidoId], [ComboId], [Valor], [Quantidade]) VALUES ('" & id & "', 9382, 10, 2)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Combos_Vendidos)("82",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Descricao", "TESTE REL2 COMBO")
                Assert.Single(l)
                Assert.Equal(2, CInt(Valor(t, "GridView2", l(0), "QtdCombosVendidos")))
                Assert.Equal(20D, CDec(Valor(t, "GridView2", l(0), "ValorCombo")))
                Assert.Equal(6D, CDec(Valor(t, "GridView2", l(0), "ValorDescontoTotal")))
                Assert.Equal(34D, CDec(Valor(t, "GridView2", l(0), "ValorTotal")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 81, Venda Sintética: each product sold in the period with its quantity, price,
    ' total and share, and the period's receipts, average ticket, cash drops and what is left; the
    ' store areas listed for its filter by their description, after the blank one
    <Fact>
    Public Sub Relatorio81VendaSintetica()
        Const Dia81 As String = "2026-10-23"
        Ambiente.Consulta("INSERT INTO [Area_Loja] ([Codigo_Area], [Desc_Area]) VALUES (9381, 'TESTE REL2 SALAO')")
        Dim areas As New List(Of String)
        For Each venda In {"'TESTE REL2 SUCO', 'TESTE REL2 SUCOS', 2, 5", "'TESTE REL2 SUCO', 'TESTE REL2 SUCOS', 1, 5", "'TESTE REL2 BOLO', 'TESTE REL2 DOCES', 1, 5"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Subgrupo], [Quantidade], [Preço], [Loja], [Nº Caixa], [Data Caixa], [Composição]) VALUES (993281, " & venda & ", 1, 9332, '" & Dia81 & "', 0)")
        Next
        For Each movimento In {"93281, 30, 0", "93282, 20, 0", "93283, -10, 1"}
            Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia81 & "', 9332, " & movimento & ", 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Venda_Sintetica)("81",
            Sub(t)
                areas.AddRange(CType(Tela.Membro(t, "cbArea"), ComboBox).Items.Cast(Of DataRowView)().Select(Function(r) r("Sigla").ToString()))
                Filtra(t, CDate(Dia81), CDate(Dia81))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 SUCO")
                Assert.Single(l)
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "QTDEVENDAPRODUTO")))
                Assert.Equal(5D, CDec(Valor(t, "GridView2", l(0), "PRECOPRODUTO")))
                Assert.Equal(15D, CDec(Valor(t, "GridView2", l(0), "VLRTOTALPRODUTO")))
                Assert.Equal(75D, CDec(Valor(t, "GridView2", l(0), "PERCENTUALVENDAS")))
                Assert.Equal(2D, CDec(Valor(t, "GridView2", l(0), "QTDEVENDA")))
                Assert.Equal(25D, CDec(Valor(t, "GridView2", l(0), "TICKETMEDIOVENDA")))
                Assert.Equal(10D, CDec(Valor(t, "GridView2", l(0), "DESPESA")))
                Assert.Equal(40D, CDec(Valor(t, "GridView2", l(0), "DIFERENCA")))
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal("", areas(0))
        Assert.Contains("TESTE REL2 SALAO", areas)
    End Sub

    ' Report 67, Mapa Resumo ECF: the store's Z reduction of the day with its grand total,
    ' gross sale, cancellations, discounts, net sale and its ICMS rate with base and tax
    <Fact>
    Public Sub Relatorio67MapaResumoECF()
        Ambiente.Consulta("INSERT INTO [Livros Fiscais] ([Loja], [Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Contador Z Final], [coo final], [tg inicial], [tg final], [Cancelamentos], [Valor Contabil], [Isento], [Aliquota 1], [Base ICMS 1], [Valor ICMS 1]) VALUES (1, '" & Dia & "', '932', 'TSTI32B67', 67, '4567', 1000, '1150', 10, 130, 5, 18, 100, 18)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Mapa_Resumo_ECF)("67",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nº ECF", "932")
                Assert.Single(l)
                Assert.Equal(67, CInt(Valor(t, "GridView1", l(0), "CRZ")))
                Assert.Equal(1150D, CDec(Valor(t, "GridView1", l(0), "Totalizador Geral")))
                Assert.Equal(150D, CDec(Valor(t, "GridView1", l(0), "Venda Bruta")))
                Assert.Equal(10D, CDec(Valor(t, "GridView1", l(0), "Totalizador de Cancelamentos")))
                Assert.Equal(10D, CDec(Valor(t, "GridView1", l(0), "Totalizador de Descontos")))
                Assert.Equal(130D, CDec(Valor(t, "GridView1", l(0), "Venda Líquida")))
                Assert.Equal(18D, CDec(Valor(t, "GridView1", l(0), "TP 01")))
                Assert.Equal(100D, CDec(Valor(t, "GridView1", l(0), "Base Calculo TP 01")))
                Assert.Equal(18D, CDec(Valor(t, "GridView1", l(0), "Valor TP 01")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 92, Consumo de Clientes Detalhado: a customer's fiscal receipts of the period,
    ' their value, value less the discount, net value, visits and last visit; not a receipt of another day
    <Fact>
    Public Sub Relatorio92ConsumoDetalhado()
        FuncoesDados.Licenca_NFe = True
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone]) VALUES (993292, 1, 'TESTE REL2 CLIENTE', '1199990000')")
        For Each cupom In {"93291, '" & Dia & "', 30, 5, 25", "93292, '" & Dia & "', 20, 0, 20", "93293, '2026-11-04', 50, 0, 50"}
            Ambiente.Consulta("INSERT INTO [ECF Log] ([Nº Cupom], [Data Caixa], [SUBTOTAL DOCUMENTO], [DESCONTO SUBTOTAL], [Total Documento], [codigo_cliente], [Loja], [cupom fiscal]) VALUES (" & cupom & ", 993292, 1, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Consumo_Clientes_Detalhado)("92",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "CodigoCliente", "993292")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 CLIENTE", CStr(Valor(t, "GridView1", l(0), "NomeCliente")))
                Assert.Equal(50D, CDec(Valor(t, "GridView1", l(0), "Valor")))
                Assert.Equal(45D, CDec(Valor(t, "GridView1", l(0), "ValorComDesconto")))
                Assert.Equal(45D, CDec(Valor(t, "GridView1", l(0), "ValorLiquido")))
                Assert.Equal(2, CInt(Valor(t, "GridView1", l(0), "Visitas")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 65, Listagem de Cupons: a double click on a receipt of the list opens the
    ' closed tills' receipts window on it, with its total and customer
    <Fact>
    Public Sub Relatorio65DuploCliqueMostraOCupom()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (993292, 1, 'TESTE REL2 CLIENTE')")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [COO], [Valor Total], [Sangria], [Repique], [Código Cliente], [Loja Cliente]) VALUES (1, '" & Dia & "', 9332, 93265, 'NOITE', 4365, 42, 0, 0, 993292, '1')")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Nº Caixa], [Nº Cupom], [Período], [Data Caixa], [Composição]) VALUES (993265, 'TESTE REL2 CAFE', 6, 7, 1, 9332, 93265, 'NOITE', '" & Dia & "', 0)")
        Dim cupons As New List(Of String)
        Dim totais As New List(Of Decimal)
        Dim clientes As New List(Of String)
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Cupom_ECF_NFD)("65",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                vista.FocusedRowHandle = Linhas(t, "GridView1", "Nº Cupom", "93265").Single()
                Using relogio As New Timer With {.Interval = 150}
                    AddHandler relogio.Tick, Sub()
                                                 Dim janela = Application.OpenForms.OfType(Of FRM_Visualiza_Cupons)().FirstOrDefault(Function(f) f.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", Tela.Flags).GetValue(f)))
                                                 If janela Is Nothing Then Return
                                                 relogio.Stop()
                                                 Try
                                                     Dim recibos = CType(Tela.Membro(janela, "GridView2"), GridView)
                                                     For i = 0 To recibos.DataRowCount - 1
                                                         cupons.Add(Convert.ToString(recibos.GetRowCellValue(i, "Nº Cupom")))
                                                         totais.Add(CDec(recibos.GetRowCellValue(i, "Total")))
                                                         clientes.Add(Convert.ToString(recibos.GetRowCellValue(i, "Nome Cliente")))
                                                     Next
                                                 Finally
                                                     janela.Close()
                                                 End Try
                                             End Sub
                    relogio.Start()
                    ' the double click of the grid, as the mouse gives it
                    Dim grade = GetType(GridView).GetField("grid", Tela.Flags).GetValue(vista)
                    GetType(Control).GetMethod("OnDoubleClick", Tela.Flags).Invoke(grade, {EventArgs.Empty})
                End Using
            End Sub)
        Assert.True(cupons.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal({"93265"}, cupons)
        Assert.Equal({42D}, totais)
        Assert.Equal({"TESTE REL2 CLIENTE"}, clientes)
        Assert.Empty(mensagens)
    End Sub

    ' Report 32, Sangrias: the day's cash drops of the store with their creditor and value;
    ' not a receipt of the same till
    <Fact>
    Public Sub Relatorio32Sangrias()
        For Each movimento In {"93232, -40, 1, 'TESTE REL2 FORNECEDOR'", "93233, 25, 0, NULL"}
            Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Valor Total], [Sangria], [Credor], [Repique]) VALUES (1, '" & Dia & "', 9332, " & movimento & ", 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Sangrias)("32",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Assert.Empty(Linhas(t, "GridView2", "Nº Cupom", "93233"))
                Dim l = Linhas(t, "GridView2", "Nº Cupom", "93232")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 FORNECEDOR", CStr(Valor(t, "GridView2", l(0), "Credor")))
                Assert.Equal(-40D, CDec(Valor(t, "GridView2", l(0), "Valor Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 38, Pedidos Reimpressos: a bill printed again in the period, by whom and when
    <Fact>
    Public Sub Relatorio38PedidosReimpressos()
        Ambiente.Consulta("INSERT INTO [Contas Reimpressas] ([Data Caixa], [Período], [Operador], [Data/Hora Reimpressão], [Nº Cupom], [Valor], [Código Loja]) VALUES ('" & Dia & "', 'NOITE', 'TESTE REL2 CAIXA', '" & Dia & " 21:30', 93238, 77, 1)")
        Ambiente.Consulta("INSERT INTO [Contas Reimpressas] ([Data Caixa], [Período], [Operador], [Data/Hora Reimpressão], [Nº Cupom], [Valor], [Código Loja]) VALUES ('2026-11-04', 'NOITE', 'TESTE REL2 CAIXA', '2026-11-04 21:30', 93239, 10, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Reimpressao_Pedidos)("38",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Operador", "TESTE REL2 CAIXA")
                Assert.Single(l)
                Assert.Equal(93238, CInt(Valor(t, "GridView1", l(0), "Nº Cupom")))
                Assert.Equal(77D, CDec(Valor(t, "GridView1", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 39, Contas Canceladas: a bill cancelled in the period with its reason, value
    ' and customer
    <Fact>
    Public Sub Relatorio39ContasCanceladas()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone]) VALUES (993292, 1, 'TESTE REL2 CLIENTE', '1199990000')")
        Ambiente.Consulta("INSERT INTO [Contas Canceladas] ([Data Caixa], [Período], [Nº Caixa], [Operador], [Nº Cupom], [Motivo], [Data/Hora Cancelamento], [Mesa], [Valor], [Loja], [Código Cliente], [Loja Cliente], [Automatico]) VALUES ('" & Dia & "', 'NOITE', 9332, 'TESTE REL2 CAIXA', 93239, 'TESTE REL2 DESISTIU', '" & Dia & " 22:00', 7, 64, 1, 993292, '1', 0)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Contas_Canceladas)("39",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Motivo", "TESTE REL2 DESISTIU")
                Assert.Single(l)
                Assert.Equal(64D, CDec(Valor(t, "GridView2", l(0), "Valor")))
                Assert.Equal("TESTE REL2 CLIENTE", CStr(Valor(t, "GridView2", l(0), "Nome Cliente")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 39 with the NFC-e data option off: filtering leaves the six NFC-e columns hidden
    <Fact>
    Public Sub Relatorio39ContasCanceladasSemNFCe()
        Ambiente.Consulta("INSERT INTO [Contas Canceladas] ([Data Caixa], [Período], [Nº Caixa], [Operador], [Nº Cupom], [Motivo], [Data/Hora Cancelamento], [Mesa], [Valor], [Loja], [Automatico]) VALUES ('" & Dia & "', 'NOITE', 9332, 'TESTE REL2 CAIXA', 93240, 'TESTE REL2 ERRO', '" & Dia & " 22:10', 8, 12, 1, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Contas_Canceladas)("39",
            Sub(t)
                CType(Tela.Membro(t, "chkIncluirDadosNFCe"), DevExpress.XtraEditors.CheckEdit).Checked = False
                Filtra(t, CDate(Dia), CDate(Dia))
                For Each coluna In {"ColSerieNFCe", "ColNumeroNFCe", "ColChaveNFCe", "ColProtocoloNFCe", "ColStatusNFCe", "ColMotivoNFCe"}
                    Assert.False(CType(Tela.Membro(t, coluna), DevExpress.XtraGrid.Columns.GridColumn).Visible, coluna)
                Next
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 54, Produtos por Atendente: what each attendant sold in the period, not the
    ' parts of a composed product
    <Fact>
    Public Sub Relatorio54ProdutosPorAtendente()
        For Each venda In {"'TESTE REL2 ANA', 2, 0", "'TESTE REL2 ANA', 1, 0", "'TESTE REL2 ANA', 5, 1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Operador Venda], [Quantidade], [Composição], [Preço], [Loja], [Data Caixa], [Unidade]) VALUES (993254, 'TESTE REL2 PASTEL', " & venda & ", 6, 1, '" & Dia & "', 'UN')")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produtos_Atendente)("54",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 PASTEL")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 ANA", CStr(Valor(t, "GridView2", l(0), "Operador Venda")))
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Quantidade")))
                Assert.Equal(18D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 12, CMV: a product's sales of the period at the cost of the sale, its cost
    ' share and contribution margin
    <Fact>
    Public Sub Relatorio12CMV()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Preço Compra], [Dividido por]) VALUES (993212, 1, 'TESTE REL2 PRATO', 3, 1)")
        For Each quantidade In {"2", "2"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Preço Compra], [Dividido por], [Loja], [Data Caixa], [Composição]) VALUES (993212, 'TESTE REL2 PRATO', " & quantidade & ", 10, 4, 1, 1, '" & Dia & "', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosCMV)("12",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 PRATO")
                Assert.Single(l)
                Assert.Equal(4D, CDec(Valor(t, "GridView2", l(0), "Qtde Venda")))
                Assert.Equal(4D, CDec(Valor(t, "GridView2", l(0), "CMV")))
                Assert.Equal(40D, Math.Round(CDec(Valor(t, "GridView2", l(0), "% CMV")), 2))
                Assert.Equal(40D, CDec(Valor(t, "GridView2", l(0), "Total Vendas")))
                Assert.Equal(24D, CDec(Valor(t, "GridView2", l(0), "Total Margem")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 21, Contas a Pagar: the bills due in the period with their creditor and value;
    ' not a deleted one
    <Fact>
    Public Sub Relatorio21ContasAPagar()
        For Each conta In {"93221, 150, 0", "93222, 80, 1"}
            Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([N Controle], [Valor], [Deletado], [Loja], [Credor], [Plano de Contas], [Data Vencimento], [Pagamento]) VALUES (" & conta & ", 1, 'TESTE REL2 CREDOR', 'TESTE REL2 ALUGUEL', '" & Dia & "', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioContasaPagar)("21",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Credor", "TESTE REL2 CREDOR")
                Assert.Single(l)
                Assert.Equal(150D, CDec(Valor(t, "GridView2", l(0), "Valor")))
                Assert.Equal("TESTE REL2 ALUGUEL", CStr(Valor(t, "GridView2", l(0), "Plano de Contas")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 23, Estoque Geral: a product of the store with its stock and the stock's value
    ' at its purchase price
    <Fact>
    Public Sub Relatorio23EstoqueGeral()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Quantidade Estoque], [Preço Compra], [Dividido por]) VALUES (993223, 1, 'TESTE REL2 ARROZ', 'INSUMOS', 'GRAOS', 4, 2.5, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioEstoqueGeral)("23",
            Sub(t)
                CType(Tela.Membro(t, "btFiltrar"), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, "btFiltrar"), Nothing)
                Application.DoEvents()
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 ARROZ")
                Assert.Single(l)
                Assert.Equal(4D, CDec(Valor(t, "GridView2", l(0), "Quantidade Estoque")))
                Assert.Equal(10D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 23 for an inventory count after "Sem Preço": the price and value columns stay
    ' hidden
    <Fact>
    Public Sub Relatorio23InventarioSemPrecos()
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioEstoqueGeral)("23",
            Sub(t)
                CType(Tela.Membro(t, "ChkPreco"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkInventario"), DevExpress.XtraEditors.CheckEdit).Checked = True
                For Each coluna In {"ColPrecoVenda", "ColPrecoCompra", "ColValor"}
                    Assert.False(CType(Tela.Membro(t, coluna), DevExpress.XtraGrid.Columns.GridColumn).Visible, coluna)
                Next
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 25, Produtos Compostos e Processados: the store's composed products, not a
    ' plain one
    <Fact>
    Public Sub Relatorio25ProdutosCompostos()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Produto Composto], [Processado], [Preço Venda]) VALUES (993225, 1, 'TESTE REL2 MOLHO', 1, 1, 9)")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Produto Composto], [Processado], [Preço Venda]) VALUES (993226, 1, 'TESTE REL2 TOMATE', 0, 0, 2)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComposicoes)("25",
            Sub(t)
                CType(Tela.Membro(t, "btFiltrar"), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, "btFiltrar"), Nothing)
                Application.DoEvents()
                Assert.Single(Linhas(t, "GridView1", "Nome Produto", "TESTE REL2 MOLHO"))
                Assert.Empty(Linhas(t, "GridView1", "Nome Produto", "TESTE REL2 TOMATE"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 25, Produtos Compostos e Processados: a compound clicked with two stores ticked
    ' unticks them, and the store list stays to tick one again
    <Fact>
    Public Sub Relatorio25DuasLojasMantemAListaDeLojas()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Produto Composto], [Processado], [Preço Venda]) VALUES (993225, 1, 'TESTE REL2 MOLHO', 1, 1, 9)")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (99325, 'TESTE REL2 LOJA')")
        Ambiente.Consulta("INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (" & Configuracoes.Config.ConfigUsuarioCodigo & ", 99325)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComposicoes)("25",
            Sub(t)
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                Dim loja = Function(codigo As Integer) Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) CInt(lojas.GetRowCellValue(i, "Código Loja")) = codigo)
                lojas.SetRowCellValue(loja(1), "Marcar", True)
                CType(Tela.Membro(t, "btFiltrar"), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, "btFiltrar"), Nothing)
                Application.DoEvents()
                CType(Tela.Membro(t, "GridView1"), GridView).FocusedRowHandle = Linhas(t, "GridView1", "Nome Produto", "TESTE REL2 MOLHO").Single()
                lojas.SetRowCellValue(loja(99325), "Marcar", True)
                t.GetType().GetMethod("GridView1_Click", Tela.Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Application.DoEvents()
                Assert.Equal(2, lojas.DataRowCount)
            End Sub)
        Assert.Equal({"É permitido apenas uma loja por vez."}, mensagens)
    End Sub

    ' Report 41, Listagem de Inventário: a stock count of the period with what was counted,
    ' the stock and the difference; not a count of another day
    <Fact>
    Public Sub Relatorio41Inventario()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993241, 1, 'TESTE REL2 FEIJAO', 'KG')")
        For Each contagem In {"'" & Dia & "', 9, 10, '-1'", "'2026-11-04', 8, 9, '-1'"}
            Ambiente.Consulta("INSERT INTO [Inventario] ([Loja], [Código Inventario], [Operador], [Data], [Código Produto], [Código Estoque], [Inventário], [Estoque], [Diferença], [Valor]) VALUES (1, 9341, 'TESTE REL2 ESTOQUISTA', " & contagem.Split(","c)(0) & ", 993241, 0, " & String.Join(",", contagem.Split(","c).Skip(1)) & ", 4)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Inventario)("41",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 FEIJAO")
                Assert.Single(l)
                Assert.Equal("9", CStr(Valor(t, "GridView2", l(0), "Inventário")))
                Assert.Equal(10D, CDec(Valor(t, "GridView2", l(0), "Estoque")))
                Assert.Equal("-1", CStr(Valor(t, "GridView2", l(0), "Diferença")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 43, Transferência entre Estoques: the product moved between the store's stock
    ' rooms in the period, summed; not a movement that is no transfer
    <Fact>
    Public Sub Relatorio43TransferenciaEntreEstoques()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993243, 1, 'TESTE REL2 OLEO', 'LT')")
        For Each movimento In {"2, 16, 1", "3, 24, 1", "5, 40, 0"}
            Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Loja], [Data], [Código Estoque Origem], [Código Estoque Destino], [Operador], [Código Transferencia], [Preço], [Quantidade], [Valor], [Transferência]) VALUES (993243, 1, '" & Dia & "', 0, 1, 'TESTE REL2 ESTOQUISTA', 9343, 8, " & movimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Transferencia_Entre_Estoque)("43",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 OLEO")
                Assert.Single(l)
                Assert.Equal(5D, CDec(Valor(t, "GridView2", l(0), "Quantidade")))
                Assert.Equal(40D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 50, Fechamentos Recebidos: a till closing received from the store in the period
    <Fact>
    Public Sub Relatorio50FechamentosRecebidos()
        Ambiente.Consulta("INSERT INTO [Fechamentos Recebidos] ([Nº Caixa], [Nº Fechamento], [Loja], [Data Caixa], [Período]) VALUES (9332, 9350, 1, '" & Dia & "', 'NOITE')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Fechamento_Recebidos_Detalhes)("50",
            Sub(t)
                CType(Tela.Membro(t, "chkDetalhe"), DevExpress.XtraEditors.CheckEdit).Checked = False
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nº Caixa", "9332")
                Assert.Single(l)
                Assert.Equal(9350, CInt(Valor(t, "GridView1", l(0), "Contador")))
                Assert.Equal("NOITE", CStr(Valor(t, "GridView1", l(0), "Período Abertura")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 48, Giro de Mesas: how many times a table turned in the period and what it
    ' billed, by till
    <Fact>
    Public Sub Relatorio48GiroDeMesas()
        For Each faturamento In {"30", "50"}
            Ambiente.Consulta("INSERT INTO [Giro de Mesas] ([Mesa], [Faturamento], [Data Caixa], [Loja], [Período], [Nº Caixa]) VALUES (932, '" & faturamento & "', '" & Dia & "', 1, 'NOITE', 9332)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Giro_Mesas)("48",
            Sub(t)
                CType(Tela.Membro(t, "chkCaixa"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nº Caixa", "9332")
                Assert.Single(l)
                Assert.Equal(932, CInt(Valor(t, "GridView1", l(0), "Mesa")))
                Assert.Equal(2, CInt(Valor(t, "GridView1", l(0), "Giro")))
                Assert.Equal(80D, CDec(Valor(t, "GridView1", l(0), "Faturamento")))
                Assert.Equal(40D, CDec(Valor(t, "GridView1", l(0), "Faturamento Medio")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 22, Contas a Pagar Mensal: the year's bills of an account, month by month,
    ' with the year's total
    <Fact>
    Public Sub Relatorio22ContasAPagarMensal()
        For Each conta In {"93223, 150, '2026-11-10'", "93224, 50, '2026-03-10'", "93225, 70, '2025-11-10'"}
            Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([N Controle], [Valor], [Data Vencimento], [Loja], [Credor], [Plano de Contas], [Plano de Contas2], [Deletado], [Pagamento], [Compra]) VALUES (" & conta & ", 1, 'TESTE REL2 CREDOR', 'TESTE REL2 ALUGUEL', 'TESTE REL2 DESPESAS', 0, 0, 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioContasaPagarMensal)("22",
            Sub(t)
                CType(Tela.Membro(t, "txtDataInicio"), Control).Text = "2026"
                CType(Tela.Membro(t, "btFiltrar"), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, "btFiltrar"), Nothing)
                Application.DoEvents()
                Dim l = Linhas(t, "GridView2", "Plano de Contas2", "TESTE REL2 DESPESAS")
                Assert.Single(l)
                Assert.Equal(150D, CDec(Valor(t, "GridView2", l(0), "Nov")))
                Assert.Equal(50D, CDec(Valor(t, "GridView2", l(0), "Mar")))
                Assert.Equal(200D, CDec(Valor(t, "GridView2", l(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 6, Fluxo de Caixa: a day of the period with what is to be received (the card
    ' payments not yet cleared) and to be paid (the open bills), day by day
    <Fact>
    Public Sub Relatorio6FluxoDeCaixa()
        Const Dia6 As String = "2031-02-13"
        Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([N Controle], [Valor], [Data Vencimento], [Loja], [Credor], [Deletado], [Pagamento]) VALUES (93206, 100, '" & Dia6 & "', 1, 'TESTE REL2 CREDOR', 0, 0)")
        Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([N Controle], [Valor], [Data Vencimento], [Loja], [Credor], [Deletado], [Pagamento]) VALUES (93207, 45, '" & Dia6 & "', 1, 'TESTE REL2 CREDOR', 0, 1)")
        Ambiente.Consulta("INSERT INTO [Recebimentos] ([Nº Caixa], [Loja], [Data Vencimento], [Valor Total], [Valor Líquido], [Compensado]) VALUES (9332, 1, '" & Dia6 & "', 32, 30, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_Fluxo_Caixa)("6",
            Sub(t)
                Filtra(t, CDate(Dia6), CDate(Dia6))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim l = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CDate(vista.GetRowCellValue(i, "Data")) = CDate(Dia6)).ToList()
                Assert.Single(l)
                Assert.Equal(30D, CDec(Valor(t, "GridView2", l(0), "Receber")))
                Assert.Equal(100D, CDec(Valor(t, "GridView2", l(0), "Pagar")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 31, Descontos: the day's discounts of a reason, summed in the total column
    <Fact>
    Public Sub Relatorio31Descontos()
        For Each desconto In {"5", "7"}
            Ambiente.Consulta("INSERT INTO [Descontos] ([Motivo], [Data Caixa], [Valor Desconto], [Loja], [Nº Caixa]) VALUES ('TESTE REL2 ANIVERSARIO', '" & Dia & "', " & desconto & ", 1, 9332)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioDescontos)("31",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Motivo", "TESTE REL2 ANIVERSARIO")
                Assert.Single(l)
                Assert.Equal(12D, CDec(Valor(t, "GridView2", l(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 74, Vendas de Produtos e Adicionais: the extras sold with a product in the
    ' period, summed
    <Fact>
    Public Sub Relatorio74ProdutosEAdicionais()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo]) VALUES (993274, 1, 'TESTE REL2 PIZZA', 'PIZZAS', 'SALGADAS')")
        For Each quantidade In {"2", "1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Código Adicional], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição]) VALUES (993275, 'TESTE REL2 BORDA', 993274, " & quantidade & ", 4, 1, '" & Dia & "', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Vendas_Produtos_e_Adicionais)("74",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Adicional", "TESTE REL2 BORDA")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 PIZZA", CStr(Valor(t, "GridView2", l(0), "Produto")))
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Quantidade")))
                Assert.Equal(12D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 74, group choice: a plain (not composite) product with a blank group gives no empty
    ' group to tick; a named group is listed
    <Fact>
    Public Sub Relatorio74GrupoEmBrancoNaoListado()
        For Each produto In {"993276, 1, 'TESTE REL2 AGUA', ''", "993277, 1, 'TESTE REL2 SUCO', 'TESTE REL2 BEBIDAS'"}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Produto Composto]) VALUES (" & produto & ", 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Vendas_Produtos_e_Adicionais)("74",
            Sub(t)
                CType(Tela.Membro(t, "chkGrupoSelect"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Application.DoEvents()
                Assert.Single(Linhas(t, "GridViewGrupos", "Grupo", "TESTE REL2 BEBIDAS"))
                Assert.Empty(Linhas(t, "GridViewGrupos", "Grupo", ""))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 79, Clientes com Devolução em Atraso: the customer of a loan order returned after
    ' the agreed day, with the days late; not one returned in time
    <Fact>
    Public Sub Relatorio79DevolucaoAtrasada()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (993292, 1, 'TESTE REL2 CLIENTE')")
        For Each pedido In {"993279, '2026-11-06'", "993278, '2026-11-02'"}
            Ambiente.Consulta("INSERT INTO [pedido] ([ID_PEDIDO], [ID_LOJA], [Código Loja], [Código Cliente], [STATUS], [DT_RETORNO_PREVISTO], [DT_RETORNO]) VALUES (" & pedido.Split(","c)(0) & ", 1, 1, 993292, 1, '" & Dia & "'," & pedido.Split(","c)(1) & ")")
            Ambiente.Consulta("INSERT INTO [pedido_item] ([ID_PEDIDO], [ID_LOJA], [Loja], [ID_TIPO_NOTA], [SEQ_ITEM_PEDIDO]) VALUES (" & pedido.Split(","c)(0) & ", 1, 1, 2, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ComodatoConsignacao_EmAtraso)("79",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "NOME", "TESTE REL2 CLIENTE")
                Assert.Single(l)
                Assert.Equal(993279, CInt(Valor(t, "GridView1", l(0), "PEDIDO")))
                Assert.Equal(3, CInt(Valor(t, "GridView1", l(0), "DIAS")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 79: PreparaDataset lists the procedure's customers with late returns in the
    ' screen's Nome, Pedido and Dias table
    <Fact>
    Public Sub Relatorio79PreparaDatasetListaOsAtrasos()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (993292, 1, 'TESTE REL2 CLIENTE')")
        Ambiente.Consulta("INSERT INTO [pedido] ([ID_PEDIDO], [ID_LOJA], [Código Loja], [Código Cliente], [STATUS], [DT_RETORNO_PREVISTO], [DT_RETORNO]) VALUES (993279, 1, 1, 993292, 1, '" & Dia & "', '2026-11-06')")
        Ambiente.Consulta("INSERT INTO [pedido_item] ([ID_PEDIDO], [ID_LOJA], [Loja], [ID_TIPO_NOTA], [SEQ_ITEM_PEDIDO]) VALUES (993279, 1, 1, 2, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ComodatoConsignacao_EmAtraso)("79",
            Sub(t)
                Assert.True(t.PreparaDataset())
                Dim l = Linhas(t, "GridView1", "NOME", "TESTE REL2 CLIENTE")
                Assert.Single(l)
                Assert.Equal(993279, CInt(Valor(t, "GridView1", l(0), "PEDIDO")))
                Assert.Equal(3, CInt(Valor(t, "GridView1", l(0), "DIAS")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 42, Transferência entre Lojas (listed with the multi-store licence): the stock
    ' the ticked store sent to another in the period, summed; not a move between its own stock rooms
    <Fact>
    Public Sub Relatorio42TransferenciaEntreLojas()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993242, 1, 'TESTE REL2 CAFE', 'KG')")
        For Each movimento In {"4, 20, 1", "1, 5, 0"}
            Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Loja], [Loja Destino], [Data], [Operador], [Código Transferencia], [Preço], [Quantidade], [Valor], [Transferência Loja]) VALUES (993242, 1, '2', '" & Dia & "', 'TESTE REL2 ESTOQUISTA', 9342, 5, " & movimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Transferencia_Estoque_Lojas)("42",
            Sub(t)
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = "1"), "Marcar", True)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 CAFE")
                Assert.Single(l)
                Assert.Equal(4D, CDec(Valor(t, "GridView2", l(0), "Quantidade")))
                Assert.Equal(20D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 90, Débito Automático (listed with its licence): the franchise fee sent to the
    ' bank from the ticked account, by remittance date, with its document, value and sales period
    <Fact>
    Public Sub Relatorio90DebitoAutomatico()
        Configuracoes.Config.Licenca_Debito_Automatico = True
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Loja], [Nome Conta]) VALUES (9390, 1, 'TESTE REL2 BANCO')")
        Ambiente.Consulta("INSERT INTO [ControleRemessaDebitoAutomatico] ([CodigoLoja], [CodigoContaFinanceira], [NumeroDocumento], [NumeroSequencialArquivo], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [DataGeracao], [RemessaGerada], [Conciliado]) VALUES (1, 9390, 9390, 17, 1, 1000, 50, '2026-10-01', '2026-10-31', '2026-11-20', '" & Dia & "', 1, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioDebitoAutomatico)("90",
            Sub(t)
                Dim contas = CType(Tela.Membro(t, "gvContas"), GridView)
                contas.SetRowCellValue(Enumerable.Range(0, contas.DataRowCount).Single(Function(i) contas.GetRowCellDisplayText(i, "Código") = "9390"), "Marcar", True)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "gvDados", "Documento", "9390")
                Assert.Single(l)
                Assert.Equal("TESTE REL2 BANCO", CStr(Valor(t, "gvDados", l(0), "NomeConta")))
                Assert.Equal(17, CInt(Valor(t, "gvDados", l(0), "NSARemessa")))
                Assert.Equal(50D, CDec(Valor(t, "gvDados", l(0), "Valor")))
                Assert.Equal("TAXA DE FRANQUIA", CStr(Valor(t, "gvDados", l(0), "Tipo")))
                Assert.Equal("01/10/2026 a 31/10/2026", CStr(Valor(t, "gvDados", l(0), "Periodo")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' report 90 with neither reconciled nor unreconciled checked: it says so and lists nothing
    <Fact>
    Public Sub Relatorio90SemConciliacaoAvisa()
        Configuracoes.Config.Licenca_Debito_Automatico = True
        Dim linhas As Integer = -1
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioDebitoAutomatico)("90",
            Sub(t)
                CType(Tela.Membro(t, "chkConciliado"), DevExpress.XtraEditors.CheckEdit).Checked = False
                CType(Tela.Membro(t, "chkNaoConciliado"), DevExpress.XtraEditors.CheckEdit).Checked = False
                Filtra(t, CDate(Dia), CDate(Dia))
                linhas = CType(Tela.Membro(t, "gvDados"), GridView).DataRowCount
            End Sub)
        Assert.Equal({"Selecione ao menos um tipo de filtro: " & vbNewLine & "CONCILIADO ou NÃO CONCILIADO"}, mensagens)
        Assert.Equal(0, linhas)
    End Sub

    ' Report 23 after an inventory count is unticked again: the purchase price and value
    ' columns come back with the others
    <Fact>
    Public Sub Relatorio23InventarioDesmarcadoMostraPrecos()
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioEstoqueGeral)("23",
            Sub(t)
                Dim inventario = CType(Tela.Membro(t, "chkInventario"), DevExpress.XtraEditors.CheckEdit)
                inventario.Checked = True
                inventario.Checked = False
                For Each coluna In {"ColPrecoVenda", "ColPrecoCompra", "ColValor"}
                    Assert.True(CType(Tela.Membro(t, coluna), DevExpress.XtraGrid.Columns.GridColumn).Visible, coluna)
                Next
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 31, Descontos: the Início caption stands over the start date and Fim over the
    ' end date
    <Fact>
    Public Sub Relatorio31LegendasDoPeriodo()
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioDescontos)("31",
            Sub(t)
                Dim inicio = CType(Tela.Membro(t, "Label1"), Control)
                Dim fim = CType(Tela.Membro(t, "Label2"), Control)
                Assert.Equal("Início", inicio.Text)
                Assert.Equal(CType(Tela.Membro(t, "txtDataInicio"), Control).Left, inicio.Left)
                Assert.Equal(CType(Tela.Membro(t, "txtDataFim"), Control).Left, fim.Left)
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 43, Transferência entre Estoques: a transfer into a stock room with no register,
    ' the central stock, names its destination ESTOQUE CENTRAL, as it names such an origin
    <Fact>
    Public Sub Relatorio43DestinoSemCadastroEEstoqueCentral()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993244, 1, 'TESTE REL2 VINAGRE', 'LT')")
        Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Loja], [Data], [Código Estoque Origem], [Código Estoque Destino], [Operador], [Código Transferencia], [Preço], [Quantidade], [Valor], [Transferência]) VALUES (993244, 1, '" & Dia & "', 1, 0, 'TESTE REL2 ESTOQUISTA', 9344, 8, 2, 16, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Transferencia_Entre_Estoque)("43",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL2 VINAGRE")
                Assert.Single(l)
                Assert.EndsWith(" - ESTOQUE CENTRAL", CStr(Valor(t, "GridView2", l(0), "Estoque Destino")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub
End Class
