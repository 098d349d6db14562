Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' The rest of the reports of Relatórios ▸ Descritivos, opened from FRM_Relatorios by
''' their number as RelatoriosTests does, behind the licence check, on rows each test seeds.
''' </summary>
Public Class Relatorios3Tests
    Implements IDisposable

    Private Const Dia As String = "2026-11-05"

    Public Sub New()
        Tela.Retaguarda()
        Licenca_Multilojas = False
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_Multilojas = False
        Configuracoes.Config.Config_Geral_Sodexho = False
        Configuracoes.Config.ConfigUsuarioCodigo = "1"
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Observações] WHERE [Observação] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Estoque Auxiliar] WHERE [Nome Produto] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Nome Funcionário] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] = 993378")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Caixa] WHERE [Nº Caixa] = 9333")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Nome Cliente] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = 993328")
        Ambiente.Consulta("DELETE FROM [Plano de Contas] WHERE [Nome Conta] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Credor] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Código Conta] = 9310")
        Ambiente.Consulta("DELETE FROM [Livro Caixa] WHERE [Código Conta] = 9310")
        Ambiente.Consulta("DELETE FROM [Pontos Franquia] WHERE [Nome Motivo] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Mensagens de Erro] WHERE [Formulário] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [Folha_Inventario] WHERE [Código Produto] = 993376")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] BETWEEN 993364 AND 993366")
        Ambiente.Consulta("DELETE FROM [Movimentação Cofre] WHERE [Numero Controle] = 9368")
        Ambiente.Consulta("DELETE FROM [IntegracaoPedidosOnline] WHERE [NomeIntegracao] LIKE 'TESTE REL3%'")
        Ambiente.Consulta("DELETE FROM [loja_usuario] WHERE [Loja] = 99326")
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] = 99326")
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

    ''' <summary>Sets the screen's period, when it has one, and presses its filter button.</summary>
    Private Shared Sub Filtra(ByVal t As Form, ByVal inicio As Date, ByVal fim As Date, Optional ByVal botao As String = "btFiltrar")
        If t.GetType().GetProperty("txtDataInicio", Tela.Flags) IsNot Nothing Then
            CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = inicio
            CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = fim
        End If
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

    ' Report 26, Lista de Observações: each note of the register with its subgroup
    <Fact>
    Public Sub Relatorio26Observacoes()
        Ambiente.Consulta("INSERT INTO [Observações] ([Código Observação], [Observação], [Subgrupo]) VALUES (99326, 'TESTE REL3 SEM CEBOLA', 'LANCHES')")
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioObservacoes)("26",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Observação", "TESTE REL3 SEM CEBOLA")
                Assert.Single(l)
                Assert.Equal(99326, CInt(Valor(t, "GridView1", l(0), "Código Observação")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 26 with two stores ticked: refused with its message, and the stores stay listed
    ' so that one can be chosen
    <Fact>
    Public Sub Relatorio26DuasLojasMarcadas()
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (99326, 'TESTE REL3 LOJA')")
        Ambiente.Consulta("INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (1, 99326)")
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioObservacoes)("26",
            Sub(t)
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                For i = 0 To lojas.DataRowCount - 1
                    lojas.SetRowCellValue(i, "Marcar", True)
                Next
                Filtra(t, CDate(Dia), CDate(Dia))
                Assert.Equal(2, lojas.DataRowCount)
            End Sub)
        Assert.Equal({"É permitido apenas uma loja por vez."}, mensagens)
    End Sub

    ' Report 47, Estoque Auxiliar de Produtos: a product's main stock, and its total with
    ' what its auxiliary stock rooms hold
    <Fact>
    Public Sub Relatorio47EstoqueAuxiliar()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Quantidade Estoque]) VALUES (993347, 1, 'TESTE REL3 ARROZ', 'KG', 5)")
        Ambiente.Consulta("INSERT INTO [Estoque Auxiliar] ([Código Estoque], [Código Produto], [Loja], [Nome Produto], [Quantidade Estoque]) VALUES (9347, 993347, 1, 'TESTE REL3 ARROZ', 3)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Estoque_Auxiliar)("47",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL3 ARROZ")
                Assert.Single(l)
                Assert.Equal(5D, CDec(Valor(t, "GridView2", l(0), "PRINCIPAL")))
                Assert.Equal(8D, CDec(Valor(t, "GridView2", l(0), "TOTAL")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 60, Listagem de Funcionários: the store's employees with sector, role and phone
    <Fact>
    Public Sub Relatorio60Funcionarios()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Setor], [Cargo], [Telefone]) VALUES (99360, 'TESTE REL3 COZINHEIRO', 1, 'COZINHA', 'CHEF', '5550360')")
        Dim mensagens = AbreRelatorio(Of FRM_Listagem_Funcionario)("60",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nome Funcionário", "TESTE REL3 COZINHEIRO")
                Assert.Single(l)
                Assert.Equal("CHEF", CStr(Valor(t, "GridView1", l(0), "Cargo")))
                Assert.Equal("5550360", CStr(Valor(t, "GridView1", l(0), "Telefone")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 78, Listagem de Itens com Número de Identificação: the store's numbered items
    ' with their product and status
    <Fact>
    Public Sub Relatorio78ItensComNumeroDeIdentificacao()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto]) VALUES (993378, 1, 'TESTE REL3 CHOPEIRA')")
        Ambiente.Consulta("INSERT INTO [PRODUTO_NUMIDENT] ([Código Produto], [COD_STATUS], [Loja], [COD_IDENT], [DT_ATUALIZACAO]) VALUES (993378, 3, 1, 937801, '" & Dia & "')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ListageNumeroIDentificacao)("78",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "cod_ident", "937801")
                Assert.Single(l)
                Assert.Equal("TESTE REL3 CHOPEIRA", CStr(Valor(t, "GridView1", l(0), "Nome Produto")))
                Assert.Equal("MANUTENÇÃO", CStr(Valor(t, "GridView1", l(0), "DES_STATUS")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 78: PreparaDataset lists the numbered items in the screen's Status, Descrição,
    ' Nº Identificação and Dt. Atualização table
    <Fact>
    Public Sub Relatorio78PreparaDatasetListaOsItens()
        Ambiente.Consulta("INSERT INTO [PRODUTO_NUMIDENT] ([Código Produto], [COD_STATUS], [Loja], [COD_IDENT], [DT_ATUALIZACAO]) VALUES (993378, 3, 1, 937802, '" & Dia & "')")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_ListageNumeroIDentificacao)("78",
            Sub(t)
                Assert.True(t.PreparaDataset())
                Dim tabela = TryCast(CType(Tela.Membro(t, "GridControl2"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                Assert.NotNull(tabela)
                Dim l = tabela.Select("[Nº Identificação] = '937802'")
                Assert.Single(l)
                Assert.Equal(3D, CDec(l(0)("Status")))
                Assert.Equal("MANUTENÇÃO", CStr(l(0)("Descrição")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 7, Venda de Produtos por Terminal: the quantity of a product sold in the period
    ' on the store's terminals, summed; not what a till (terminal 32 and above) rang up
    <Fact>
    Public Sub Relatorio7VendasPorTerminal()
        For Each venda In {"5, 2", "6, 1", "40, 3"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Composição], [Preço], [Nº Terminal], [Quantidade]) VALUES (993307, 'TESTE REL3 PASTEL', 'SALGADOS', 'FRITOS', 1, '" & Dia & "', 0, 4, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosVendidosTerminais)("7",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL3 PASTEL")
                Assert.Single(l)
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 7, Venda de Produtos por Terminal: a terminal's column counts the product as sold,
    ' not the parts of a combo rung up with it, so it matches Total
    <Fact>
    Public Sub Relatorio7TerminalSemComposicao()
        For Each venda In {"0, 2", "1, 3"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [SubGrupo], [Loja], [Data Caixa], [Preço], [Nº Terminal], [Composição], [Quantidade]) VALUES (993307, 'TESTE REL3 PASTEL', 'SALGADOS', 'FRITOS', 1, '" & Dia & "', 4, 5, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosVendidosTerminais)("7",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL3 PASTEL")
                Assert.Single(l)
                Assert.Equal(2D, CDec(Valor(t, "GridView2", l(0), "Total")))
                Assert.Equal(2D, CDec(Valor(t, "GridView2", l(0), "Terminal5")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 30, Venda por Setor: the day's sales by sector (counter, card, table, delivery)
    ' and their total
    <Fact>
    Public Sub Relatorio30VendasPorSetor()
        Const Dia30 As String = "2027-03-13"
        For Each venda In {"'MESA', 2", "'MESA', 1", "'BALCÃO', 4"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Composição], [Preço], [Setor], [Quantidade]) VALUES (993330, 'TESTE REL3 ESFIHA', 1, '" & Dia30 & "', 0, 5, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioProdutosSetor)("30",
            Sub(t)
                Filtra(t, CDate(Dia30), CDate(Dia30))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Assert.Equal(1, vista.DataRowCount)
                Assert.Equal(15D, CDec(vista.GetRowCellValue(0, "MESA")))
                Assert.Equal(20D, CDec(vista.GetRowCellValue(0, "BALCÃO")))
                Assert.Equal(35D, CDec(vista.GetRowCellValue(0, "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 91, Pedidos Online: the period's receipts of an online-order integration with
    ' its name and commission on the total; not a receipt of the till that came from no integration
    <Fact>
    Public Sub Relatorio91PedidosOnline()
        Ambiente.Consulta("INSERT INTO [IntegracaoPedidosOnline] ([NomeIntegracao], [CodigoIntegracao], [Loja], [Comissao]) VALUES ('TESTE REL3 APP', 9391, 1, 12)")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [COO], [Valor Total], [Sangria], [Repique], [CodigoExterno], [PagoOnline], [CodigoIntegracao], [nome_cliente_balcao]) VALUES (1, '" & Dia & "', 9333, 93391, 391, 50, 0, 0, 'X-9391', 1, 9391, 'TESTE REL3 JOAO')")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [COO], [Valor Total], [Sangria], [Repique]) VALUES (1, '" & Dia & "', 9333, 93392, 392, 20, 0, 0)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Pedidos_Online)("91",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "CodigoExterno", "X-9391")
                Assert.Single(l)
                Assert.Equal("TESTE REL3 APP", CStr(Valor(t, "GridView2", l(0), "NomeIntegracao")))
                Assert.Equal("TESTE REL3 JOAO", CStr(Valor(t, "GridView2", l(0), "Nome Cliente")))
                Assert.Equal(50D, CDec(Valor(t, "GridView2", l(0), "ValorTotal")))
                Assert.Equal(6D, CDec(Valor(t, "GridView2", l(0), "ComissaoPedidosOnline")))
                Assert.Empty(Linhas(t, "GridView2", "Nº Cupom", "93392"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 4, Resumo do Movimento: the period's product sales by group, without their
    ' parts, in the summary's groups section
    <Fact>
    Public Sub Relatorio4ResumoDoMovimento()
        For Each venda In {"2, 0", "1, 0", "4, 1"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Grupo], [Loja], [Data Caixa], [Preço], [Quantidade], [Composição]) VALUES (993304, 'TESTE REL3 MISTO', 'TESTE REL3 LANCHES', 1, '" & Dia & "', 7.5, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioResumoMovimento)("4",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Descrição", "TESTE REL3 LANCHES")
                Assert.Single(l)
                Assert.Equal("4.GRUPOS DE PRODUTOS", CStr(Valor(t, "GridView2", l(0), "Tipo")))
                Assert.Equal(22.5D, CDec(Valor(t, "GridView2", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 29, Consumo de Clientes: what a customer consumed in the period, summed
    <Fact>
    Public Sub Relatorio29ConsumoDeClientes()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone]) VALUES (993329, 1, 'TESTE REL3 MARIA', '5550329')")
        For Each venda In {"2, 6", "1, 8"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Quantidade], [Preço]) VALUES (993329, 'TESTE REL3 TAPIOCA', 1, '" & Dia & "', 0, 993329, 1, " & venda & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioConsumoClientes)("29",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nome Cliente", "TESTE REL3 MARIA")
                Assert.Single(l)
                Assert.Equal(20D, CDec(Valor(t, "GridView1", l(0), "Valor")))
                Assert.Equal("5550329", CStr(Valor(t, "GridView1", l(0), "Telefone")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 29, Consumo de Clientes: the Down arrow in the customer list shows the receipts
    ' of the customer it moves to
    <Fact>
    Public Sub Relatorio29SetaParaBaixoMostraOsCuponsDoCliente()
        For Each cliente In {993331, 993332, 993333}
            Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (" & cliente & ", 1, 'TESTE REL3 CLIENTE " & cliente & "')")
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Quantidade], [Preço], [Nº Cupom]) VALUES (993329, 'TESTE REL3 TAPIOCA', 1, '" & Dia & "', 0, " & cliente & ", 1, 1, 5, " & cliente & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioConsumoClientes)("29",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim clientes = CType(Tela.Membro(t, "GridView1"), GridView)
                clientes.FocusedRowHandle = 0
                ' the key as the grid gets it: its KeyDown, then the grid's own move
                Dim grade = CType(GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetField("grid", Tela.Flags).GetValue(clientes), DataGridView)
                GetType(DataGridView).GetMethod("OnKeyDown", Tela.Flags).Invoke(grade, {New KeyEventArgs(Keys.Down)})
                Application.DoEvents()
                Assert.Equal(1, clientes.FocusedRowHandle)
                Dim cupons = CType(Tela.Membro(t, "GridView7"), GridView)
                Assert.Equal(1, cupons.DataRowCount)
                Assert.Equal(CLng(clientes.GetRowCellValue(1, "Código Cliente")), CLng(cupons.GetRowCellValue(0, "Nº Cupom")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 28, Contas Assinadas: a customer's signed-tab account in the period, detailed:
    ' its balance brought forward, its credits and its debits
    <Fact>
    Public Sub Relatorio28ContasAssinadas()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone]) VALUES (993328, 1, 'TESTE REL3 JOSE', '5550328')")
        For Each movimento In {"93281, 30, 0", "93282, 0, 12"}
            Ambiente.Consulta("INSERT INTO [Conta Corrente Assinada] ([Loja], [Loja Cliente], [Código Cliente], [Data Caixa], [Deletado], [N Controle], [Entrada], [Saida]) VALUES (1, 1, 993328, '" & Dia & "', 0, " & movimento & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioCortesiasAssinadas)("28",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView1"), GridView)
                Dim l = Linhas(t, "GridView1", "Nome Cliente", "TESTE REL3 JOSE")
                Dim movimentos = l.ToDictionary(Function(i) CStr(vista.GetRowCellValue(i, "Movimento")), Function(i) vista.GetRowCellValue(i, "Valor Total"))
                Assert.Equal(30D, CDec(movimentos("CREDITO")))
                Assert.Equal(-12D, CDec(movimentos("DEBITO")))
                Assert.True(movimentos.ContainsKey("SALDO ANTERIOR"))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 70, DRE: the bills paid in the year under a level-2 account of a DRE group,
    ' month by month, with the year's total; not an unpaid one
    <Fact>
    Public Sub Relatorio70DRE()
        Ambiente.Consulta("INSERT INTO [Plano de Contas] ([Nome Conta], [Código Conta], [Grupo DRE], [Número Plano]) VALUES ('TESTE REL3 ENERGIA', 99370, 'DESPESAS FIXAS', 2)")
        For Each conta In {"93370, 80, 1, '2026-11-05'", "93371, 20, 1, '2026-03-05'", "93372, 40, 0, NULL"}
            Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([N Controle], [Valor], [Pagamento], [Data Pagamento], [Data Vencimento], [Loja], [Credor], [Plano de Contas2], [Deletado]) VALUES (" & conta & ", '2026-11-05', 1, 'TESTE REL3 LUZ E FORCA', 'TESTE REL3 ENERGIA', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_DRE)("70",
            Sub(t)
                CType(Tela.Membro(t, "cbAno"), NumericUpDown).Value = 2026
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Descrição", "TESTE REL3 ENERGIA")
                Assert.Single(l)
                Assert.Equal("DESPESAS FIXAS", CStr(Valor(t, "GridView2", l(0), "Grupo DRE")))
                Assert.Equal(80D, CDec(Valor(t, "GridView2", l(0), "Nov")))
                Assert.Equal(20D, CDec(Valor(t, "GridView2", l(0), "Mar")))
                Assert.Equal(100D, CDec(Valor(t, "GridView2", l(0), "Ano")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 33, Consumo de Clientes por Produto: the product typed by its code (Enter finds
    ' its name), then who consumed it in the period, how much and for what value
    <Fact>
    Public Sub Relatorio33ConsumoPorProduto()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Preço]) VALUES (993333, 1, 'TESTE REL3 CUSCUZ', 5)")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone]) VALUES (993333, 1, 'TESTE REL3 ANA', '5550333')")
        For Each venda In {"993333, 2", "993333, 1", "993334, 4"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Preço], [Quantidade]) VALUES (" & venda.Split(","c)(0) & ", 'TESTE REL3 CUSCUZ', 1, '" & Dia & "', 0, 993333, 1, 5," & venda.Split(","c)(1) & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Consumo_Clientes_Produto)("33",
            Sub(t)
                CType(Tela.Membro(t, "txtCodigo"), Control).Text = "993333"
                t.GetType().GetMethod("EnterCodigo", Tela.Flags).Invoke(t, Nothing)
                Assert.Equal("TESTE REL3 CUSCUZ", CType(Tela.Membro(t, "txtNomeProduto"), Control).Text)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nome Cliente", "TESTE REL3 ANA")
                Assert.Single(l)
                Assert.Equal(3D, CDec(Valor(t, "GridView1", l(0), "Quantidade")))
                Assert.Equal(15D, CDec(Valor(t, "GridView1", l(0), "Valor")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 10, Movimentação Financeira: the chosen account's entries of the period in the
    ' cash book, with what came in and went out; not a deleted entry
    <Fact>
    Public Sub Relatorio10MovimentacaoFinanceira()
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Loja], [Nome Conta]) VALUES (9310, 1, 'TESTE REL3 BANCO')")
        For Each lancamento In {"93101, 100, 0, 'TESTE REL3 DEPOSITO', 0", "93102, 0, 35, 'TESTE REL3 TARIFA', 0", "93103, 0, 50, 'TESTE REL3 ESTORNO', 1"}
            Ambiente.Consulta("INSERT INTO [Livro Caixa] ([Código Conta], [Loja], [Data Lançamento], [Controle], [Entrada], [Saida], [Histórico1], [Deletado], [Compensado], [Cheque], [Fornecedor], [Número Documento], [Saldo]) VALUES (9310, 1, '" & Dia & " 10:00', " & lancamento & ", 0, '', '', '', 0)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Movimentacao_Financeira)("10",
            Sub(t)
                CType(Tela.Membro(t, "cbConta"), ComboBox).SelectedValue = 9310
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Dim historicos = Enumerable.Range(0, vista.DataRowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "Histórico1"))).Where(Function(h) h IsNot Nothing AndAlso h.StartsWith("TESTE REL3")).ToList()
                Assert.Equal({"TESTE REL3 DEPOSITO", "TESTE REL3 TARIFA"}, historicos)
                Dim deposito = Linhas(t, "GridView2", "Histórico1", "TESTE REL3 DEPOSITO").Single()
                Assert.Equal(100D, CDec(Valor(t, "GridView2", deposito, "Entrada")))
                Assert.Equal(35D, CDec(Valor(t, "GridView2", Linhas(t, "GridView2", "Histórico1", "TESTE REL3 TARIFA").Single(), "Saida")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 34, Listagem de Pontos por Franquia (listed with the multi-store licence): the
    ' points the ticked store got in the period, with their reason
    <Fact>
    Public Sub Relatorio34PontosPorFranquia()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Ambiente.Consulta("INSERT INTO [Pontos Franquia] ([Código Loja], [Data Pontuação], [Data Lançamento], [Nome Motivo], [Quantidade Ponto]) VALUES (1, '" & Dia & "', '" & Dia & "', 'TESTE REL3 META DE VENDAS', 7)")
        Dim mensagens = AbreRelatorio(Of FRM_Listagem_Pontos_Franquias)("34",
            Sub(t)
                Dim lojas = CType(Tela.Membro(t, "GridView5"), GridView)
                lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = "1"), "Marcar", True)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView1", "Nome Motivo", "TESTE REL3 META DE VENDAS")
                Assert.Single(l)
                Assert.Equal(7D, CDec(Valor(t, "GridView1", l(0), "Quantidade Ponto")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 62, Refeição por Empresa (listed with the corporate-meals setting): the meals
    ' of the period sold on account to a company's employees, summed by company and product
    <Fact>
    Public Sub Relatorio62RefeicaoPorEmpresa()
        Configuracoes.Config.Config_Geral_Sodexho = True
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Nome Empresa]) VALUES (993362, 1, 'TESTE REL3 OPERARIO', 'TESTE REL3 METALURGICA')")
        For Each quantidade In {"1", "2"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Data/Hora Venda], [Composição], [Código Cliente], [Loja Cliente], [Preço], [Quantidade]) VALUES (993362, 'TESTE REL3 PRATO FEITO', 1, '" & Dia & "', '" & Dia & " 12:30', 0, 993362, 1, 18, " & quantidade & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Vendido_Empresa)("62",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Empresa", "TESTE REL3 METALURGICA")
                Assert.Single(l)
                Assert.Equal("TESTE REL3 PRATO FEITO", CStr(Valor(t, "GridView2", l(0), "Nome Produto")))
                Assert.Equal(3D, CDec(Valor(t, "GridView2", l(0), "Quantidade")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 11, Relatório de Erros (listed for user 9999 only): the error log as the
    ' suite's own error routine writes it
    <Fact>
    Public Sub Relatorio11ErrosDoSistema()
        Configuracoes.Config.ConfigUsuarioCodigo = "9999"
        Ambiente.Consulta("EXEC [Inserir_Msg_Erro] '" & Dia & " 09:30', '32', 'TESTE REL3 FALHA DE IMPRESSAO', 'TESTE REL3 TELA', '', 'TESTE REL3.EXE', '1', 'TESTE'")
        Dim mensagens = AbreRelatorio(Of FRM_RelatoriodeErros)("11",
            Sub(t)
                Dim l = Linhas(t, "GridView2", "Erro", "TESTE REL3 FALHA DE IMPRESSAO")
                Assert.Single(l)
                Assert.Equal("TESTE REL3 TELA", CStr(Valor(t, "GridView2", l(0), "Formulário")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 76, Folha de Inventário: a product's opening balance, movements, count and the
    ' count's adjustment over the period
    <Fact>
    Public Sub Relatorio76FolhaDeInventario()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade]) VALUES (993376, 1, 'TESTE REL3 ACUCAR', 'KG')")
        Ambiente.Consulta("INSERT INTO [Folha_Inventario] ([data], [loja], [Código Produto], [inventariado], [preco], [preco_medio], [saldo_inicial], [entrada], [venda], [inventario]) VALUES ('" & Dia & "', 1, 993376, 1, 2, 2, 10, 5, 3, 11)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Folha_de_Inventario)("76",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                Dim l = Linhas(t, "GridView2", "Nome Produto", "TESTE REL3 ACUCAR")
                Assert.Single(l)
                Assert.Equal(12D, CDec(Valor(t, "GridView2", l(0), "estoque_final")))
                Assert.Equal(-1D, CDec(Valor(t, "GridView2", l(0), "ajuste")))
                Assert.Equal(24D, CDec(Valor(t, "GridView2", l(0), "custo")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 64, Fluxo de Pessoas de 1/2 em 1/2 Hora (listed with the corporate-meals
    ' setting): how many employees of a sector and kind bought in each half hour of the day
    <Fact>
    Public Sub Relatorio64FluxoDePessoas()
        Const Dia64 As String = "2027-03-14"
        Configuracoes.Config.Config_Geral_Sodexho = True
        For Each venda In {"993364, '12:10'", "993365, '12:20'", "993366, '12:40'"}
            Dim cliente = venda.Split(","c)(0)
            Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Nome Setor Empresa], [Nome Tipo Funcionário]) VALUES (" & cliente & ", 1, 'TESTE REL3 FUNCIONARIO " & cliente & "', 'TESTE REL3 PRODUCAO', 'TESTE REL3 OPERARIO')")
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Data Venda], [Data/Hora Venda], [Composição], [Código Cliente], [Loja Cliente], [Preço], [Quantidade]) VALUES (993364, 'TESTE REL3 MARMITA', 1, '" & Dia64 & "', '" & Dia64 & "', '" & Dia64 & " " & venda.Split(","c)(1).Trim().Trim("'"c) & "', 0, " & cliente & ", 1, 18, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Fluxo_Pessoa)("64",
            Sub(t)
                Filtra(t, CDate(Dia64), CDate(Dia64))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Assert.Equal(1, vista.DataRowCount)
                Assert.Equal(2, CInt(vista.GetRowCellValue(0, "12:00 a 12:30")))
                Assert.Equal(1, CInt(vista.GetRowCellValue(0, "12:30 a 13:00")))
                Assert.Equal(3, CInt(vista.GetRowCellValue(0, "Total do Dia")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 64 again: a customer who buys after 23:30 counts in the day's last half hour
    <Fact>
    Public Sub Relatorio64FluxoDePessoasUltimaMeiaHora()
        Const Dia64 As String = "2027-03-14"
        Configuracoes.Config.Config_Geral_Sodexho = True
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Nome Setor Empresa], [Nome Tipo Funcionário]) VALUES (993364, 1, 'TESTE REL3 FUNCIONARIO 993364', 'TESTE REL3 PRODUCAO', 'TESTE REL3 OPERARIO')")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Data Venda], [Data/Hora Venda], [Composição], [Código Cliente], [Loja Cliente], [Preço], [Quantidade]) VALUES (993364, 'TESTE REL3 MARMITA', 1, '" & Dia64 & "', '" & Dia64 & "', '" & Dia64 & " 23:40', 0, 993364, 1, 18, 1)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Fluxo_Pessoa)("64",
            Sub(t)
                Filtra(t, CDate(Dia64), CDate(Dia64))
                Dim vista = CType(Tela.Membro(t, "GridView2"), GridView)
                Assert.Equal(1, vista.DataRowCount)
                Assert.Equal(1, CInt(vista.GetRowCellValue(0, "23:30 a 00:00")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 68, Movimentação de Cofre: the store's safe count of the day, with no till left
    ' open on or before it
    <Fact>
    Public Sub Relatorio68MovimentoDeCofre()
        Const Dia68 As String = "2001-01-02"
        Ambiente.Consulta("INSERT INTO [Movimentação Cofre] ([Numero Controle], [Nº Loja], [Data Caixa], [Deletado], [Finalizado], [Campo 1.2]) VALUES (9368, 1, '" & Dia68 & "', 0, 0, 150)")
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Movimento_Cofre)("68",
            Sub(t)
                CType(Tela.Membro(t, "txtData"), DevExpress.XtraEditors.DateEdit).DateTime = CDate(Dia68)
                Filtra(t, CDate(Dia68), CDate(Dia68))
                Assert.Equal(150D, CDec(CType(Tela.Membro(t, "txtCampo1_2"), Control).Text))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 29, Consumo de Clientes: a customer's receipts are those of the report's store,
    ' not the customer's receipts in another store
    <Fact>
    Public Sub Relatorio29CuponsSoDaLojaDoRelatorio()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (993334, 1, 'TESTE REL3 CLIENTE 993334')")
        For Each venda In {"1, 5, 993341", "2, 7, 993342"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Preço], [Nº Cupom], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Quantidade]) VALUES (993329, 'TESTE REL3 TAPIOCA', " & venda & ", '" & Dia & "', 0, 993334, 1, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioConsumoClientes)("29",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                CType(Tela.Membro(t, "GridView1"), GridView).FocusedRowHandle = Linhas(t, "GridView1", "Nome Cliente", "TESTE REL3 CLIENTE 993334").Single()
                t.GetType().GetMethod("GridView1_Click", Tela.Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Dim cupons = CType(Tela.Membro(t, "GridView7"), GridView)
                Assert.Equal(1, cupons.DataRowCount)
                Assert.Equal(993341L, CLng(cupons.GetRowCellValue(0, "Nº Cupom")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Report 29, Consumo de Clientes: a receipt's items are those of its own store, not those of
    ' the receipt with the same number in another store on the same day
    <Fact>
    Public Sub Relatorio29ItensSoDoCupomDaSuaLoja()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (993335, 1, 'TESTE REL3 CLIENTE 993335')")
        For Each venda In {"993329, 'TESTE REL3 TAPIOCA', 1", "993330, 'TESTE REL3 CUSCUZ', 2"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Nº Cupom], [Data Caixa], [Composição], [Código Cliente], [Loja Cliente], [Quantidade], [Preço]) VALUES (" & venda & ", 993343, '" & Dia & "', 0, 993335, 1, 1, 5)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_RelatorioConsumoClientes)("29",
            Sub(t)
                Filtra(t, CDate(Dia), CDate(Dia))
                CType(Tela.Membro(t, "GridView1"), GridView).FocusedRowHandle = Linhas(t, "GridView1", "Nome Cliente", "TESTE REL3 CLIENTE 993335").Single()
                t.GetType().GetMethod("GridView1_Click", Tela.Flags).Invoke(t, {Nothing, EventArgs.Empty})
                CType(Tela.Membro(t, "GridView7"), GridView).FocusedRowHandle = Linhas(t, "GridView7", "Loja", "1").First()
                t.GetType().GetMethod("GridView7_Click", Tela.Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Dim itens = CType(Tela.Membro(t, "GridView2"), GridView)
                Assert.Equal(1, itens.DataRowCount)
                Assert.Equal(993329L, CLng(itens.GetRowCellValue(0, "Código Produto")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub
End Class
