Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' The reports of Relatórios ▸ Descritivos: FRM_Relatorios lists them by number,
''' the chosen one opens, filters by store and period and fills its grid from its Proc_Rel_N, behind
''' the licence check, on rows the test seeds.
''' </summary>
Public Class RelatoriosTests
    Implements IDisposable

    Private Const Dia As String = "2026-11-03"

    Public Sub New()
        Tela.Retaguarda()
        Licenca_Multilojas = False
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_Multilojas = False
        Config.Config_Geral_Sodexho = False
        FuncoesDados.Licenca_Grupo_Multiloja = ""
        Licenca_Office = False
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Caixa] WHERE [Nº Caixa] = 93")
        Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Nº Caixa] = 93 AND [Nº Cupom] = 93203")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Plano de Contas] WHERE [Nome Conta] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Fornecedores] WHERE [Nome Fornecedor] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Motivos Cancelamento] WHERE [Cancelamento] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Nome Cliente] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Livros Fiscais] WHERE [Nº Serie ECF] LIKE 'TESTEI32%'")
        Ambiente.Consulta("DELETE FROM [Comissões] WHERE [Código Cliente] = 993236")
        Ambiente.Consulta("DELETE FROM [Pedidos Cancelados] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Comissões] WHERE [Código Vendedor] = 9932")
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9932")
        Ambiente.Consulta("DELETE FROM [Pedidos Compras Entregues] WHERE [Fornecedor] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Recebimentos] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Transferencia Mesa] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Diferenças de Caixa] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Conciliação de Caixa] WHERE [Nº Caixa] = 9332")
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] = 99344")
        Ambiente.Consulta("DELETE FROM [loja_usuario] WHERE [Loja] = 99344")
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Operador] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [pedido] WHERE [ID_PEDIDO] BETWEEN 993280 AND 993282")
        Ambiente.Consulta("DELETE FROM [Inventario] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Plano de Contas] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [pedido_item] WHERE [ID_PEDIDO] BETWEEN 993280 AND 993282")
        Ambiente.Consulta("DELETE FROM [Pesquisa Telemarketing] WHERE [Comentário] = 'TESTE I32 PESQUISA'")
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

    ''' <summary>Sets the screen's period and presses Filtrar.</summary>
    Private Shared Sub Filtra(ByVal t As Form, ByVal inicio As Date, ByVal fim As Date, Optional ByVal botao As String = "btFiltrar")
        CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = inicio
        CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = fim
        CType(Tela.Membro(t, botao), Button).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Coluna(ByVal t As Form, ByVal grade As String, ByVal campo As String) As List(Of String)
        Dim vista = CType(Tela.Membro(t, grade), GridView)
        Return Enumerable.Range(0, vista.DataRowCount).Select(Function(i) vista.GetRowCellDisplayText(i, campo)).ToList()
    End Function

    ''' <summary>Answers the save dialog the export opens (or an open dialog) with <paramref name="arquivo"/>.</summary>
    Friend Shared Function SalvandoComo(ByVal arquivo As String) As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm").ToList()
                                         Dim dialogo = Tela.Membro(f, "owner")
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", Tela.Flags).GetValue(dialogo), Control).Text = arquivo
                                         CType(GetType(FileDialog).GetField("openSaveButton", Tela.Flags).GetValue(dialogo), Button).PerformClick()
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    ' The list opens on its first row and leaves every report's group, number and name as listed
    <Fact>
    Public Sub ListaAbreNaPrimeiraLinhaSemMudarOsRelatorios()
        Dim lista As New FRM_Relatorios
        lista.Show()
        Try
            Application.DoEvents()
            Dim tabela = CType(Tela.Membro(lista, "DataSet_Relatorios"), Data.DataSet).Tables(0)
            Assert.DoesNotContain("0", tabela.Rows.Cast(Of Data.DataRow)().SelectMany(Function(r) r.ItemArray).Select(Function(v) CStr(v)))
            Assert.Equal(0, CType(Tela.Membro(lista, "GridView2"), GridView).FocusedRowHandle)
        Finally
            lista.Close()
        End Try
    End Sub

    ' Report 1, Venda de Produtos (Grupo, Subgrupo e Fornecedor): the seeded day's sales
    ' by group, without their parts, and Exportar ▸ Excel writes them to the .xls chosen
    <Fact>
    Public Sub Relatorio1VendasPorGrupoEExportaExcel()
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Unidade], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Composição]) VALUES (993201, 'TESTE I32 SUCO', 2, 5.5, 'UN', 'BEBIDAS', 'SUCOS', 1, '" & Dia & "', 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Unidade], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Composição]) VALUES (993201, 'TESTE I32 SUCO', 1, 5.5, 'UN', 'BEBIDAS', 'SUCOS', 1, '" & Dia & "', 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Unidade], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Composição]) VALUES (993202, 'TESTE I32 LARANJA', 3, 1, 'UN', 'INSUMOS', 'FRUTAS', 1, '" & Dia & "', 1)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Unidade], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Composição]) VALUES (993203, 'TESTE I32 BOLO', 1, 12, 'UN', 'DOCES', 'BOLOS', 1, '2026-11-04', 0)")
        Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "i32-RelatoriosVendaProdutos.xls")
        IO.File.Delete(arquivo)
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosVendidos)("1",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Assert.Equal({"TESTE I32 SUCO"}, Coluna(t, "GridView2", "Nome Produto").Where(Function(n) n.StartsWith("TESTE I32")))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 SUCO")
                Assert.Equal(3D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
                Assert.Equal(16.5D, CDec(vista.GetRowCellValue(linha, "Valor")))
                Assert.Equal("BEBIDAS", CStr(vista.GetRowCellValue(linha, "Grupo")))
                Using dialogo = SalvandoComo(arquivo)
                    Tela.Clica(t, "btnMenuExportaExcel")
                End Using
            End Sub)
        Assert.Contains("Exportação concluída !", mensagens)
        Dim planilha = IO.File.ReadAllText(arquivo)
        Assert.Contains("TESTE I32 SUCO", planilha)
        Assert.Contains("16.5", planilha)
    End Sub

    ' report 1 with none of the kinds of sale (ECF, PED, CNFM) checked: it says so and shows nothing
    <Fact>
    Public Sub Relatorio1SemTipoDeVendaAvisa()
        Dim linhas As Integer = -1
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosVendidos)("1",
            Sub(t)
                For Each caixa In {"chkECF", "chkPED", "chkCNFM"}
                    CType(Tela.Membro(t, caixa), DevExpress.XtraEditors.CheckEdit).Checked = False
                Next
                Filtra(t, CDate(Dia), CDate(Dia))
                linhas = CType(Tela.Membro(t, "GridView2"), GridView).DataRowCount
            End Sub)
        Assert.Equal({"Ao menos uma das opções de venda deve permanecer marcado (ECF, PED, CNFM)"}, mensagens)
        Assert.Equal(0, linhas)
    End Sub

    ' Report 2, Comissões por Período: an attendant's service of the period, tips apart,
    ' and what he receives at his register's percentages (10% of the service, 50% of the tips)
    <Fact>
    Public Sub Relatorio2ComissaoDoAtendente()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Comissão], [Repique]) VALUES (9932, 'TESTE I32 GARCOM', 1, '10', '50')")
        For Each servico In {"1, 30, 0", "2, 20, 0", "3, 8, 1"}
            Ambiente.Consulta("INSERT INTO [Comissões] ([Código Vendedor], [Loja], [Data Caixa], [Entrega], [Retirada Balcão], [Nº Cupom], [Valor], [Repique]) VALUES (9932, 1, '" & Dia & "', 0, 0, " & servico & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComissoes)("2",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Atendente")) = "TESTE I32 GARCOM")
                Assert.Equal(2, CInt(vista.GetRowCellValue(linha, "Atendimentos")))
                Assert.Equal(50D, CDec(vista.GetRowCellValue(linha, "Realizado")))
                Assert.Equal(8D, CDec(vista.GetRowCellValue(linha, "Repique")))
                Assert.Equal(58D, CDec(vista.GetRowCellValue(linha, "Total")))
                Assert.Equal(9D, CDec(vista.GetRowCellValue(linha, "Receber")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 77, Venda por Alíquota Efetiva: a seeded sale of a product taxed at 18% with
    ' a 40% base reduction shows by store and till at its effective rate, 10.8%, with its base and tax
    <Fact>
    Public Sub Relatorio77VendaPorAliquotaEfetiva()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Imposto], [PER_REDUCAO_BC_ICMS]) VALUES (993277, 1, 'TESTE I32 PRATO', 18, 40)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Imposto], [Loja], [Nº Caixa], [Nº Terminal], [Data Caixa], [Composição]) VALUES (993277, 'TESTE I32 PRATO', 2, 50, 18, 1, 93, 32, '" & Dia & "', 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Imposto], [Loja], [Nº Caixa], [Nº Terminal], [Data Caixa], [Composição]) VALUES (993277, 'TESTE I32 PRATO', 1, 50, 18, 2, 93, 32, '" & Dia & "', 0)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioVendaAliquotaEfetiva)("77",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CInt(vista.GetRowCellValue(i, "Nº CAIXA")) = 93).ToList()
                Assert.Single(linhas)
                Assert.Equal(1, CInt(vista.GetRowCellValue(linhas(0), "LOJA")))
                Assert.Equal(10.8D, Math.Round(CDec(vista.GetRowCellValue(linhas(0), "EFETIVA")), 2))
                Assert.Equal(18D, CDec(vista.GetRowCellValue(linhas(0), "PREVISTA")))
                Assert.Equal(60D, Math.Round(CDec(vista.GetRowCellValue(linhas(0), "BASE_CALCULO_ICMS")), 2))
                Assert.Equal(10.8D, Math.Round(CDec(vista.GetRowCellValue(linhas(0), "IMPOSTO")), 2))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 65, Listagem de Cupons (ECF, PED, CNFM): the seeded day's receipts with their
    ' COO, consumer's CPF and total; a cash drop of the same till is not a receipt
    <Fact>
    Public Sub Relatorio65ListaOsCuponsDoDia()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [COO], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93201, 'NOITE', 4321, 30, 0, 0)")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [COO], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93202, 'NOITE', NULL, -50, 1, 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Nº Caixa], [Nº Cupom], [Período], [Data Caixa], [Composição], [CPF ou CNPJ Consumidor]) VALUES (993265, 'TESTE I32 CAFE', 3, 10, 1, 93, 93201, 'NOITE', '" & Dia & "', 0, '12345678909')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Cupom_ECF_NFD)("65",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) {"93201", "93202"}.Contains(CStr(vista.GetRowCellValue(i, "Nº Cupom")))).ToList()
                Assert.Single(linhas)
                Assert.Equal("93201", CStr(vista.GetRowCellValue(linhas(0), "Nº Cupom")))
                Assert.Equal("4321", CStr(vista.GetRowCellValue(linhas(0), "COO")))
                Assert.Equal("12345678909", CStr(vista.GetRowCellValue(linhas(0), "CPF ou CNPJ")))
                Assert.Equal(30D, CDec(vista.GetRowCellValue(linhas(0), "Valor Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 66, Venda de Produtos por Hora: by quantity, each product's sales of the
    ' seeded day fall in the columns of their hours, with the day's total
    <Fact>
    Public Sub Relatorio66VendasPorHora()
        ' the subgroups listed (all marked) come from the register
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE I32 SALGADOS', 'SUBGRUPO', 1)")
        For Each venda In {"2, 12", "1, 12", "4, 20"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Subgrupo], [Quantidade], [Hora], [Preço], [Loja], [Data Venda], [Data Caixa], [Composição]) VALUES (993266, 'TESTE I32 PASTEL', 'TESTE I32 SALGADOS', " & venda & ", 7, 1, '" & Dia & "', '" & Dia & "', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Por_Hora)("66",
            Sub(t)
                CType(Tela.Membro(t, "chkPorQuantidade"), RadioButton).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia), "btnFiltrar")
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 PASTEL")
                Assert.Equal(3D, CDec(vista.GetRowCellValue(linha, "12")))
                Assert.Equal(4D, CDec(vista.GetRowCellValue(linha, "20")))
                Assert.Equal(0D, CDec(vista.GetRowCellValue(linha, "13")))
                Assert.Equal(7D, CDec(vista.GetRowCellValue(linha, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 66 with the subgroup list sorted by name the other way round and one subgroup
    ' unticked: only the ticked subgroup's sales are listed
    <Fact>
    Public Sub Relatorio66SubgrupoDesmarcadoNaGradeOrdenada()
        For Each subgrupo In {"TESTE I32 BEBIDAS", "TESTE I32 SALGADOS"}
            Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('" & subgrupo & "', 'SUBGRUPO', 1)")
        Next
        For Each venda In {"'TESTE I32 SUCO', 'TESTE I32 BEBIDAS'", "'TESTE I32 PASTEL', 'TESTE I32 SALGADOS'"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Subgrupo], [Quantidade], [Hora], [Preço], [Loja], [Data Venda], [Data Caixa], [Composição]) VALUES (993266, " & venda & ", 1, 12, 1, 1, '" & Dia & "', '" & Dia & "', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Por_Hora)("66",
            Sub(t)
                CType(Tela.Membro(t, "chkPorQuantidade"), RadioButton).Checked = True
                Dim subgrupos = CType(Tela.Membro(t, "GridViewSubgrupos"), GridView)
                subgrupos.Columns("Subgrupo").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                Dim bebidas = Enumerable.Range(0, subgrupos.RowCount).Single(Function(i) CStr(subgrupos.GetRowCellValue(i, "Subgrupo")) = "TESTE I32 BEBIDAS")
                Assert.NotEqual(bebidas, subgrupos.GetDataSourceRowIndex(bebidas))
                subgrupos.SetRowCellValue(bebidas, "colCheck", False)
                Filtra(t, CDate(Dia), CDate(Dia), "btnFiltrar")
                Assert.Equal({"TESTE I32 PASTEL"}, Coluna(t, "GridView2", "Nome Produto").Where(Function(n) n.StartsWith("TESTE I32")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 8, Taxa de Franquia (listed with the multi-store licence, whose store list
    ' starts on this store): the store's sales of the period (not the parts of products, not other
    ' days) beside its franchise fees
    <Fact>
    Public Sub Relatorio8VendasDaLojaComTaxas()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Const Dia8 As String = "2026-10-07"
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição]) VALUES (993208, 'TESTE I32 PIZZA', 2, 20, 1, '" & Dia8 & "', 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição]) VALUES (993209, 'TESTE I32 MASSA', 1, 5, 1, '" & Dia8 & "', 1)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição]) VALUES (993208, 'TESTE I32 PIZZA', 1, 20, 1, '2026-10-08', 0)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioTaxaFranquia)("8",
            Sub(t)
                ' the user ticks this store in the list
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = "1"), "Marcar", True)
                Filtra(t, CDate(Dia8), CDate(Dia8))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CInt(vista.GetRowCellValue(i, "Loja")) = 1)
                Assert.Equal(40D, CDec(vista.GetRowCellValue(linha, "Total Vendido")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 9, Produtos Cancelados: the items cancelled in the period with the waiter's
    ' name, reason and value; not those of another day
    <Fact>
    Public Sub Relatorio9ProdutosCancelados()
        Ambiente.Consulta("INSERT INTO [Pedidos Cancelados] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Mesa], [Garçom], [Motivo], [Operador], [Data/Hora Exclusão]) VALUES (993209, 'TESTE I32 CERVEJA', 2, 8.5, 1, '" & Dia & "', 12, 1, 'TESTE I32 ERRO', 'ADMINISTRADOR', '" & Dia & " 21:10:00')")
        Ambiente.Consulta("INSERT INTO [Pedidos Cancelados] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Mesa], [Garçom]) VALUES (993209, 'TESTE I32 CERVEJA', 1, 8.5, 1, '2026-11-04', 12, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosCancelados)("9",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 CERVEJA").ToList()
                Assert.Single(linhas)
                Assert.Equal(17D, CDec(vista.GetRowCellValue(linhas(0), "Total")))
                Assert.Equal("TESTE I32 ERRO", CStr(vista.GetRowCellValue(linhas(0), "Motivo")))
                Assert.Equal("ADMINISTRADOR", CStr(vista.GetRowCellValue(linhas(0), "Atendente")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 36, Tempos de Entregas: the average times of the period's deliveries by the
    ' customers' district (a tip row is no delivery)
    <Fact>
    Public Sub Relatorio36TemposDeEntregaPorBairro()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Bairro], [Loja]) VALUES (993236, 'TESTE I32 CLIENTE', 'TESTE I32 BAIRRO', 1)")
        For Each entrega In {"20, 40, 10, 30, 0", "40, 60, 20, 30, 0", "90, 90, 90, 90, 1"}
            Ambiente.Consulta("INSERT INTO [Comissões] ([Código Cliente], [Loja], [Data Caixa], [Entrega], [Código Vendedor], [Tempo Entrega], [Tempo Total Entrega], [Tempo Preparo], [Tempo Combinado], [Repique]) VALUES (993236, 1, '" & Dia & "', 1, 1, " & entrega & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioTemposEntrega)("36",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Bairro")) = "TESTE I32 BAIRRO")
                Assert.Equal(TimeSpan.FromMinutes(30), vista.GetRowCellValue(linha, "Entrega Viagem"))
                Assert.Equal(TimeSpan.FromMinutes(50), vista.GetRowCellValue(linha, "Entrega Total"))
                Assert.Equal(TimeSpan.FromMinutes(15), vista.GetRowCellValue(linha, "Preparo"))
                Assert.Equal(TimeSpan.FromMinutes(0), vista.GetRowCellValue(linha, "Diferença Real"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 36, Tempos de Entregas: a driver whose only delivery of the period is a tip row
    ' gets no row, and the report of the other deliveries is shown without an error
    <Fact>
    Public Sub Relatorio36EntregadorSoComRepique()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Bairro], [Loja]) VALUES (993236, 'TESTE I32 CLIENTE', 'TESTE I32 BAIRRO', 1)")
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (9932, 'TESTE I32 MOTOBOY', 1)")
        For Each entrega In {"1, 20, 40, 10, 30, 0", "9932, 90, 90, 90, 90, 1"}
            Ambiente.Consulta("INSERT INTO [Comissões] ([Código Cliente], [Loja], [Data Caixa], [Entrega], [Código Vendedor], [Tempo Entrega], [Tempo Total Entrega], [Tempo Preparo], [Tempo Combinado], [Repique]) VALUES (993236, 1, '" & Dia & "', 1, " & entrega & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioTemposEntrega)("36",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Bairro")) = "TESTE I32 BAIRRO").ToList()
                Assert.Equal("1", CStr(vista.GetRowCellValue(Assert.Single(linhas), "Código Vendedor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 36 with "Apenas Entrega" ticked: a dine-in order of the district is left out of
    ' its averages
    <Fact>
    Public Sub Relatorio36ApenasEntregaDeixaForaOSalao()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Bairro], [Loja]) VALUES (993236, 'TESTE I32 CLIENTE', 'TESTE I32 BAIRRO', 1)")
        For Each venda In {"1, 20", "0, 60"}
            Ambiente.Consulta("INSERT INTO [Comissões] ([Código Cliente], [Loja], [Data Caixa], [Código Vendedor], [Balcão], [Repique], [Retirada Balcão], [Tempo Total Entrega], [Tempo Preparo], [Tempo Combinado], [Entrega], [Tempo Entrega]) VALUES (993236, 1, '" & Dia & "', 1, '0', 0, 0, 40, 10, 30, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioTemposEntrega)("36",
            Sub(t)
                CType(Tela.Membro(t, "ChkEntrega"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Bairro")) = "TESTE I32 BAIRRO")
                Assert.Equal(TimeSpan.FromMinutes(20), vista.GetRowCellValue(linha, "Entrega Viagem"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ''' <summary>Opens a listing (no period) and presses its Filtrar where it has one.</summary>
    Private Shared Function Listagem(Of T As Form)(ByVal numero As String, ByVal campo As String) As List(Of String)
        Dim valores As New List(Of String)
        Dim mensagens = AbreRelatorio(Of T)(numero,
            Sub(f)
                Dim botao = f.GetType().GetProperty("btFiltrar", Tela.Flags)
                If botao IsNot Nothing Then CType(botao.GetValue(f), Button).PerformClick()
                valores.AddRange(Coluna(f, "GridView1", campo))
            End Sub)
        Assert.Empty(mensagens)
        Return valores
    End Function

    ' Report 57, Listagem de Plano de Contas: the chart of accounts with its expected share
    <Fact>
    Public Sub Relatorio57ListaOPlanoDeContas()
        Ambiente.Consulta("INSERT INTO [Plano de Contas] ([Número Plano], [Nome Conta], [Percentual Esperado], [Operador]) VALUES (2, 'TESTE I32 ALUGUEL', 12, 'ADMINISTRADOR')")
        Assert.Contains("TESTE I32 ALUGUEL", Listagem(Of FRM_Listagem_Plano_Conta)("57", "Nome Conta"))
    End Sub

    ' Report 58, Listagem de Fornecedores: the suppliers with their contacts
    <Fact>
    Public Sub Relatorio58ListaOsFornecedores()
        Ambiente.Consulta("INSERT INTO [Fornecedores] ([Nome Fornecedor], [Contato], [Cidade]) VALUES ('TESTE I32 DISTRIBUIDORA', 'ANA', 'SALVADOR')")
        Assert.Contains("TESTE I32 DISTRIBUIDORA", Listagem(Of FRM_Listagem_Fornecedor)("58", "Nome Fornecedor"))
    End Sub

    ' Report 59, Listagem de Motivos de Cancelamento
    <Fact>
    Public Sub Relatorio59ListaOsMotivosDeCancelamento()
        Ambiente.Consulta("INSERT INTO [Motivos Cancelamento] ([Cancelamento], [Operador]) VALUES ('TESTE I32 DESISTENCIA', 'ADMINISTRADOR')")
        Assert.Contains("TESTE I32 DESISTENCIA", Listagem(Of FRM_Listagem_Motivo_Cancelamento)("59", "Cancelamento"))
    End Sub

    ' Report 51, Listagem de Pontos de Clientes: the points of the customers of the
    ' operator's stores, not of deleted customers
    <Fact>
    Public Sub Relatorio51PontosDosClientes()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Nome Cliente], [Loja], [Pontos], [Pontos Acumulados], [Deletado]) VALUES ('TESTE I32 MARIA', 1, '15', '40', 0)")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Nome Cliente], [Loja], [Pontos], [Pontos Acumulados], [Deletado]) VALUES ('TESTE I32 JOSE', 1, '9', '9', 1)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Pontos_Cliente)("51",
            Sub(t)
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Cliente")).StartsWith("TESTE I32")).ToList()
                Assert.Single(linhas)
                Assert.Equal("TESTE I32 MARIA", CStr(vista.GetRowCellValue(linhas(0), "Nome Cliente")))
                Assert.Equal("15", CStr(vista.GetRowCellValue(linhas(0), "Pontos")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 52, Listagem de Cheques Recebidos: the cheques of the till's day, not the
    ' other payments
    <Fact>
    Public Sub Relatorio52ChequesRecebidos()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Tipo Pagamento], [Valor Total], [Nº Banco], [Nº Cheque], [Nome Cheque], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93252, 'CHEQUE', 80, 341, 100123, 'TESTE I32 EMITENTE', 0, 0)")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Tipo Pagamento], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93253, 'DINHEIRO', 20, 0, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_Cheques_Recebidos)("52",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CInt(vista.GetRowCellValue(i, "Nº Caixa")) = 93).ToList()
                Assert.Single(linhas)
                Assert.Equal("TESTE I32 EMITENTE", CStr(vista.GetRowCellValue(linhas(0), "Nome Cheque")))
                Assert.Equal(80D, CDec(vista.GetRowCellValue(linhas(0), "Valor Total")))
                Assert.Equal("341", vista.GetRowCellDisplayText(linhas(0), "Nº Banco"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 72, Reduções Z: the Z readings of the period; "Apenas manual" leaves out those
    ' the printer wrote
    <Fact>
    Public Sub Relatorio72ReducoesZ()
        Ambiente.Consulta("INSERT INTO [Livros Fiscais] ([Loja], [Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Contador Z Final], [Operador], [Manual]) VALUES (1, '" & Dia & "', '1', 'TESTEI32A', 120, 'ADMINISTRADOR', 0)")
        Ambiente.Consulta("INSERT INTO [Livros Fiscais] ([Loja], [Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Contador Z Final], [Operador], [Manual]) VALUES (1, '" & Dia & "', '2', 'TESTEI32B', 121, 'ADMINISTRADOR', 1)")
        Dim series As New List(Of String)
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Reducao_Z)("72",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                series.Add(String.Join(",", Coluna(t, "GridView1", "Nº Serie ECF").Where(Function(n) n.StartsWith("TESTEI32")).OrderBy(Function(n) n)))
                CType(Tela.Membro(t, "chkApenasManual"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                series.Add(String.Join(",", Coluna(t, "GridView1", "Nº Serie ECF").Where(Function(n) n.StartsWith("TESTEI32"))))
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal({"TESTEI32A,TESTEI32B", "TESTEI32B"}, series)
    End Sub

    ' Relatórios ▸ Gráficos, 0006 - Vendas por Grupos: the year's sales of the store by
    ' group (not the parts of products) drawn as the pie's slices
    <Fact>
    Public Sub GraficoVendasPorGrupo()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Valor Total], [Sangria], [Repique]) VALUES (1, '2019-05-10', 93, 93246, 60, 0, 0)")
        For Each venda In {"'TESTE I32 MASSAS', 2, 10, 0", "'TESTE I32 MASSAS', 1, 5, 1", "'TESTE I32 VINHOS', 1, 40, 0"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [Quantidade], [Preço], [Composição], [Loja], [Data Caixa]) VALUES (993246, 'TESTE I32 PRATO', " & venda & ", 1, '2019-05-10')")
        Next
        Dim fatias As New Dictionary(Of String, Double)
        Dim mensagens = Tela.Abre(Of Frm_Grafico_Geral)(
            Sub() GetType(FRM_Abertura_Principal).GetMethod("btnMenuGraficos_Geral_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing}),
            Sub(t)
                CType(Tela.Membro(t, "cboGrafico"), DevExpress.XtraEditors.ComboBoxEdit).SelectedItem = "0006 - Vendas por Grupos"
                CType(Tela.Membro(t, "cboAno"), DevExpress.XtraEditors.LookUpEdit).EditValue = 2019
                CType(Tela.Membro(t, "btnFiltrar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim pizza = CType(Tela.Membro(t, "Grafico1"), Xceed.Chart.ChartControl).Charts(0).Series(0)
                For i = 0 To pizza.Values.Count - 1
                    fatias(CStr(pizza.XValues(i))) = pizza.Values.GetValueForIndex(i)
                Next
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal(20.0, fatias("TESTE I32 MASSAS"))
        Assert.Equal(40.0, fatias("TESTE I32 VINHOS"))
    End Sub

    ''' <summary>
    ''' An SMTP server on this machine, on a thread of its own, that keeps what it is sent: each
    ''' command gets its answer (EHLO its several lines), a client that does not come in 30 s or
    ''' goes silent for 10 s is given up and the connection closed, so neither side waits for good.
    ''' </summary>
    Private Shared Function ServidorSmtp(ByVal ouvinte As Net.Sockets.TcpListener, ByVal recebido As IO.StringWriter) As Threading.Thread
        Dim t As New Threading.Thread(
            Sub()
                Try
                    If Not ouvinte.Server.Poll(30000000, Net.Sockets.SelectMode.SelectRead) Then recebido.WriteLine("(no client came)") : Return
                    Using c = ouvinte.AcceptTcpClient()
                        c.ReceiveTimeout = 10000
                        c.SendTimeout = 10000
                        Dim s = c.GetStream()
                        Dim r As New IO.StreamReader(s, New Text.UTF8Encoding(False))
                        ' each answer whole, in one write
                        Dim responde = Sub(texto As String)
                                           Dim bytes = Text.Encoding.ASCII.GetBytes(texto & vbCrLf)
                                           s.Write(bytes, 0, bytes.Length)
                                       End Sub
                        responde("220 localhost ESMTP")
                        Dim dados = False
                        Do
                            Dim linha = r.ReadLine()
                            If linha Is Nothing Then Exit Do
                            If dados Then
                                If linha = "." Then
                                    dados = False : responde("250 ok")
                                Else
                                    recebido.WriteLine(If(linha.StartsWith(".."), linha.Substring(1), linha))
                                End If
                                Continue Do
                            End If
                            recebido.WriteLine(linha)
                            Select Case linha.Split(" "c)(0).ToUpperInvariant()
                                Case "EHLO" : responde("250-localhost" & vbCrLf & "250-8BITMIME" & vbCrLf & "250 SIZE 10485760")
                                Case "HELO", "MAIL", "RCPT", "RSET", "NOOP" : responde("250 ok")
                                Case "DATA" : dados = True : responde("354 go")
                                Case "QUIT" : responde("221 bye") : Exit Do
                                Case Else : responde("502 not implemented")
                            End Select
                        Loop
                        c.Client.Shutdown(Net.Sockets.SocketShutdown.Both)
                    End Using
                Catch ex As Exception
                    ' a timeout, or the listener stopped: the test sees it in what was received
                    recebido.WriteLine("(" & ex.Message & ")")
                End Try
            End Sub) With {.IsBackground = True, .Name = "ServidorSmtp"}
        t.Start()
        Return t
    End Function

    ' Relatórios ▸ Mala Direta: the customers selected by code are marked, and Enviar
    ' E-mail sends each the text written, with his first name in it, through the store's SMTP server
    <Fact>
    Public Sub MalaDiretaEnviaEmail()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [e-mail], [Deletado], [Mala Direta]) VALUES (993247, 'TESTE I32 JOANA SILVA', 1, 'joana@exemplo.com.br', 0, 0)")
        Dim ouvinte As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ouvinte.Start()
        Dim recebido As New IO.StringWriter
        Dim servidor = ServidorSmtp(ouvinte, recebido)
        Dim ini = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini")
        Dim original = IO.File.ReadAllText(ini)
        IO.File.AppendAllText(ini, vbCrLf & "[Email]" & vbCrLf & "ServerPort=" & CType(ouvinte.LocalEndpoint, Net.IPEndPoint).Port & vbCrLf & "SMTPUseSSL=0" & vbCrLf)
        Config.Config_Compras_Servidor_SMTP = "127.0.0.1"
        Config.Config_Compras_Email = "Loja"
        Config.Config_Compras_Usuario_SMTP = "loja@exemplo.com.br"
        Config.Config_Compras_Senha_SMTP = "x"
        Try
            Dim mensagens = Tela.Abre(Of FRM_Mala_Direta_Seleciona)(
                Sub() GetType(FRM_Abertura_Principal).GetMethod("btnMenuRelatoriosMalaDireta_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing}),
                Sub(t)
                    CType(Tela.Membro(t, "txtCodigoClienteInicial"), Control).Text = "993247"
                    Tela.Clica(t, "btnMenuSelecionar")
                    Assert.Equal({"TESTE I32 JOANA SILVA"}, Coluna(t, "GridView2", "Nome Cliente"))
                    ' the e-mail's text, in its own window
                    Using relogio As New Timer With {.Interval = 200}
                        AddHandler relogio.Tick, Sub()
                                                     Dim email = Application.OpenForms.OfType(Of FRM_Mala_Direta_Email)().FirstOrDefault(Function(f) f.Visible)
                                                     If email Is Nothing Then Return
                                                     relogio.Stop()
                                                     CType(Tela.Membro(email, "txtAssunto"), Control).Text = "Novidades"
                                                     CType(Tela.Membro(email, "txtTexto"), Control).Text = "Olá [Nome Cliente], venha provar o novo cardápio."
                                                     CType(Tela.Membro(email, "rdbPrimeiroNome"), RadioButton).Checked = True
                                                     Tela.Clica(email, "btnMenuEnviar")
                                                 End Sub
                        relogio.Start()
                        Tela.Clica(t, "btnMenuEnviarEmail")
                    End Using
                End Sub)
            Assert.True(servidor.Join(15000), "the SMTP listener still waits: " & recebido.ToString)
            Assert.Equal({"E-mails enviados com sucesso!"}, mensagens)
            Assert.Contains("<joana@exemplo.com.br>", recebido.ToString)
            Assert.Contains("Novidades", recebido.ToString)
        Finally
            ouvinte.Stop()
            servidor.Join(15000)
            IO.File.WriteAllText(ini, original)
            FuncoesDados.EmailAssunto = ""
        End Try
    End Sub

    ' Relatórios ▸ Mala Direta: the customers selected by a word of their note, also one whose
    ' note ends with it
    <Fact>
    Public Sub MalaDiretaSelecionaPelaObservacao()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Deletado], [Observação]) VALUES (993248, 'TESTE I32 PEDRO', 1, 0, 'PREFERE TESTEI32VARANDA')")
        Dim mensagens = Tela.Abre(Of FRM_Mala_Direta_Seleciona)(
            Sub() GetType(FRM_Abertura_Principal).GetMethod("btnMenuRelatoriosMalaDireta_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing}),
            Sub(t)
                CType(Tela.Membro(t, "txtObservacao"), Control).Text = "TESTEI32VARANDA"
                Tela.Clica(t, "btnMenuSelecionar")
                Assert.Equal({"TESTE I32 PEDRO"}, Coluna(t, "GridView2", "Nome Cliente"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Relatórios ▸ Mala Direta, a marked customer's survey (opened as the grid's double-click
    ' opens it): its score, saved after Cancela Tudo, is still the customer's
    <Fact>
    Public Sub MalaDiretaPesquisaDepoisDeCancelaTudo()
        Dim mensagens = Tela.Abre(Of FRM_PesquisaMarketing)(
            Sub()
                Dim pesquisa As New FRM_PesquisaMarketing
                CType(Tela.Membro(pesquisa, "txtCodigoCliente"), Control).Text = "993248"
                CType(Tela.Membro(pesquisa, "txtNomeCliente"), Control).Text = "TESTE I32 MARIA"
                pesquisa.ShowDialog()
            End Sub,
            Sub(t)
                Tela.Clica(t, "btnMenuCancelaTudo")
                CType(Tela.Membro(t, "txtNota"), Control).Text = "8"
                CType(Tela.Membro(t, "txtComentario"), Control).Text = "TESTE I32 PESQUISA"
                Tela.Clica(t, "btnMenuContinuar")
            End Sub)
        Dim salvas = Ambiente.Consulta("SELECT [Código Cliente], [Nota] FROM [Pesquisa Telemarketing] WHERE [Comentário] = 'TESTE I32 PESQUISA'")
        Assert.True(salvas.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(993248, CInt(salvas.Rows(0)(0)))
        Assert.Equal(8D, CDec(salvas.Rows(0)(1)))
    End Sub

    ''' <summary>A product of the stock and its deliveries (day, quantity, bonus, value) by a supplier of the tests.</summary>
    Private Shared Sub Entregas(ByVal ParamArray entregas As String())
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade Compra], [Preço]) VALUES (993216, 1, 'TESTE I32 FARINHA', 'KG', 4)")
        For Each entrega In entregas
            Ambiente.Consulta("INSERT INTO [Pedidos Compras Entregues] ([CÓDIGO PRODUTO], [Loja], [Grupo], [Fornecedor], [Deletado], [Data Entrega], [Quantidade Entregue], [Bonificado], [Valor]) VALUES (993216, 1, 'INSUMOS', 'TESTE I32 MOINHO', 0, " & entrega & ")")
        Next
    End Sub

    ' Report 16, Compras de Produtos Diárias: each delivery of the period with its day,
    ' quantity and value; not those of other days, nor bonus deliveries when only the others are asked
    <Fact>
    Public Sub Relatorio16ComprasDiarias()
        Entregas("'" & Dia & "', 10, 0, 40", "'" & Dia & "', 3, 1, 12", "'2026-11-04', 7, 0, 28")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasProdutosDiarias)("16",
            Sub(t)
                CType(Tela.Membro(t, "ChkBonificados"), DevExpress.XtraEditors.CheckEdit).Checked = False
                CType(Tela.Membro(t, "ChkNaoBonificados"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 FARINHA").ToList()
                Assert.Single(linhas)
                Assert.Equal(10D, CDec(vista.GetRowCellValue(linhas(0), "Quantidade")))
                Assert.Equal(40D, CDec(vista.GetRowCellValue(linhas(0), "Valor")))
                Assert.Equal("TESTE I32 MOINHO", CStr(vista.GetRowCellValue(linhas(0), "Fornecedor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 17, Preço Médio de Compras: the product delivered in the period, by supplier
    <Fact>
    Public Sub Relatorio17PrecoMedio()
        Entregas("'" & Dia & "', 10, 0, 40", "'2026-11-04', 7, 0, 28")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasPrecoMedio)("17",
            Sub(t)
                CType(Tela.Membro(t, "ChkFornecedor"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 FARINHA").ToList()
                Assert.Single(linhas)
                Assert.Equal("TESTE I32 MOINHO", CStr(vista.GetRowCellValue(linhas(0), "Fornecedor")))
                Assert.Equal(4D, CDec(vista.GetRowCellValue(linhas(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Relatórios ▸ Calendário de Aniversários: a day chosen in the month shown lists the
    ' store's customers born on that day of any year, with their age, marked for the mailing
    <Fact>
    Public Sub CalendarioDeAniversarios()
        Dim nascimento = New Date(1990, Date.Today.Month, 20)
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Data Nascimento], [Mala Direta]) VALUES (993245, 'TESTE I32 ANIVERSARIANTE', 1, '" & nascimento.ToString("yyyy-MM-dd") & "', 0)")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Data Nascimento], [Mala Direta]) VALUES (993246, 'TESTE I32 OUTRO DIA', 1, '" & nascimento.AddDays(1).ToString("yyyy-MM-dd") & "', 0)")
        Dim nomes As New List(Of String)
        Dim idade As String = "", mala As Object = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Calendario_Aniversarios)(
            Sub() GetType(FRM_Abertura_Principal).GetMethod("btnMenuRelatoriosCalendarioAniversarios_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing}),
            Sub(t)
                ' the user clicks day 20 of the month the calendar shows
                Dim dias = Tela.Membro(Tela.Membro(t, "ControleCalendario1"), "lblDia")
                Dim rotulos = CType(dias.GetType().BaseType.GetField("items", Tela.Flags).GetValue(dias), IEnumerable(Of KeyValuePair(Of Short, Label)))
                GetType(Control).GetMethod("OnClick", Tela.Flags).Invoke(rotulos.Single(Function(r) r.Value.Text = "20").Value, {EventArgs.Empty})
                ' the screen's timer loads the chosen day
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim limite = Date.Now.AddSeconds(5)
                Do While vista.DataRowCount = 0 AndAlso Date.Now < limite
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                nomes.AddRange(Coluna(t, "GridView2", "Nome Cliente").Where(Function(n) n.StartsWith("TESTE I32")))
                Dim linha = Enumerable.Range(0, vista.DataRowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "Nome Cliente")) = "TESTE I32 ANIVERSARIANTE")
                idade = vista.GetRowCellDisplayText(linha, "Idade")
                mala = vista.GetRowCellValue(linha, "Mala Direta")
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal({"TESTE I32 ANIVERSARIANTE"}, nomes)
        Assert.Equal(CStr(Date.Today.Year - 1990), idade)
        Assert.True(CBool(mala))
    End Sub

    ' Relatórios ▸ Meus Relatórios (with the report builder's licence): starts 045's
    ' GeradorDeRelatorios.exe from C:\Ms\DraveDex\Uteis with the operator on its command line
    <Fact>
    Public Sub MeusRelatoriosIniciaOGerador()
        Dim uteis = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/Uteis")
        Dim gerador = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(RelatoriosTests).Assembly.CodeBase).LocalPath), "../../../../045_GeradorDeRelatorios/src/bin/Debug"))
        ' the exe with its libraries, as ./start places it
        IO.Directory.CreateDirectory(uteis)
        For Each arquivo In IO.Directory.GetFiles(gerador)
            Dim destino = IO.Path.Combine(uteis, IO.Path.GetFileName(arquivo))
            If Not IO.File.Exists(destino) Then symlink(arquivo, destino)
        Next
        Licenca_Gerador_Relatorio = True
        ' its libraries are found as ./start finds them (MONO_PATH: Mono probes no folder named with C:)
        Environment.SetEnvironmentVariable("MONO_PATH", gerador)
        Dim mensagens As New List(Of String)
        Dim iniciado As Process = Nothing
        Using caixas As New Timer With {.Interval = 150}
            AddHandler caixas.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                            mensagens.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                            f.Close()
                                        Next
                                    End Sub
            caixas.Start()
            GetType(FRM_Abertura_Principal).GetMethod("btnMenuMeusRelatoriosGerador_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing})
        End Using
        Try
            Dim limite = Date.Now.AddSeconds(10)
            Do While iniciado Is Nothing AndAlso Date.Now < limite
                iniciado = Process.GetProcesses().FirstOrDefault(Function(p) LinhaDeComando(p.Id).Contains("GeradorDeRelatorios.exe"))
                Threading.Thread.Sleep(100)
            Loop
            Assert.Empty(mensagens)
            Assert.NotNull(iniciado)
            Dim linha = LinhaDeComando(iniciado.Id)
            Assert.Contains("C:\Ms\DraveDex\Uteis\GeradorDeRelatorios.exe", linha)
            Assert.Contains(" 1 ADMINISTRADOR ", linha.Replace(ChrW(0), " "))
        Finally
            Licenca_Gerador_Relatorio = False
            Environment.SetEnvironmentVariable("MONO_PATH", Nothing)
            ' the builder, started alone, stops at its own checks; it is ended here if it has not
            Try
                If iniciado IsNot Nothing Then iniciado.Kill()
            Catch ex As InvalidOperationException
            End Try
        End Try
    End Sub

    Private Shared Function LinhaDeComando(ByVal processo As Integer) As String
        Try
            Return IO.File.ReadAllText("/proc/" & processo & "/cmdline")
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    ' Report 15, Compras de Produtos: by supplier, the quantity and value each product was
    ' delivered in the period, bonus deliveries left out when only the others are asked
    <Fact>
    Public Sub Relatorio15ComprasDeProdutos()
        Entregas("'" & Dia & "', 10, 0, 40", "'" & Dia & "', 5, 0, 20", "'" & Dia & "', 3, 1, 12", "'2026-11-04', 7, 0, 28")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasProdutos)("15",
            Sub(t)
                CType(Tela.Membro(t, "ChkFornecedor"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "ChkBonificados"), DevExpress.XtraEditors.CheckEdit).Checked = False
                CType(Tela.Membro(t, "ChkNaoBonificados"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 FARINHA").ToList()
                Assert.Single(linhas)
                Assert.Equal("TESTE I32 MOINHO", CStr(vista.GetRowCellValue(linhas(0), "Fornecedor")))
                Assert.Equal(15D, CDec(vista.GetRowCellValue(linhas(0), "Quantidade")))
                Assert.Equal(60D, CDec(vista.GetRowCellValue(linhas(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ''' <summary>Sets the year of a monthly report and presses Filtrar.</summary>
    Private Shared Sub FiltraAno(ByVal t As Form, ByVal ano As Integer)
        CType(Tela.Membro(t, "txtDataInicio"), NumericUpDown).Value = ano
        CType(Tela.Membro(t, "btFiltrar"), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Report 18, Compras Mensais de Fornecedores: the supplier's deliveries of the year
    ' in the columns of their months, with the year's total
    <Fact>
    Public Sub Relatorio18ComprasMensaisDoFornecedor()
        Entregas("'2026-03-10', 10, 0, 40", "'2026-03-20', 5, 1, 20", "'2026-11-04', 7, 0, 28", "'2025-03-10', 1, 0, 99")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasFornecedoresMensal)("18",
            Sub(t)
                FiltraAno(t, 2026)
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Fornecedor")) = "TESTE I32 MOINHO")
                Assert.Equal(60D, CDec(vista.GetRowCellValue(linha, "Mar")))
                Assert.Equal(28D, CDec(vista.GetRowCellValue(linha, "Nov")))
                Assert.Equal(0D, CDec(vista.GetRowCellValue(linha, "Jan")))
                Assert.Equal(88D, CDec(vista.GetRowCellValue(linha, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 19, Compras Mensais de Produtos: the product's deliveries of the year by month
    <Fact>
    Public Sub Relatorio19ComprasMensaisDoProduto()
        Entregas("'2026-03-10', 10, 0, 40", "'2026-11-04', 7, 0, 28", "'2025-03-10', 1, 0, 99")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioComprasProdutosMensal)("19",
            Sub(t)
                FiltraAno(t, 2026)
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 FARINHA")
                Assert.Equal(40D, CDec(vista.GetRowCellValue(linha, "Mar")))
                Assert.Equal(28D, CDec(vista.GetRowCellValue(linha, "Nov")))
                Assert.Equal(68D, CDec(vista.GetRowCellValue(linha, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 49, Faturamento por Período: by day and till, the takings of each shift and in
    ' all; courtesies left out, and with Sangria the shift's cash drops taken off
    <Fact>
    Public Sub Relatorio49FaturamentoPorTurno()
        For Each recebimento In {"'1', 'DINHEIRO', 50", "'3', 'CARTAO', 30", "'3', 'SANGRIA DINHEIRO', 10", "'2', 'CORTESIA', 20"}
            Ambiente.Consulta("INSERT INTO [Recebimentos] ([Loja], [Data Caixa], [Nº Caixa], [Período], [Tipo Pagamento], [Valor Total]) VALUES (1, '" & Dia & "', 9332, " & recebimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Faturamento_Periodo)("49",
            Sub(t)
                CType(Tela.Membro(t, "ChkCaixa"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkSangria"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CInt(vista.GetRowCellValue(i, "Nº Caixa")) = 9332)
                Assert.Equal(50D, CDec(vista.GetRowCellValue(linha, "1")))
                Assert.Equal(DBNull.Value, vista.GetRowCellValue(linha, "2"))
                Assert.Equal(20D, CDec(vista.GetRowCellValue(linha, "3")))
                Assert.Equal(70D, CDec(vista.GetRowCellValue(linha, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 75, Descida de Produtos: the quantity of each product sold in the period (not
    ' the composed ones), its cost by the purchase unit, and the quantity grown by each percentage
    <Fact>
    Public Sub Relatorio75DescidaDeProdutos()
        For Each venda In {"4, 0", "6, 0", "5, 1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Unidade], [Quantidade], [Preço Compra], [Dividido por], [Composto], [Loja], [Data Caixa]) VALUES (993275, 'TESTE I32 CARNE', 'KG', " & venda.Split(","c)(0) & ", 30, '2', " & venda.Split(","c)(1) & ", 1, '" & Dia & "')")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioDescidaProdutos)("75",
            Sub(t)
                CType(Tela.Membro(t, "txtPercentual1"), Control).Text = "10"
                CType(Tela.Membro(t, "txtPercentual2"), Control).Text = "50"
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 CARNE")
                Assert.Equal(10D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
                Assert.Equal(150D, CDec(vista.GetRowCellValue(linha, "Valor")))
                Assert.Equal(11D, CDec(vista.GetRowCellValue(linha, "Percentual1")))
                Assert.Equal(15D, CDec(vista.GetRowCellValue(linha, "Percentual2")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 69, Transferência de Produtos: the products moved between tables in the
    ' period, with their value; not those of another day
    <Fact>
    Public Sub Relatorio69TransferenciaDeProdutos()
        Ambiente.Consulta("INSERT INTO [Transferencia Mesa] ([Quantidade], [Preço], [Nome Produto], [Código Produto], [Loja], [Data Caixa]) VALUES (2, 7.5, 'TESTE I32 REFRIGERANTE', 993269, 1, '" & Dia & "')")
        Ambiente.Consulta("INSERT INTO [Transferencia Mesa] ([Quantidade], [Preço], [Nome Produto], [Código Produto], [Loja], [Data Caixa]) VALUES (1, 7.5, 'TESTE I32 REFRIGERANTE', 993269, 1, '2026-11-04')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Transferencia_Produtos)("69",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 REFRIGERANTE").ToList()
                Assert.Single(linhas)
                Assert.Equal(15D, CDec(vista.GetRowCellValue(linhas(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 69: the quantity footer adds up the quantities moved, not the rows
    <Fact>
    Public Sub Relatorio69TotalDaQuantidadeSomaAsQuantidades()
        For Each quantidade In {"2", "0.5"}
            Ambiente.Consulta("INSERT INTO [Transferencia Mesa] ([Quantidade], [Preço], [Nome Produto], [Código Produto], [Loja], [Data Caixa]) VALUES (" & quantidade & ", 7.5, 'TESTE I32 REFRIGERANTE', 993269, 1, '" & Dia & "')")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Transferencia_Produtos)("69",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim soma = Enumerable.Range(0, vista.DataRowCount).Sum(Function(i) CDec(vista.GetRowCellValue(i, "Quantidade")))
                Assert.True(soma >= 2.5D)
                Dim coluna = CType(Tela.Membro(t, "ColQtde"), DevExpress.XtraGrid.Columns.GridColumn)
                Assert.Equal("Total: " & soma.ToString("n3"), coluna.SummaryText)
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 44, Diferenças de Caixa: the store's register differences of the period, with
    ' what the system held and what was counted at the closing
    <Fact>
    Public Sub Relatorio44DiferencasDeCaixa()
        Ambiente.Consulta("INSERT INTO [Conciliação de Caixa] ([Loja], [Período], [Nº Fechamento], [Nº Caixa], [Valor Banco Dados], [Valor Apurado], [Tipo Pagamento]) VALUES (1, 'NOITE', 9344, 9332, 100, 95, '1')")
        Ambiente.Consulta("INSERT INTO [Diferenças de Caixa] ([Loja], [Data Caixa], [Período], [Nº Caixa], [Operador], [Nº Fechamento], [Tipo Pagamento], [Diferença]) VALUES (1, '" & Dia & "', 'NOITE', 9332, 'TESTE I32 CAIXA', 9344, 1, -5)")
        Ambiente.Consulta("INSERT INTO [Diferenças de Caixa] ([Loja], [Data Caixa], [Período], [Nº Caixa], [Operador], [Nº Fechamento], [Tipo Pagamento], [Diferença]) VALUES (1, '2026-11-04', 'NOITE', 9332, 'TESTE I32 CAIXA', 9344, 1, -7)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Diferencas_Caixa)("44",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CInt(vista.GetRowCellValue(i, "Nº Caixa")) = 9332).ToList()
                Assert.Single(linhas)
                Assert.Equal(100D, CDec(vista.GetRowCellValue(linhas(0), "VlrSistema")))
                Assert.Equal(95D, CDec(vista.GetRowCellValue(linhas(0), "VlrApurado")))
                Assert.Equal(-5D, CDec(vista.GetRowCellValue(linhas(0), "Diferença")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 44 with the multi-store licence: the differences of each ticked store, not only
    ' of the first one ticked
    <Fact>
    Public Sub Relatorio44DiferencasDasLojasMarcadas()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (99344, 'TESTE I32 LOJA')")
        Ambiente.Consulta("INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (" & Configuracoes.Config.ConfigUsuarioCodigo & ", 99344)")
        For Each loja In {"1", "99344"}
            Ambiente.Consulta("INSERT INTO [Conciliação de Caixa] ([Loja], [Período], [Nº Fechamento], [Nº Caixa], [Valor Banco Dados], [Valor Apurado], [Tipo Pagamento]) VALUES (" & loja & ", 'NOITE', 9344, 9332, 100, 95, '1')")
            Ambiente.Consulta("INSERT INTO [Diferenças de Caixa] ([Loja], [Data Caixa], [Período], [Nº Caixa], [Operador], [Nº Fechamento], [Tipo Pagamento], [Diferença]) VALUES (" & loja & ", '" & Dia & "', 'NOITE', 9332, 'TESTE I32 CAIXA', 9344, 1, -5)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Diferencas_Caixa)("44",
            Sub(t)
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                For Each codigo In {"1", "99344"}
                    lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = codigo), "Marcar", True)
                Next
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CInt(vista.GetRowCellValue(i, "Nº Caixa")) = 9332)
                Assert.Equal({1, 99344}, linhas.Select(Function(i) CInt(vista.GetRowCellValue(i, "Loja"))).OrderBy(Function(l) l))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 40, Saída de Almoxarifado: the storeroom issues of the period by product, with
    ' the operator and reason; not the other stock movements
    <Fact>
    Public Sub Relatorio40SaidaDeAlmoxarifado()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993240, 1, 'TESTE I32 OLEO', 'LT')")
        For Each saida In {"1, 2, 16", "1, 1, 8", "0, 5, 40"}
            Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Almoxarifado], [Código Produto], [Loja], [Data], [Operador], [Motivo], [Quantidade], [Valor], [Parte Composto], [Almoxarifado Composto]) VALUES (" & saida.Split(","c)(0) & ", 993240, 1, '" & Dia & " 10:00:00', 'TESTE I32 ESTOQUISTA', 'COZINHA', " & saida.Split(","c)(1) & ", " & saida.Split(","c)(2) & ", 0, 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Saida_Almoxarifado)("40",
            Sub(t)
                CType(Tela.Membro(t, "chkOperador"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkMotivo"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 OLEO")
                Assert.Equal("TESTE I32 ESTOQUISTA", CStr(vista.GetRowCellValue(linha, "Operador")))
                Assert.Equal("COZINHA", CStr(vista.GetRowCellValue(linha, "Motivo")))
                Assert.Equal(3D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
                Assert.Equal(24D, CDec(vista.GetRowCellValue(linha, "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 53, Produção e Perdas: the period's production of a product (processed stock
    ' movements only) with its losses, what remains and their values
    <Fact>
    Public Sub Relatorio53ProducaoEPerdas()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993253, 1, 'TESTE I32 MASSA FRESCA', 'KG')")
        For Each producao In {"1, 10, 50, '2'", "0, 4, 20, '0'"}
            Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Processamento], [Código Produto], [Loja], [Data], [Operador], [Quantidade], [Valor], [Preço], [Perdas]) VALUES (" & producao.Split(","c)(0) & ", 993253, 1, '" & Dia & " 09:00:00', 'TESTE I32 COZINHEIRO', " & producao.Split(","c)(1) & ", " & producao.Split(","c)(2) & ", 5, " & producao.Split(","c)(3) & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Producao)("53",
            Sub(t)
                CType(Tela.Membro(t, "ChkPerda"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 MASSA FRESCA")
                Assert.Equal(10D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
                Assert.Equal(8D, CDec(vista.GetRowCellValue(linha, "Diferença")))
                Assert.Equal(10D, CDec(vista.GetRowCellValue(linha, "Valor Perda")))
                Assert.Equal(40D, CDec(vista.GetRowCellValue(linha, "Valor Diferença")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 80, Comodato/Consignação em Atraso: the store's loaned item whose return date
    ' has passed, with its days late; not one returned, nor one sold
    <Fact>
    Public Sub Relatorio80ComodatoEmAtraso()
        For Each pedido In {"993280, NULL, 2, 'TESTE I32 CADEIRA'", "993281, '2026-11-02', 2, 'TESTE I32 MESA'", "993282, NULL, 1, 'TESTE I32 TOALHA'"}
            Dim campos = pedido.Split(","c)
            Ambiente.Consulta("INSERT INTO [pedido] ([ID_PEDIDO], [Código Loja], [STATUS], [DT_RETORNO_PREVISTO], [DT_RETORNO]) VALUES (" & campos(0) & ", 1, 1, '2026-11-01'," & campos(1) & ")")
            Ambiente.Consulta("INSERT INTO [pedido_item] ([ID_PEDIDO], [Loja], [ID_TIPO_NOTA], [SEQ_ITEM_PEDIDO], [Código Produto], [Nome Produto]) VALUES (" & campos(0) & ", 1," & campos(2) & ", 1, " & campos(0) & "," & campos(3) & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Comodato_Consignacao_Atraso)("80",
            Sub(t)
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "NM_PRODUTO")).StartsWith("TESTE I32")).ToList()
                Assert.Single(linhas)
                Assert.Equal("TESTE I32 CADEIRA", CStr(vista.GetRowCellValue(linhas(0), "NM_PRODUTO")))
                Assert.Equal("Comodato", CStr(vista.GetRowCellValue(linhas(0), "MODALIDADE")))
                Assert.Equal(CInt((Date.Today - New Date(2026, 11, 1)).TotalDays), CInt(vista.GetRowCellValue(linhas(0), "QTD_DIAS_ATRASO")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 61, Total de Refeições por Empregados: the meals sold in the period to the
    ' employees of each company (the customer's company), by day
    <Fact>
    Public Sub Relatorio61RefeicoesPorEmpresa()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Nome Empresa]) VALUES (993261, 'TESTE I32 FUNCIONARIO', 1, 'TESTE I32 EMPRESA')")
        For Each venda In {"2, '" & Dia & " 12:10:00'", "1, '" & Dia & " 13:00:00'", "4, '2026-11-04 12:00:00'"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Data/Hora Venda]) VALUES (993261, 'TESTE I32 REFEICAO', " & venda.Split(","c)(0) & ", 20, 1, '" & Dia & "', 0, 993261, 1," & venda.Split(","c)(1) & ")")
        Next
        ' listed for the stores set up for company meals
        Config.Config_Geral_Sodexho = True
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Vendido_Data)("61",
            Sub(t)
                CType(Tela.Membro(t, "txtHoraInicio"), DevExpress.XtraEditors.TimeEdit).DateTime = CDate(Dia)
                CType(Tela.Membro(t, "txtHoraFim"), DevExpress.XtraEditors.TimeEdit).DateTime = CDate(Dia).AddSeconds(86399)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 REFEICAO")
                Assert.Equal("TESTE I32 EMPRESA", CStr(vista.GetRowCellValue(linha, "Nome Empresa")))
                Assert.Equal(3D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 61 again: date boxes changed after Filtrar leave the printed header on the
    ' period the grid was filled for
    <Fact>
    Public Sub Relatorio61ImpressoComOPeriodoFiltrado()
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição], [Data/Hora Venda]) VALUES (993261, 'TESTE I32 REFEICAO', 2, 20, 1, '" & Dia & "', 0, '" & Dia & " 12:10:00')")
        Config.Config_Geral_Sodexho = True
        Dim periodo As String = Nothing
        Dim impresso As String = Nothing
        Using relogio As New Timer With {.Interval = 150}
            AddHandler relogio.Tick, Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "PreviewForm" AndAlso x.Visible).ToList()
                                             impresso = FuncoesDados.arzDataUmRelatorio & " a " & FuncoesDados.arzDataDoisRelatorio
                                             f.Close()
                                         Next
                                     End Sub
            relogio.Start()
            Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Vendido_Data)("61",
                Sub(t)
                    CType(Tela.Membro(t, "txtHoraInicio"), DevExpress.XtraEditors.TimeEdit).DateTime = CDate(Dia)
                    CType(Tela.Membro(t, "txtHoraFim"), DevExpress.XtraEditors.TimeEdit).DateTime = CDate(Dia).AddSeconds(86399)
                    Filtra(t, CDate(Dia), CDate(Dia))
                    Assert.True(CType(Tela.Membro(t, "GridView2"), GridView).DataRowCount > 0)
                    periodo = CType(Tela.Membro(t, "txtDataInicio"), Control).Text & " a " & CType(Tela.Membro(t, "txtDataFim"), Control).Text
                    CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = CDate("2026-10-01")
                    CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = CDate("2026-10-31")
                    Tela.Clica(t, "btnMenuImprime")
                End Sub)
            Assert.Empty(mensagens)
        End Using
        Assert.Equal(periodo, impresso)
    End Sub

    ' Report 71, Produtos por Cliente: what each customer consumed in the period, with his
    ' phone; not the parts of products, nor other days
    <Fact>
    Public Sub Relatorio71ConsumoPorCliente()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Telefone]) VALUES (993271, 'TESTE I32 CONSUMIDOR', 1, '5555-7171')")
        For Each venda In {"2, 0, '" & Dia & "'", "1, 1, '" & Dia & "'", "3, 0, '2026-11-04'"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Unidade], [Quantidade], [Composição], [Data Caixa], [Preço], [Loja], [Código Cliente], [Loja Cliente]) VALUES (993271, 'TESTE I32 PIZZA GRANDE', 'UN', " & venda & ", 30, 1, 993271, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produtos_Clientes)("71",
            Sub(t)
                CType(Tela.Membro(t, "chkTelefone"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Cliente")) = "TESTE I32 CONSUMIDOR")
                Assert.Equal("TESTE I32 PIZZA GRANDE", CStr(vista.GetRowCellValue(linha, "Nome Produto")))
                Assert.Equal("5555-7171", CStr(vista.GetRowCellValue(linha, "Telefone")))
                Assert.Equal(2D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 13, Gastos com Insumos: the ingredients spent in the period (the parts of the
    ' products sold), quantity and cost by the purchase unit; courtesies left out when asked
    <Fact>
    Public Sub Relatorio13GastosComInsumos()
        For Each parte In {"3, 0", "1, 1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Unidade], [Quantidade], [Cortesia], [Preço Compra], [Dividido por], [Composição], [Loja], [Data Caixa]) VALUES (993213, 'TESTE I32 QUEIJO', 'KG', " & parte & ", 12, '4', 1, 1, '" & Dia & "')")
        Next
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Unidade], [Quantidade], [Cortesia], [Preço Compra], [Dividido por], [Composição], [Loja], [Data Caixa]) VALUES (993214, 'TESTE I32 PIZZA MUSSARELA', 'UN', 1, 0, 12, '1', 0, 1, '" & Dia & "')")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosInsumos)("13",
            Sub(t)
                CType(Tela.Membro(t, "ChkCortesias"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim nomes = Coluna(t, "GridView2", "Nome Produto")
                Assert.DoesNotContain("TESTE I32 PIZZA MUSSARELA", nomes)
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nome Produto")) = "TESTE I32 QUEIJO")
                Assert.Equal(3D, CDec(vista.GetRowCellValue(linha, "Quantidade")))
                Assert.Equal(9D, CDec(vista.GetRowCellValue(linha, "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 73, Royalties (listed for the franchise group it was made for): a store's daily
    ' sales of the chosen months in reais and dollars, the royalties due and their taxes
    <Fact>
    Public Sub Relatorio73RoyaltiesDoDia()
        For Each venda In {"2, 0, '2019-02-05'", "1, 1, '2019-02-05'", "3, 0, '2019-03-05'"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Composição], [Data Caixa], [Preço], [Loja]) VALUES (993273, 'TESTE I32 BURRITO', " & venda & ", 100, 1)")
        Next
        FuncoesDados.Licenca_Grupo_Multiloja = "TALNELIX"
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_royalties_TalneLix)("73",
            Sub(t)
                CType(Tela.Membro(t, "cbMesA"), NumericUpDown).Value = 2
                CType(Tela.Membro(t, "cbMesB"), NumericUpDown).Value = 2
                CType(Tela.Membro(t, "cbAno"), NumericUpDown).Value = 2019
                For Each campo In {"txtDolar=4", "TxtRoyalties=5", "TxtTxBase=1", "TxtCIDE=10", "TxtIOF=0", "TxtIR=15"}
                    CType(Tela.Membro(t, campo.Split("="c)(0)), Control).Text = campo.Split("="c)(1)
                Next
                CType(Tela.Membro(t, "btFiltrar"), Button).PerformClick()
                Application.DoEvents()
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CInt(vista.GetRowCellValue(i, "Loja")) = 1 AndAlso CInt(vista.GetRowCellValue(i, "Dia")) = 5)
                Assert.Equal(200D, CDec(vista.GetRowCellValue(linha, "Gross sales (R$)")))
                Assert.Equal(50D, CDec(vista.GetRowCellValue(linha, "Gross sales (US$)")))
                Assert.Equal(2.5D, CDec(vista.GetRowCellValue(linha, "Royalties")))
                Assert.Equal(0.25D, CDec(vista.GetRowCellValue(linha, "CIDE")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 55, Análise de Produto: the product typed by its code, its inventory counts of
    ' the period in stock and purchase units
    <Fact>
    Public Sub Relatorio55InventariosDoProduto()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Unidade Compra], [Dividido por], [Quantidade Estoque]) VALUES (993255, 1, 'TESTE I32 ARROZ', 'KG', 'FD', '5', 50)")
        Ambiente.Consulta("INSERT INTO [Inventario] ([Inventário], [Código Produto], [Loja], [Data], [Diferença], [Código Inventario], [Nome Produto]) VALUES ('20', 993255, 1, '" & Dia & "', '-2', 993255, 'TESTE I32 ARROZ')")
        Ambiente.Consulta("INSERT INTO [Inventario] ([Inventário], [Código Produto], [Loja], [Data], [Diferença], [Código Inventario], [Nome Produto]) VALUES ('30', 993255, 1, '2026-12-01', '0', 993256, 'TESTE I32 ARROZ')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Analise_Produto_2)("55",
            Sub(t)
                Dim codigo = CType(Tela.Membro(t, "txtCodigo"), Control)
                codigo.Text = "993255"
                GetType(Control).GetMethod("OnKeyDown", Tela.Flags).Invoke(codigo, {New KeyEventArgs(Keys.Enter)})
                Assert.Equal("TESTE I32 ARROZ", CType(Tela.Membro(t, "txtNomeProduto"), Control).Text)
                Filtra(t, CDate("2026-11-01"), CDate("2026-11-30"))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Assert.Equal(1, vista.DataRowCount)
                Assert.Equal(20D, CDec(vista.GetRowCellValue(0, "Inventário")))
                Assert.Equal(4D, CDec(vista.GetRowCellValue(0, "Inventário Compra")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 5, Balancete: the year's takings by payment type in the columns of their
    ' months, cash less its drops, courtesies left out when asked
    <Fact>
    Public Sub Relatorio5BalanceteDasReceitas()
        For Each recebimento In {"'DINHEIRO', 100", "'SANGRIA DINHEIRO', 10", "'CORTESIA', 20", "'CARTAO', 40"}
            Ambiente.Consulta("INSERT INTO [Recebimentos] ([Loja], [Data Caixa], [Nº Caixa], [Tipo Pagamento], [Valor Total]) VALUES (1, '2019-03-10', 9332, " & recebimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioBalancete)("5",
            Sub(t)
                CType(Tela.Membro(t, "txtDataInicio"), NumericUpDown).Value = 2019
                CType(Tela.Membro(t, "chkSangria"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "ChkSemCortesia"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "btFiltrar"), Button).PerformClick()
                Application.DoEvents()
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim receitas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Tipo")) = "RECEITAS").ToDictionary(Function(i) CStr(vista.GetRowCellValue(i, "Descrição")), Function(i) CDec(vista.GetRowCellValue(i, "Mar")))
                Assert.Equal(90D, receitas("DINHEIRO"))
                Assert.Equal(40D, receitas("CARTAO"))
                Assert.False(receitas.ContainsKey("CORTESIA"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 3, Faturamento: by day and till, the takings of each payment type in its own
    ' column, cash less its drops, and the total without courtesies; filtered twice with the
    ' totalizer on, each column is summed once in the group rows
    <Fact>
    Public Sub Relatorio3FaturamentoPorTipoDePagamento()
        For Each recebimento In {"'DINHEIRO', 100", "'SANGRIA DINHEIRO', 10", "'CORTESIA', 20", "'CARTAO', 40"}
            Ambiente.Consulta("INSERT INTO [Recebimentos] ([Loja], [Data Caixa], [Nº Caixa], [Tipo Pagamento], [Valor Total]) VALUES (1, '" & Dia & "', 9332, " & recebimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioFaturamento)("3",
            Sub(t)
                CType(Tela.Membro(t, "ChkCaixa"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkSangria"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "ChkCortesias"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkTotalizador"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CInt(vista.GetRowCellValue(i, "Caixa")) = 9332)
                Assert.Equal(90D, CDec(vista.GetRowCellValue(linha, "DINHEIRO")))
                Assert.Equal(40D, CDec(vista.GetRowCellValue(linha, "CARTAO")))
                Assert.Equal(130D, CDec(vista.GetRowCellValue(linha, "Total")))
                Dim campos = vista.GroupSummary.Select(Function(s) s.FieldName).ToList()
                Assert.Contains("DINHEIRO", campos)
                Assert.Equal(campos.Distinct().Count(), campos.Count)
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 37, Comparativo de Contas: the period's payables by account of plan 1, each
    ' account's share of them and the share it is expected to take
    <Fact>
    Public Sub Relatorio37ComparativoDeContas()
        Ambiente.Consulta("INSERT INTO [Plano de Contas] ([Número Plano], [Nome Conta], [Percentual Esperado], [Operador]) VALUES (1, 'TESTE I32 ALUGUEL', 50, 'ADMINISTRADOR')")
        For Each conta In {"'TESTE I32 ALUGUEL', 300", "'TESTE I32 LUZ', 100"}
            Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([Loja], [Deletado], [Compra], [Data Vencimento], [Plano de Contas], [Valor]) VALUES (1, 0, 0, '2019-04-10', " & conta & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioContasaPagarComparativo)("37",
            Sub(t)
                CType(Tela.Membro(t, "ChkPlano1"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "CbDataEscolhida"), ComboBox).SelectedItem = "Data Vencimento"
                Filtra(t, New Date(2019, 4, 1), New Date(2019, 4, 30))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Plano")) = "TESTE I32 ALUGUEL")
                Assert.Equal(300D, CDec(vista.GetRowCellValue(linha, "Valor")))
                Assert.Equal(75D, Math.Round(CDec(vista.GetRowCellValue(linha, "Realizado")), 2))
                Assert.Equal(50D, CDec(vista.GetRowCellValue(linha, "Esperado")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 14, Acompanhamento Geral da Casa: each day's sales by group, one column a
    ' group, and the day's total (not the parts of products)
    <Fact>
    Public Sub Relatorio14AcompanhamentoPorGrupo()
        For Each venda In {"'TESTE I32 LANCHES', 2, 10, 0", "'TESTE I32 SUCOS', 1, 5, 0", "'TESTE I32 LANCHES', 4, 1, 1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [Quantidade], [Preço], [Composição], [Loja], [Data Caixa]) VALUES (993214, 'TESTE I32 LANCHE', " & venda & ", 1, '2019-06-10')")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutoAcompanhamento)("14",
            Sub(t)
                Filtra(t, New Date(2019, 6, 10), New Date(2019, 6, 10))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Assert.Equal(1, vista.DataRowCount)
                Assert.Equal(20D, CDec(vista.GetRowCellValue(0, "TESTE I32 LANCHES")))
                Assert.Equal(5D, CDec(vista.GetRowCellValue(0, "TESTE I32 SUCOS")))
                Assert.Equal(25D, CDec(vista.GetRowCellValue(0, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Meus Relatórios without the report builder's licence: refused with its message, nothing started
    <Fact>
    Public Sub MeusRelatoriosSemLicencaRecusa()
        Licenca_Gerador_Relatorio = False
        Dim mensagens As New List(Of String)
        Using caixas As New Timer With {.Interval = 150}
            AddHandler caixas.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                            mensagens.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                            f.Close()
                                        Next
                                    End Sub
            caixas.Start()
            GetType(FRM_Abertura_Principal).GetMethod("btnMenuMeusRelatoriosGerador_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing})
        End Using
        Assert.Equal({"Você não possui permissão para visualizar esses relatórios!"}, mensagens)
        Assert.DoesNotContain(Process.GetProcesses(), Function(p) LinhaDeComando(p.Id).Contains("GeradorDeRelatorios.exe"))
    End Sub

    ' Report 24, Listagem de Produtos: the first time it opens the screen keeps its default
    ' layout (the columns it shows, in their places) in its layout file, without an error
    <Fact>
    Public Sub Relatorio24GuardaOLeiautePadrao()
        Dim arquivo = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Relatorios/Leiaute/Padrão/RelatórioCardapio.xml")
        IO.File.Delete(arquivo)
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioCardapio)("24", Sub(t) Application.DoEvents())
        Assert.Empty(mensagens)
        Dim tributo = Xml.Linq.XElement.Load(arquivo).Elements("Column").Single(Function(c) CStr(c.Attribute("FieldName")) = "Tributo")
        Assert.Equal("true", CStr(tributo.Attribute("Visible")))
        Assert.Equal("4", CStr(tributo.Attribute("VisibleIndex")))
    End Sub

    ' Report 27 with courtesies listed but no product loaded: the products' text export warns
    ' that the list is empty instead of writing an empty file
    <Fact>
    Public Sub Relatorio27ExportaProdutosSemProdutos()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Tipo Pagamento], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93227, 'CORTESIA', 25, 0, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioCortesiasAssinadas)("27",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Assert.NotEqual(0, CType(Tela.Membro(t, "GridView1"), GridView).DataRowCount)
                Assert.Equal(0, CType(Tela.Membro(t, "GridView2"), GridView).DataRowCount)
                Tela.Clica(t, "btnMenuTxtProdutos")
            End Sub)
        Assert.Equal({"Lista sem dados!"}, mensagens)
    End Sub

    ' Report 27, Listagem de Cortesias: the courtesies of the period with the customer who
    ' had them; not the other payments
    <Fact>
    Public Sub Relatorio27Cortesias()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Loja], [Telefone]) VALUES (993227, 'TESTE I32 CONVIDADO', 1, '5555-2727')")
        For Each pagamento In {"93227, 'CORTESIA', 25", "93228, 'DINHEIRO', 40"}
            Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Tipo Pagamento], [Valor Total], [Código Cliente], [Loja Cliente], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, " & pagamento & ", 993227, '1', 0, 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioCortesiasAssinadas)("27",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Nome Cliente")) = "TESTE I32 CONVIDADO").ToList()
                Assert.Single(linhas)
                Assert.Equal(25D, CDec(vista.GetRowCellValue(linhas(0), "Valor Total")))
                Assert.Equal("5555-2727", CStr(vista.GetRowCellValue(linhas(0), "Telefone")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 36, Tempos de Entregas: a delivery person's row of a district counts and averages
    ' the deliveries to that district only, in one row
    <Fact>
    Public Sub Relatorio36EntregadorPorBairro()
        For Each cliente In {"993236, 'TESTE I32 CLIENTE', 'TESTE I32 BAIRRO'", "993237, 'TESTE I32 VIZINHO', 'TESTE I32 OUTRO BAIRRO'"}
            Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Bairro], [Loja]) VALUES (" & cliente & ", 1)")
        Next
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (9932, 'TESTE I32 MOTOBOY', 1)")
        For Each entrega In {"93361, 993236, 20, 40", "93362, 993236, 30, 50", "93363, 993237, 60, 80"}
            Ambiente.Consulta("INSERT INTO [Comissões] ([Nº Cupom], [Código Cliente], [Tempo Entrega], [Tempo Total Entrega], [Loja], [Data Caixa], [Entrega], [Código Vendedor], [Tempo Preparo], [Tempo Combinado], [Repique]) VALUES (" & entrega & ", 1, '" & Dia & "', 1, 9932, 10, 30, 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioTemposEntrega)("36",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim linhas = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) CStr(vista.GetRowCellValue(i, "Código Vendedor")) = "9932" AndAlso CStr(vista.GetRowCellValue(i, "Bairro")) = "TESTE I32 BAIRRO").ToList()
                Dim linha = Assert.Single(linhas)
                Assert.Equal("2", CStr(vista.GetRowCellValue(linha, "Atendimentos")))
                Assert.Equal(TimeSpan.FromMinutes(25), vista.GetRowCellValue(linha, "Entrega Viagem"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 53 with the value totals and the losses ticked: the group totals of the loss value
    ' and of the value difference are money, shown with two decimals as the value total is
    <Fact>
    Public Sub Relatorio53TotaisDasPerdasEmDinheiroComDuasCasas()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993254, 1, 'TESTE I32 MOLHO', 'KG')")
        Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Processamento], [Código Produto], [Loja], [Data], [Operador], [Quantidade], [Valor], [Preço], [Perdas]) VALUES (1, 993254, 1, '" & Dia & " 09:00:00', 'TESTE I32 COZINHEIRO', 10, 50, 5, '2')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Producao)("53",
            Sub(t)
                CType(Tela.Membro(t, "ChkPerda"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkTotalizadorValor"), DevExpress.XtraEditors.CheckEdit).Checked = True
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                For Each campo In {"Valor Perda", "Valor Diferença"}
                    Dim total = vista.GroupSummary.Cast(Of DevExpress.XtraGrid.GridSummaryItem)().Last(Function(s) s.FieldName = campo)
                    Assert.Equal(12.5D.ToString("n2"), total.GetDisplayText(12.5D, False))
                Next
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 65 again: a receipt paid in two cash rows, part of it on a signed account, totals
    ' its cash rows and the account's output once each
    <Fact>
    Public Sub Relatorio65CupomComDuasLinhasDeCaixaEContaAssinada()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [COO], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93203, 'NOITE', 4323, 30, 0, 0)")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [COO], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 93, 93203, 'NOITE', 4323, 20, 0, 0)")
        Ambiente.Consulta("INSERT INTO [Conta Corrente Assinada] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [Saida]) VALUES (1, '" & Dia & "', 93, 93203, 'NOITE', 15)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Cupom_ECF_NFD)("65",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim linha = Enumerable.Range(0, vista.DataRowCount).Single(Function(i) CStr(vista.GetRowCellValue(i, "Nº Cupom")) = "93203")
                Assert.Equal(65D, CDec(vista.GetRowCellValue(linha, "Valor Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 55 again: Imprimir ▸ Transferências Estoques - Entradas previews the product's
    ' stock entries of the period, also when it has no purchases
    <Fact>
    Public Sub Relatorio55ImprimeEntradasDeEstoqueSemCompras()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Unidade Compra], [Dividido por], [Quantidade Estoque]) VALUES (993257, 1, 'TESTE I32 FEIJAO', 'KG', 'FD', '5', 50)")
        Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Loja], [Data], [Quantidade], [Transferência], [Código Estoque Destino], [Operador]) VALUES (993257, 1, '" & Dia & "', 10, 1, 0, 'TESTE I32')")
        Dim previas As Integer = 0
        Using relogio As New Timer With {.Interval = 150}
            AddHandler relogio.Tick, Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "PreviewForm" AndAlso x.Visible).ToList()
                                             previas += 1
                                             f.Close()
                                         Next
                                     End Sub
            relogio.Start()
            Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Analise_Produto_2)("55",
                Sub(t)
                    Dim codigo = CType(Tela.Membro(t, "txtCodigo"), Control)
                    codigo.Text = "993257"
                    GetType(Control).GetMethod("OnKeyDown", Tela.Flags).Invoke(codigo, {New KeyEventArgs(Keys.Enter)})
                    Filtra(t, CDate("2026-11-01"), CDate("2026-11-30"))
                    Assert.Equal(0, CType(Tela.Membro(t, "GridView7"), GridView).DataRowCount)
                    Assert.Equal(1, CType(Tela.Membro(t, "GridView17"), GridView).DataRowCount)
                    Tela.Clica(t, "btnMenuImprimeTransferenciaEstoqueEntrada")
                End Sub)
            Assert.DoesNotContain("Lista sem dados !", mensagens)
        End Using
        Assert.Equal(1, previas)
    End Sub

    ' The list gives the grid the focus once, when it first shows its rows: a repaint
    ' afterwards leaves the focus in the help text the user clicked into
    <Fact>
    Public Sub ListaRepintadaDeixaOFocoNaAjuda()
        Dim lista As New FRM_Relatorios
        lista.Show()
        Try
            Application.DoEvents()
            Dim ajuda = CType(Tela.Membro(lista, "txtAjuda"), Control)
            ajuda.Controls(0).Focus()
            Assert.True(ajuda.ContainsFocus)
            lista.Refresh()
            Application.DoEvents()
            Assert.True(ajuda.ContainsFocus)
        Finally
            lista.Close()
        End Try
    End Sub

End Class
