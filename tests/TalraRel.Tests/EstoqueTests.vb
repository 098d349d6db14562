Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The stock and purchasing jobs of the Produtos menu, each opened as its menu
''' item opens it, behind the licence check, on products, a supplier and orders the test seeds.
''' </summary>
Public Class EstoqueTests
    Implements IDisposable

    Private Const Fornecedor As String = "TESTE I31 DISTRIBUIDORA"
    Private Const CodigoFornecedor As String = "99131"
    Private Const Produto1 As String = "99131001"
    Private Const Produto2 As String = "99131002"
    Private Const Pedido As String = "931"
    Private Const EstoqueCozinha As String = "9131"

    Public Sub New()
        Tela.Retaguarda()
        ' the till number a passed licence check leaves
        Config.CaixaNumero = "1"
        Limpa()
        Ambiente.Consulta("INSERT INTO [Fornecedores] ([Código Fornecedor], [Nome Fornecedor], [CGC], [Estado], [Inscrição Estadual]) VALUES (" & CodigoFornecedor & ", '" & Fornecedor & "', '11222333000181', 'SP', 'ISENTO')")
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Unidade Compra], [Dividido por], [Preço Compra], [Preço Venda], [Quantidade Estoque], [Tributo], [Tributo Compra], [CFOP], [CST], [Redução ICMS], [IPI], [Fornecedor], [Código Fornecedor], [Plano de Contas], [Plano de Contas2]) " &
                              "VALUES (" & p & ", 1, 'TESTE I31 PRODUTO " & Right(p, 1) & "', 'TESTE I31 GRUPO', 'TESTE I31 SUBGRUPO', 'UN', 'UN', 1, 2, 5, 5, 'F', 'F', '1102', '060', 0, 0, '" & Fornecedor & "', " & CodigoFornecedor & ", 'DESPESAS', 'MERCADORIAS')")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Fornecedores] WHERE [Nome Fornecedor] = '" & Fornecedor & "'")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Pedidos Compras] WHERE [Fornecedor] = '" & Fornecedor & "' OR [Nº Pedido] = " & Pedido)
        Ambiente.Consulta("DELETE FROM [Pedidos Compras Entregues] WHERE [Fornecedor] = '" & Fornecedor & "'")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Credor] = '" & Fornecedor & "'")
        Ambiente.Consulta("DELETE FROM [Inventario] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] = 'TESTE I31 GRUPO'")
        Ambiente.Consulta("DELETE FROM [Estoque Cadastro] WHERE [Código Estoque] = " & EstoqueCozinha)
        Ambiente.Consulta("DELETE FROM [Estoque Auxiliar] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Inventario Pendente] WHERE [Nome Inventario] = 'TESTE I31 CONTAGEM'")
    End Sub

    Private Shared Sub Escreve(ByVal o As Object, ByVal nome As String, ByVal texto As String)
        CType(Tela.Membro(o, nome), Control).Text = texto
    End Sub

    ''' <summary>Picks an order in the pending-orders list the receipt opens modal (or, with
    ''' another menu button, acts on it there and closes the list).</summary>
    Private Shared Function EscolhePedido(ByVal numero As String, Optional ByVal botao As String = "btnMenuSelecionar") As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     Dim lista = Application.OpenForms.OfType(Of FRM_Lista_Pedidos_Compras)().FirstOrDefault()
                                     If lista Is Nothing OrElse Not lista.Visible Then Return
                                     relogio.Stop()
                                     Dim grade = CType(Tela.Membro(lista, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                                     For i = 0 To grade.DataRowCount - 1
                                         If CInt(grade.GetRowCellValue(i, "Nº Pedido")) = CInt(numero) Then grade.FocusedRowHandle = i
                                     Next
                                     Tela.Clica(lista, botao)
                                     If lista.Visible Then lista.Close()
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    ''' <summary>Closes the print previews the jobs show (the printed page is the stand-in's), counting them.</summary>
    Private Shared Function FechaVisualizacoes(ByVal vistas As List(Of String)) As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "PreviewForm" AndAlso x.Visible).ToList()
                                         vistas.Add(f.Text)
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    ' Produtos ▸ Entrada de Mercadoria: a pending purchase order for two products received
    ' with its invoice raises their stock and average cost in [Estoque], records the delivery and
    ' writes the payable; an invoice without its number is refused with the screen's message
    <Fact>
    Public Sub EntradaDoPedidoSomaEstoqueEGeraContaAPagar()
        For Each linha In {New String() {Produto1, "10", "3"}, New String() {Produto2, "4", "5"}}
            Ambiente.Consulta("INSERT INTO [Pedidos Compras] ([Nº Pedido], [Data Pedido], [Data Entrega], [Código Produto], [Produto], [Quantidade Pedido], [Quantidade Entregue], [Fornecedor], [Código Fornecedor], [Preço], [Valor], [Valor IPI], [Loja], [Grupo], [Subgrupo]) " &
                              "VALUES (" & Pedido & ", GETDATE(), GETDATE(), " & linha(0) & ", 'TESTE I31', " & linha(1) & ", 0, '" & Fornecedor & "', " & CodigoFornecedor & ", " & linha(2) & ", " & CInt(linha(1)) * CInt(linha(2)) & ", 0, 1, 'TESTE I31 GRUPO', 'TESTE I31 SUBGRUPO')")
        Next
        If FuncoesDados.FRM_Compras.IsDisposed Then FuncoesDados.FRM_Compras = New FRM_Entrada_Compras
        ' the payable's due date moves off a weekend (Financeiro, Fim de Semana): a weekday stays as given
        Dim vencimento = Today.AddDays(30)
        Do While vencimento.DayOfWeek = DayOfWeek.Saturday OrElse vencimento.DayOfWeek = DayOfWeek.Sunday
            vencimento = vencimento.AddDays(1)
        Loop
        Dim escolhe As Timer = Nothing
        Dim vistas As New List(Of String)
        Dim visualizacoes = FechaVisualizacoes(vistas)
        Dim mensagens = Tela.Abre(Of FRM_Entrada_Compras)(
            Sub() FuncoesDados.FRM_Compras.ShowDialog(),
            Sub(t)
                escolhe = EscolhePedido(Pedido)
                Tela.Clica(t, "btnMenuOperacoesPedidosPendentes")
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Equal(2, grade.DataRowCount)
                Escreve(t, "txtModeloNota", "01")
                Escreve(t, "txtSerieNota", "1")
                Escreve(t, "txtDataEmissao", Today.ToShortDateString())
                Escreve(t, "txtDataEntrada", Today.ToShortDateString())
                Escreve(t, "txtDataVencimento", vencimento.ToShortDateString())
                Escreve(t, "txtPlano1", "DESPESAS")
                Escreve(t, "txtPlano2", "MERCADORIAS")
                ' without the invoice's number the screen refuses
                Tela.Clica(t, "btnMenuOperacoesIniciarPedido")
                Escreve(t, "txtNumeroNotaFiscal", "4521")
                Tela.Clica(t, "btnMenuOperacoesIniciarPedido")
            End Sub)
        escolhe.Dispose()
        visualizacoes.Dispose()
        Assert.Equal(3, mensagens.Count)
        Assert.Equal({"Número da Nota fiscal em branco !", "Confirma lançamento do pedido de compra ?"}, mensagens.Take(2).ToArray())
        Assert.StartsWith("Gerado nº de controle: ", mensagens(2))
        Assert.Equal(1, vistas.Count)
        Dim estoque = Ambiente.Consulta("SELECT [Código Produto], [Quantidade Estoque], [Preço Compra] FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") AND [Loja] = 1 ORDER BY [Código Produto]")
        Assert.Equal({15D, 9D}, estoque.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade Estoque"))).ToArray())
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Pedidos Compras] WHERE [Nº Pedido] = " & Pedido).Rows.Count)
        Assert.Equal(2, Ambiente.Consulta("SELECT * FROM [Pedidos Compras Entregues] WHERE [Fornecedor] = '" & Fornecedor & "' AND [NF] = '4521'").Rows.Count)
        Dim conta = Ambiente.Consulta("SELECT [Valor], [Data Vencimento], [Loja] FROM [Contas a Pagar] WHERE [Credor] = '" & Fornecedor & "'")
        Assert.Equal(1, conta.Rows.Count)
        Assert.Equal(50D, CDec(conta.Rows(0)("Valor")))
        Assert.Equal(vencimento, CDate(conta.Rows(0)("Data Vencimento")).Date)
    End Sub

    ' Produtos ▸ Entrada de Mercadoria ▸ pending orders: a pending order deleted from the list is
    ' gone, with no return invoice offered for goods never delivered
    <Fact>
    Public Sub PedidoPendenteExcluidoSemNotaDeDevolucao()
        Ambiente.Consulta("INSERT INTO [Pedidos Compras] ([Nº Pedido], [Data Pedido], [Data Entrega], [Código Produto], [Produto], [Quantidade Pedido], [Quantidade Entregue], [Fornecedor], [Código Fornecedor], [Preço], [Valor], [Valor IPI], [Loja], [Grupo], [Subgrupo]) " &
                          "VALUES (" & Pedido & ", GETDATE(), GETDATE(), " & Produto1 & ", 'TESTE I31', 10, 0, '" & Fornecedor & "', " & CodigoFornecedor & ", 3, 30, 0, 1, 'TESTE I31 GRUPO', 'TESTE I31 SUBGRUPO')")
        If FuncoesDados.FRM_Compras.IsDisposed Then FuncoesDados.FRM_Compras = New FRM_Entrada_Compras
        Dim exclui As Timer = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Entrada_Compras)(
            Sub() FuncoesDados.FRM_Compras.ShowDialog(),
            Sub(t)
                exclui = EscolhePedido(Pedido, "btnMenuEliminar")
                Tela.Clica(t, "btnMenuOperacoesPedidosPendentes")
            End Sub)
        exclui.Dispose()
        Assert.Equal({"Excluir pedido " & Pedido & " ?", "Pedido eliminado com sucesso !"}, mensagens.ToArray())
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Pedidos Compras] WHERE [Nº Pedido] = " & Pedido).Rows.Count)
    End Sub

    ' Produtos ▸ Inventário: the count of a group lists its products; the counted
    ' quantities become their stock and the differences are stored under a new count number
    <Fact>
    Public Sub InventarioDoGrupoGravaDiferencas()
        ' the count's printout may be previewed
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Inventario)(
            Sub() FuncoesDados.TelaInventario(False),
            Sub(t)
                Escreve(t, "txtGrupo", "TESTE I31 GRUPO")
                CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Equal(2, grade.DataRowCount)
                For i = 0 To grade.DataRowCount - 1
                    ' the counted quantity typed in the row, which Enter recalculates
                    grade.FocusedRowHandle = i
                    grade.SetRowCellValue(i, "Quantidade Contada", If(CStr(grade.GetRowCellValue(i, "Código Produto")) = Produto1, 7, 3))
                    GetType(FRM_Inventario).GetMethod("CalculaLinha", Tela.Flags).Invoke(t, {i})
                Next
                Tela.Clica(t, "btnMenuOperacoesGravar")
            End Sub)
        visualizacoes.Dispose()
        Assert.Equal({"Confirma o inventário e atualiza o estoque ?", "Confirma a data em que foi feito este inventário (" & Today.ToShortDateString() & ") ?"}, mensagens.ToArray())
        Dim contagem = Ambiente.Consulta("SELECT [Código Produto], [Quantidade Contada], [Quantidade Atual], [Diferença], [Código Inventario] FROM [Inventario] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") ORDER BY [Código Produto]")
        Assert.Equal(2, contagem.Rows.Count)
        Assert.Equal({2D, -2D}, contagem.Rows.Cast(Of DataRow)().Select(Function(r) Decimal.Parse(CStr(r("Diferença")), Globalization.CultureInfo.InvariantCulture)).ToArray())
        Assert.Equal(CInt(contagem.Rows(0)("Código Inventario")), CInt(contagem.Rows(1)("Código Inventario")))
        Dim estoque = Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") AND [Loja] = 1 ORDER BY [Código Produto]")
        Assert.Equal({7D, 3D}, estoque.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade Estoque"))).ToArray())
    End Sub

    ' Produtos ▸ Inventário: a count typed in the cell and Enter recalculate the row from the
    ' typed count while the cell is still being edited
    <Fact>
    Public Sub InventarioDiferencaDaContagemDigitada()
        Dim diferenca As Decimal = -1
        Tela.Abre(Of FRM_Inventario)(
            Sub() FuncoesDados.TelaInventario(False),
            Sub(t)
                Escreve(t, "txtGrupo", "TESTE I31 GRUPO")
                CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                grade.FocusedRowHandle = 0
                grade.FocusedColumn = grade.Columns("Quantidade Contada")
                grade.ShowEditor()
                ' the count typed in the cell's editor, as the keyboard gives it
                CType(GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetField("grid", Tela.Flags).GetValue(grade), DataGridView).EditingControl.Text = "7"
                GetType(FRM_Inventario).GetMethod("GridView2_KeyUp", Tela.Flags).Invoke(t, {grade, New KeyEventArgs(Keys.Enter)})
                diferenca = CDec(grade.GetRowCellValue(0, "Diferença"))
            End Sub)
        Assert.Equal(2D, diferenca)
    End Sub

    ' Produtos ▸ Inventário ▸ Inventário pendente: deleting this store's pending count leaves the
    ' pending count of the same name and date that another store keeps
    <Fact>
    Public Sub InventarioPendenteExcluidoSoNaLoja()
        For Each loja In {"1", "2"}
            Ambiente.Consulta("INSERT INTO [Inventario Pendente] ([Código Produto], [Nome Produto], [Loja], [Nome Inventario], [Data], [Operador]) VALUES (" & Produto1 & ", 'TESTE I31 PRODUTO 1', " & loja & ", 'TESTE I31 CONTAGEM', '" & Today.ToString("yyyy-MM-dd") & "', 'TESTE')")
        Next
        Dim mensagens = Tela.Abre(Of FRM_Escolhe_Inventario)(
            Sub() FuncoesDados.TelaEscolheInventario("InventarioPendente", Nothing),
            Sub(t)
                Dim grade = CType(Tela.Membro(t, "GridView5"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    If CStr(grade.GetRowCellValue(i, "Nome Inventario")) = "TESTE I31 CONTAGEM" Then grade.FocusedRowHandle = i
                Next
                Tela.Clica(t, "btnMenuExcluir")
            End Sub)
        Assert.Equal({"Excluir o inventario (TESTE I31 CONTAGEM) ?", "Inventario excluído com sucesso !"}, mensagens.ToArray())
        Dim lojas = Ambiente.Consulta("SELECT [Loja] FROM [Inventario Pendente] WHERE [Nome Inventario] = 'TESTE I31 CONTAGEM'")
        Assert.Equal({2}, lojas.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Loja"))).ToArray())
    End Sub

    ''' <summary>Types a product code and presses Enter, as the stock screens look it up.</summary>
    Private Shared Sub DigitaProduto(ByVal t As Form, ByVal codigo As String)
        Dim campo = CType(Tela.Membro(t, "txtCodigoProduto"), Control)
        campo.Text = codigo
        t.GetType().GetMethod("txtCodigoProduto_KeyDown", Tela.Flags).Invoke(t, {campo, New KeyEventArgs(Keys.Enter)})
    End Sub

    ' Produtos ▸ Transferência entre Estoques: more than the origin holds is refused; two
    ' units go from the central stock to the kitchen's, which gets the product; both stocks and the
    ' transfer are recorded
    <Fact>
    Public Sub TransferenciaEntreEstoquesMoveQuantidade()
        Ambiente.Consulta("INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja]) VALUES (" & EstoqueCozinha & ", 'TESTE I31 COZINHA', 1)")
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Transferencia_Estoques)(
            Sub()
                Dim frm As New FRM_Transferencia_Estoques
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "cboEstoqueDestino"), DevExpress.XtraEditors.LookUpEdit).EditValue = CDec(EstoqueCozinha)
                DigitaProduto(t, Produto1)
                Assert.Equal(5D, CDec(CType(Tela.Membro(t, "txtQtdeOrigem"), Control).Text))
                ' more than the origin holds is refused
                Escreve(t, "txtQtdeTransferencia", "9")
                CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                Escreve(t, "txtQtdeTransferencia", "2")
                CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                Tela.Clica(t, "btnMenuOperacoesGravar")
            End Sub)
        visualizacoes.Dispose()
        Assert.Equal({"Quantidade superior ao disponível !", "Gravar esta transferência e atualizar o estoque ?"}, mensagens.ToArray())
        Assert.Equal(3D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = " & Produto1 & " AND [Loja] = 1").Rows(0)(0)))
        Assert.Equal(2D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque Auxiliar] WHERE [Código Produto] = " & Produto1 & " AND [Código Estoque] = " & EstoqueCozinha).Rows(0)(0)))
        Dim transferencia = Ambiente.Consulta("SELECT [Quantidade], [Código Estoque Origem], [Código Estoque Destino], [Código Transferencia] FROM [Transferencia Estoques] WHERE [Código Produto] = " & Produto1)
        Assert.Equal(1, transferencia.Rows.Count)
        Assert.Equal(2D, CDec(transferencia.Rows(0)("Quantidade")))
        Assert.Equal(CDec(EstoqueCozinha), CDec(transferencia.Rows(0)("Código Estoque Destino")))
    End Sub

    ' Produtos ▸ Transferência entre Estoques into a stock that already holds the product: its
    ' stock history records the two units moved in, not the seven it held
    <Fact>
    Public Sub TransferenciaParaEstoqueComOProdutoRegistraQuantidadeMovida()
        Ambiente.Consulta("INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja]) VALUES (" & EstoqueCozinha & ", 'TESTE I31 COZINHA', 1)")
        Ambiente.Consulta("INSERT INTO [Estoque Auxiliar] ([Quantidade Estoque], [Código Estoque], [Código Produto], [Loja]) VALUES (7, " & EstoqueCozinha & ", " & Produto1 & ", 1)")
        Ambiente.Consulta("DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Produto2 & ")")
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Try
            Tela.Abre(Of FRM_Transferencia_Estoques)(
                Sub()
                    Dim frm As New FRM_Transferencia_Estoques
                    frm.ShowDialog()
                End Sub,
                Sub(t)
                    CType(Tela.Membro(t, "cboEstoqueDestino"), DevExpress.XtraEditors.LookUpEdit).EditValue = CDec(EstoqueCozinha)
                    DigitaProduto(t, Produto1)
                    Escreve(t, "txtQtdeTransferencia", "2")
                    CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                    Tela.Clica(t, "btnMenuOperacoesGravar")
                End Sub)
            visualizacoes.Dispose()
            Assert.Equal(9D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque Auxiliar] WHERE [Código Produto] = " & Produto1 & " AND [Código Estoque] = " & EstoqueCozinha).Rows(0)(0)))
            Dim entrada = Ambiente.Consulta("SELECT [QuantidadeMovimentacao] FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] = " & Produto1 & " AND [TipoOperacao] = 'ENTRADA'")
            Assert.Equal(1, entrada.Rows.Count)
            Assert.Equal(2D, CDec(entrada.Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Produto2 & ")")
        End Try
    End Sub

    ' Produtos ▸ Transferência entre Estoques saved again under the code an earlier save left on
    ' the screen (with a line written): that line is replaced by the lines saved now
    <Fact>
    Public Sub TransferenciaGravadaDeNovoSubstituiSuasLinhas()
        Const Codigo As String = "99131"
        Ambiente.Consulta("INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja]) VALUES (" & EstoqueCozinha & ", 'TESTE I31 COZINHA', 1)")
        Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Quantidade], [Loja], [Código Transferencia], [Código Estoque Origem], [Código Estoque Destino], [Transferência]) VALUES (" & Produto2 & ", 4, 1, " & Codigo & ", 0, " & EstoqueCozinha & ", 1)")
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Transferencia_Estoques)(
            Sub()
                Dim frm As New FRM_Transferencia_Estoques
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "cboEstoqueDestino"), DevExpress.XtraEditors.LookUpEdit).EditValue = CDec(EstoqueCozinha)
                DigitaProduto(t, Produto1)
                Escreve(t, "txtQtdeTransferencia", "2")
                CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                Escreve(t, "txtCodigoInventario", Codigo)
                Tela.Clica(t, "btnMenuOperacoesGravar")
            End Sub)
        visualizacoes.Dispose()
        Assert.Equal({"Gravar esta transferência e atualizar o estoque ?"}, mensagens.ToArray())
        Dim linhas = Ambiente.Consulta("SELECT [Código Produto], [Quantidade] FROM [Transferencia Estoques] WHERE [Código Transferencia] = " & Codigo)
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal(CDec(Produto1), CDec(linhas.Rows(0)("Código Produto")))
        Assert.Equal(2D, CDec(linhas.Rows(0)("Quantidade")))
    End Sub

    ' A till's waste write-off (Desperdicio, as the till's Baixa de
    ' Desperdícios records it) waits for the back office; Produtos ▸ Almoxarifado lists it under
    ' DESPERDÍCIO, a further product is added, a quantity beyond its stock is refused, and saving
    ' lowers both stocks and records both issues
    <Fact>
    Public Sub DesperdicioDoCaixaBaixadoNoAlmoxarifado()
        Ambiente.Consulta("DELETE FROM [Desperdicio] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Produto2 & ")")
        Dim lancado As Boolean
        Assert.Empty(Ambiente.FechandoMensagens(Sub() lancado = New Desperdicio().InserirDesperdicio(1, CDbl(Produto1), 2, "CAIU NO CHAO", "ADMINISTRADOR", "BALCAO", 1, StatusDesperdicio.Pendente, Guid.NewGuid().ToString())))
        Assert.True(lancado)
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Saida_Almoxarifado)(
            Sub() FuncoesDados.TelaSaidaAlmoxarifado(False, False),
            Sub(t)
                Try
                    Assert.Equal("DESPERDÍCIO", CType(Tela.Membro(t, "cboMotivo"), Control).Text)
                    Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                    Assert.Equal(1, grade.DataRowCount)
                    DigitaProduto(t, Produto2)
                    Escreve(t, "txtQtdeTransferencia", "8")
                    CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                    Escreve(t, "txtQtdeTransferencia", "1,5")
                    CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                    Tela.Clica(t, "btnMenuOperacoesGravar")
                Finally
                    ' the screen closes only through its exit, answered Yes
                    GetType(FRM_Saida_Almoxarifado).GetMethod("FrmClose", Tela.Flags).Invoke(t, Nothing)
                End Try
            End Sub)
        visualizacoes.Dispose()
        Ambiente.Consulta("DELETE FROM [Desperdicio] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Produto2 & ")")
        Assert.Equal({"Quantidade superior ao disponível !", "Confirma a gravação ?", "Confirma a data em que foi feito este lançamento (" & Today.ToShortDateString() & ") ?"}, mensagens.ToArray())
        Dim estoque = Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") AND [Loja] = 1 ORDER BY [Código Produto]")
        Assert.Equal({3D, 3.5D}, estoque.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade Estoque"))).ToArray())
        Dim saidas = Ambiente.Consulta("SELECT [Quantidade], [Almoxarifado], [Motivo] FROM [Transferencia Estoques] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") ORDER BY [Código Produto]")
        Assert.Equal({2D, 1.5D}, saidas.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade"))).ToArray())
        Assert.True(saidas.Rows.Cast(Of DataRow)().All(Function(r) CBool(r("Almoxarifado")) AndAlso CStr(r("Motivo")) = "DESPERDÍCIO"))
    End Sub

    ' Produtos ▸ Almoxarifado saved again under the code an earlier save left on the screen
    ' (with a line written): that line is replaced by the lines saved now
    <Fact>
    Public Sub SaidaAlmoxarifadoGravadaDeNovoSubstituiSuasLinhas()
        Const Codigo As String = "99131"
        Ambiente.Consulta("INSERT INTO [Transferencia Estoques] ([Código Produto], [Quantidade], [Loja], [Código Transferencia], [Almoxarifado], [Motivo]) VALUES (" & Produto2 & ", 4, 1, " & Codigo & ", 1, 'DESPERDÍCIO')")
        Dim visualizacoes = FechaVisualizacoes(New List(Of String))
        Dim mensagens = Tela.Abre(Of FRM_Saida_Almoxarifado)(
            Sub() FuncoesDados.TelaSaidaAlmoxarifado(False, False),
            Sub(t)
                Try
                    DigitaProduto(t, Produto1)
                    Escreve(t, "txtQtdeTransferencia", "2")
                    CType(Tela.Membro(t, "btnAdicionar"), Button).PerformClick()
                    Escreve(t, "txtCodigoTransferencia", Codigo)
                    Tela.Clica(t, "btnMenuOperacoesGravar")
                Finally
                    GetType(FRM_Saida_Almoxarifado).GetMethod("FrmClose", Tela.Flags).Invoke(t, Nothing)
                End Try
            End Sub)
        visualizacoes.Dispose()
        Assert.Equal({"Confirma a gravação ?", "Confirma a data em que foi feito este lançamento (" & Today.ToShortDateString() & ") ?"}, mensagens.ToArray())
        Dim linhas = Ambiente.Consulta("SELECT [Código Produto], [Quantidade] FROM [Transferencia Estoques] WHERE [Código Transferencia] = " & Codigo)
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal(CDec(Produto1), CDec(linhas.Rows(0)("Código Produto")))
        Assert.Equal(2D, CDec(linhas.Rows(0)("Quantidade")))
    End Sub

    ' Produtos ▸ Reajuste de Preço: a 10% rise for a group raises its products' sale
    ' prices, and only theirs
    <Fact>
    Public Sub ReajusteDePrecoDoGrupo()
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Grupo], [Descrição], [Loja]) VALUES ('GRUPO', 'TESTE I31 GRUPO', 1)")
        Ambiente.Consulta("UPDATE [Estoque] SET [Grupo] = 'TESTE I31 OUTRO' WHERE [Código Produto] = " & Produto2)
        ' both confirmations answered Yes (their default button is No)
        Tela.Respostas("Reajustar preço") = 0
        Tela.Respostas("Tem certeza") = 0
        Dim mensagens = Tela.Abre(Of FRM_Ajuste_Preco_Produto)(
            Sub() FuncoesDados.TelaReajustePrecoProduto(False, False),
            Sub(t)
                CType(Tela.Membro(t, "chkGrupo"), CheckBox).Checked = True
                Escreve(t, "cbGrupo", "TESTE I31 GRUPO")
                CType(Tela.Membro(t, "ChkPercentual"), CheckBox).Checked = True
                Escreve(t, "txtReajuste", "10")
                Tela.Clica(t, "btnMenuReajustar")
            End Sub)
        Assert.Equal(3, mensagens.Count)
        Assert.StartsWith("Reajustar preço", mensagens(0))
        Assert.Equal({"Tem certeza ?", "Preço reajustado com sucesso !"}, mensagens.Skip(1).ToArray())
        Dim precos = Ambiente.Consulta("SELECT [Preço Venda] FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") AND [Loja] = 1 ORDER BY [Código Produto]")
        Assert.Equal({5.5D, 5D}, precos.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Preço Venda"))).ToArray())
    End Sub

End Class
