Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The jobs resting on the procedures of database/MISTERCHEFNET.Estoque2.sql: a cancelled receipt's
''' items back in stock, a counter order left pending and taken to a table, the day's production
''' listed on the production screen, a purchase delivery deleted. Through the suite's own routines,
''' behind the licence check, on rows the test seeds (products 99262001.., store 1).
''' </summary>
Public Class Estoque2Tests
    Implements IDisposable

    Private Const Produto As String = "99262001"
    Private Const Serie As String = "TESTE-I26I"
    Private Const Coo As Integer = 99262
    Private Const CupomBalcao As String = "99263"
    Private Const Balcao As Integer = -9262
    Private Const Mesa As Integer = 9262
    Private Const Transferencia As Integer = 99264
    Private Const Pedido As String = "99265"

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Dividido por], [Preço Compra], [Preço Venda], [Quantidade Estoque], [Processado]) " &
                          "VALUES (" & Produto & ", 1, 'TESTE I26I MOLHO', 'TESTE I26I GRUPO', 'TESTE I26I SUBGRUPO', 'KG', 1, 4, 10, 5, 1)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] = " & Produto & " OR [Nº Cupom Balcão] = " & CupomBalcao & " OR [MESA] IN (" & Balcao & ", " & Mesa & ")")
        Ambiente.Consulta("DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] = " & Produto)
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("DELETE FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & Pedido)
    End Sub

    Private Shared Function Estoque() As Decimal
        Return CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = " & Produto & " AND [Loja] = 1").Rows(0)(0))
    End Function

    ' a receipt cancelled as a whole puts each of its items back in stock; cancelled item by item,
    ' only the items cancelled (none here) go back
    <Fact>
    Public Sub CupomCanceladoDevolveEstoque()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [COO], [Serie Fiscal], [Loja], [ItemCancelado]) " &
                          "VALUES (" & Balcao & ", " & Produto & ", 'TESTE I26I MOLHO', 2.5, 10, 1, " & Coo & ", '" & Serie & "', 1, 0)")
        Assert.False(ComCLS.AtualizaEstoqueCupomCancelado(Config.ConexaoDados, Config.ConexaoDadosLocal, Coo, 1, Serie, False, Nothing, Nothing, Nothing))
        Assert.Equal(5D, Estoque())
        Assert.True(ComCLS.AtualizaEstoqueCupomCancelado(Config.ConexaoDados, Config.ConexaoDadosLocal, Coo, 1, Serie, True, Nothing, Nothing, Nothing))
        Assert.Equal(7.5D, Estoque())
    End Sub

    ' the counter's order left pending under its coupon and name waits out of the counter; F8 finds
    ' it and takes it to the table; a coupon with nothing pending is not found
    <Fact>
    Public Sub BalcaoPendenteVaiParaMesa()
        For Each item In {1, 2}
            Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros]) " &
                              "VALUES (" & Balcao & ", " & Produto & ", 'TESTE I26I MOLHO', 1, 10, " & item & ")")
        Next
        Assert.True(ComCLS.SuspendeBalcao(Config.ConexaoDados, CupomBalcao, "TESTE I26I CLIENTE", CStr(Balcao), "-9999"))
        Dim pendentes = Ambiente.Consulta("SELECT [MESA], [Nome Balcão Pendente] FROM [Movimentação] WHERE [Nº Cupom Balcão] = " & CupomBalcao)
        Assert.Equal(2, pendentes.Rows.Count)
        Assert.All(pendentes.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(-9999, CInt(r("MESA"))))
        Assert.Equal("TESTE I26I CLIENTE", CStr(pendentes.Rows(0)("Nome Balcão Pendente")))
        ' the pending list, as the counter's list screen loads it
        Assert.Contains(ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Balcao_Pendente_Carrega_Grade", False, True).Tables(0).Rows.Cast(Of DataRow)(),
                        Function(r) CInt(r("Nº Cupom Balcão")) = CInt(CupomBalcao))

        Assert.True(ComCLS.BalcaoPendenteF8(Config.ConexaoDados, CupomBalcao, CStr(Balcao), CStr(Mesa), "ADMINISTRADOR", "TESTE", "1"))
        Assert.Equal(2, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [MESA] = " & Mesa & " AND [Nº Cupom Balcão] = " & CupomBalcao).Rows.Count)

        Assert.True(ComCLS.ProcuraCampoBD("Rows", "Nome Balcão Pendente", Config.ConexaoDados, "Execute Balcao_Pendente_F8 99269", False))
        Assert.Equal(0D, CDec(ComCLS.Retorno1))
    End Sub

    ' Produtos ▸ Produção: the day's production entries of the store load on the screen with their
    ' product's data and their entry number
    <Fact>
    Public Sub ProducaoDoDiaCarregaNaTela()
        Assert.True(ComCLS.InserirAtualizaRegistro(Config.ConexaoDados, "Execute TransferenciaEstoques_Insert " & Produto & ", 3, 4, 12, 'ADMINISTRADOR', '" & Today.ToString("yyyy-MM-dd") & "', 1, " & Transferencia & ", 0, 0, '0.5', 0, 1, 0, 1, NULL, 0, ''", False))
        Dim grade As DataTable = Nothing
        Dim numero As String = Nothing
        Tela.Abre(Of FRM_Producao_Compostos)(
            Sub()
                Using frm As New FRM_Producao_Compostos
                    frm.ShowDialog()
                End Using
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "txtData"), Control).Text = Today.ToShortDateString()
                Assert.True(CBool(t.GetType().GetMethod("CarregaProcessamentoData", Tela.Flags).Invoke(t, New Object() {False})))
                grade = CType(CType(Tela.Membro(t, "GridControl1"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Copy()
                numero = CType(Tela.Membro(t, "txtCodigoInventario"), Control).Text
            End Sub)
        Dim linha = grade.Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("Código Produto")) = Produto)
        Assert.Equal("TESTE I26I MOLHO", CStr(linha("Nome Produto")))
        Assert.Equal(3D, CDec(linha("Quantidade")))
        Assert.Equal("KG", CStr(linha("Unidade")))
        Assert.True(CBool(linha("Processado")))
        Assert.Equal(CStr(Transferencia), numero)
    End Sub

    ' a purchase order's delivery deleted stays, marked deleted with who, when and why
    <Fact>
    Public Sub EntregaDoPedidoExcluida()
        Ambiente.Consulta("INSERT INTO [Pedidos Compras Entregues] ([Nº Pedido], [CÓDIGO PRODUTO], [Loja], [Quantidade Entregue], [Deletado]) VALUES (" & Pedido & ", " & Produto & ", 1, 4, 0)")
        Assert.True(FuncoesDados.ComprasEntreguesDelete(Config.ConexaoDados, Pedido, Produto, "1", True, Now.ToString(), "ADMINISTRADOR", "TESTE I26I"))
        Dim entrega = Ambiente.Consulta("SELECT [Deletado], [Operador Delete], [Motivo Delete], [Data Delete] FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & Pedido)
        Assert.True(CBool(entrega.Rows(0)("Deletado")))
        Assert.Equal("ADMINISTRADOR", CStr(entrega.Rows(0)("Operador Delete")))
        Assert.Equal("TESTE I26I", CStr(entrega.Rows(0)("Motivo Delete")))
        Assert.Equal(Today, CDate(entrega.Rows(0)("Data Delete")).Date)
    End Sub
End Class
