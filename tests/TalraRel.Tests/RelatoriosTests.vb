Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' The reports of Relatórios ▸ Descritivos (J-054-124..148): FRM_Relatorios lists them by number,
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
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Caixa] WHERE [Nº Caixa] = 93")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Plano de Contas] WHERE [Nome Conta] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Fornecedores] WHERE [Nome Fornecedor] LIKE 'TESTE I32%'")
        Ambiente.Consulta("DELETE FROM [Motivos Cancelamento] WHERE [Cancelamento] LIKE 'TESTE I32%'")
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

    ''' <summary>Answers the save dialog the export opens with <paramref name="arquivo"/>.</summary>
    Private Shared Function SalvandoComo(ByVal arquivo As String) As Timer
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

    ' J-054-124 report 1, Venda de Produtos (Grupo, Subgrupo e Fornecedor): the seeded day's sales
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

    ' J-054-139 report 77, Venda por Alíquota Efetiva: a seeded sale of a product taxed at 18% with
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

    ' J-054-139 report 65, Listagem de Cupons (ECF, PED, CNFM): the seeded day's receipts with their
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

    ' J-054-124 report 66, Venda de Produtos por Hora: by quantity, each product's sales of the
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

    ' J-054-141 report 57, Listagem de Plano de Contas: the chart of accounts with its expected share
    <Fact>
    Public Sub Relatorio57ListaOPlanoDeContas()
        Ambiente.Consulta("INSERT INTO [Plano de Contas] ([Número Plano], [Nome Conta], [Percentual Esperado], [Operador]) VALUES (2, 'TESTE I32 ALUGUEL', 12, 'ADMINISTRADOR')")
        Assert.Contains("TESTE I32 ALUGUEL", Listagem(Of FRM_Listagem_Plano_Conta)("57", "Nome Conta"))
    End Sub

    ' J-054-141 report 58, Listagem de Fornecedores: the suppliers with their contacts
    <Fact>
    Public Sub Relatorio58ListaOsFornecedores()
        Ambiente.Consulta("INSERT INTO [Fornecedores] ([Nome Fornecedor], [Contato], [Cidade]) VALUES ('TESTE I32 DISTRIBUIDORA', 'ANA', 'SALVADOR')")
        Assert.Contains("TESTE I32 DISTRIBUIDORA", Listagem(Of FRM_Listagem_Fornecedor)("58", "Nome Fornecedor"))
    End Sub

    ' J-054-141 report 59, Listagem de Motivos de Cancelamento
    <Fact>
    Public Sub Relatorio59ListaOsMotivosDeCancelamento()
        Ambiente.Consulta("INSERT INTO [Motivos Cancelamento] ([Cancelamento], [Operador]) VALUES ('TESTE I32 DESISTENCIA', 'ADMINISTRADOR')")
        Assert.Contains("TESTE I32 DESISTENCIA", Listagem(Of FRM_Listagem_Motivo_Cancelamento)("59", "Cancelamento"))
    End Sub

End Class
