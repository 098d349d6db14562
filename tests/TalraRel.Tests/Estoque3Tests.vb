Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The purchasing, production and label jobs of the Produtos menu, each opened as its
''' menu item opens it, behind the licence check, on a supplier and products the test seeds
''' (99331001.., supplier 99331).
''' </summary>
Public Class Estoque3Tests
    Implements IDisposable

    Private Const Fornecedor As String = "TESTE I31B DISTRIBUIDORA"
    Private Const CodigoFornecedor As String = "99331"
    Private Const Produto1 As String = "99331001"
    Private Const Produto2 As String = "99331002"
    Private Const Composto As String = "99331003"
    Private Const Grupo As String = "TESTE I31B GRUPO"

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        Ambiente.Consulta("INSERT INTO [Fornecedores] ([Código Fornecedor], [Nome Fornecedor], [CGC], [Estado], [Inscrição Estadual]) VALUES (" & CodigoFornecedor & ", '" & Fornecedor & "', '11222333000181', 'SP', 'ISENTO')")
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Unidade Compra], [Dividido por], [Preço Compra], [Preço Venda], [Quantidade Estoque], [Quantidade Mínima], [Encomendado], [Produto Composto]) " &
                              "VALUES (" & p & ", 1, 'TESTE I31B PRODUTO " & Right(p, 1) & "', '" & Grupo & "', 'TESTE I31B SUBGRUPO', 'UN', 'UN', 1, 2, 5, 4, 10, 0, 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Fornecedores] WHERE [Código Fornecedor] = " & CodigoFornecedor)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Pedidos Compras] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Composto)
        Ambiente.Consulta("DELETE FROM [Composições] WHERE [Código Composto] = " & Composto)
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Código Produto] = " & Composto)
        Ambiente.Consulta("DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Composto & ")")
        Ambiente.Consulta("DELETE FROM [Cotação de Preços] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
    End Sub

    ''' <summary>Closes the print previews and the printer choice (cancelled) the jobs show.</summary>
    Private Shared Function FechaVisualizacoes() As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) (x.GetType().Name = "PreviewForm" OrElse x.GetType().Name = "DialogForm") AndAlso x.Visible).ToList()
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    ' Produtos ▸ Cotação e Pedidos de Compra: the group's products below their minimum
    ' listed with the quantity to buy, priced by the seeded supplier and chosen as its winner,
    ' become one purchase order for that supplier in [Pedidos Compras], on order in [Estoque]
    <Fact>
    Public Sub CotacaoViraPedidoDeCompra()
        Dim visualizacoes = FechaVisualizacoes()
        Dim mensagens = Tela.Abre(Of FRM_Cotacao_Preco)(
            Sub()
                Dim frm As New FRM_Cotacao_Preco
                frm.CotacaoSimples = False
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "txtGrupo"), Control).Text = Grupo
                CType(Tela.Membro(t, "Botao_Adicionar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Equal(2, grade.DataRowCount)
                Assert.Equal(6D, CDec(grade.GetRowCellValue(0, "Sugestão")))
                Dim combo As Object = Tela.Membro(t, "cbFornecedor1")
                combo.SelectedValue = CInt(CodigoFornecedor)
                CType(Tela.Membro(t, "chkFornecedor1"), DevExpress.XtraEditors.CheckEdit).Checked = True
                For i = 0 To grade.DataRowCount - 1
                    grade.SetRowCellValue(i, "Fornecedor1", 3)
                    grade.SetRowCellValue(i, "Fornecedor", CInt(CodigoFornecedor))
                    grade.SetRowCellValue(i, "Entrega", Today.AddDays(7))
                Next
                Tela.Clica(t, "btnMenuOperacoesEncomendar")
                ' the order closes the quotation and empties the screen, which Fim then closes
                Assert.Equal(0, grade.DataRowCount)
                Tela.Clica(t, "btnFim")
            End Sub)
        visualizacoes.Dispose()
        Dim pedido = Ambiente.Consulta("SELECT [Nº Pedido], [Código Produto], [Quantidade Pedido], [Preço Compra], [Valor], [Fornecedor], [Código Fornecedor] FROM [Pedidos Compras] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ") ORDER BY [Código Produto]")
        Assert.Equal({"Confirma fechamento de cotação e encomenda para os fornecedores vencedores?"}, mensagens.Take(1).ToArray())
        Assert.Equal(2, pedido.Rows.Count)
        Assert.Equal(CInt(pedido.Rows(0)("Nº Pedido")), CInt(pedido.Rows(1)("Nº Pedido")))
        Assert.Equal({6D, 6D}, pedido.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade Pedido"))).ToArray())
        Assert.Equal(Fornecedor, CStr(pedido.Rows(0)("Fornecedor")))
        Assert.Equal(6D, CDec(Ambiente.Consulta("SELECT [Encomendado] FROM [Estoque] WHERE [Código Produto] = " & Produto1 & " AND [Loja] = 1").Rows(0)(0)))
    End Sub

    ' Produtos ▸ Cotação e Pedidos de Compra: a product below its minimum with no ordered
    ' quantity recorded yet is listed too, its whole need as the quantity to buy
    <Fact>
    Public Sub CotacaoListaProdutoSemEncomendado()
        Ambiente.Consulta("UPDATE [Estoque] SET [Encomendado] = NULL WHERE [Código Produto] = " & Produto2)
        Dim sugestoes As New Dictionary(Of String, Decimal)
        Tela.Respostas("Deseja cancelar a cotação atual") = 0
        Dim mensagens = Tela.Abre(Of FRM_Cotacao_Preco)(
            Sub()
                Dim frm As New FRM_Cotacao_Preco
                frm.CotacaoSimples = False
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "txtGrupo"), Control).Text = Grupo
                CType(Tela.Membro(t, "Botao_Adicionar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    sugestoes(CLng(grade.GetRowCellValue(i, "Código Produto")).ToString()) = CDec(grade.GetRowCellValue(i, "Sugestão"))
                Next
                Tela.Clica(t, "btnMenuOperacoesCancelamentoTotal")
                Tela.Clica(t, "btnFim")
            End Sub)
        Assert.True(sugestoes.ContainsKey(Produto2), String.Join(" / ", mensagens))
        Assert.Equal(6D, sugestoes(Produto2))
        Assert.Equal(6D, sugestoes(Produto1))
    End Sub

    ' Produtos ▸ Cotação e Pedidos de Compra: a delivery date chosen in the calendar of one row
    ' is, on leaving it, the date of the supplier's other rows too
    <Fact>
    Public Sub CotacaoDataDeEntregaEscolhidaValeParaOFornecedor()
        Dim entrega As Object = Nothing
        Tela.Respostas("Deseja cancelar a cotação atual") = 0
        Tela.Abre(Of FRM_Cotacao_Preco)(
            Sub()
                Dim frm As New FRM_Cotacao_Preco
                frm.CotacaoSimples = False
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "txtGrupo"), Control).Text = Grupo
                CType(Tela.Membro(t, "Botao_Adicionar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    grade.SetRowCellValue(i, "Fornecedor", CInt(CodigoFornecedor))
                    grade.SetRowCellValue(i, "Entrega", Today.AddDays(7))
                Next
                grade.FocusedRowHandle = 0
                grade.FocusedColumn = grade.Columns("Entrega")
                grade.ShowEditor()
                grade.ActiveEditor.EditValue = Today.AddDays(10)
                ' leaving the calendar for the group box
                CType(Tela.Membro(t, "txtGrupo"), Control).Focus()
                Application.DoEvents()
                entrega = grade.GetRowCellValue(1, "Entrega")
                Tela.Clica(t, "btnMenuOperacoesCancelamentoTotal")
                Tela.Clica(t, "btnFim")
            End Sub)
        Assert.Equal(Today.AddDays(10), CDate(entrega))
    End Sub

    ' Produtos ▸ Produção: three units of a processed composed product made raise its
    ' stock by three and lower its component's by the two a unit takes, and the entry is listed
    <Fact>
    Public Sub ProducaoBaixaComponentesESomaComposto()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Estoque] = 20 WHERE [Código Produto] = " & Produto1)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Unidade Compra], [Dividido por], [Preço Compra], [Preço Venda], [Quantidade Estoque], [Produto Composto], [Processado]) " &
                          "VALUES (" & Composto & ", 1, 'TESTE I31B MOLHO', '" & Grupo & "', 'TESTE I31B SUBGRUPO', 'UN', 'UN', 1, 4, 10, 1, 1, 1)")
        Ambiente.Consulta("INSERT INTO [Composições] ([Código Composto], [Código Composição], [Quantidade], [LOJA]) VALUES (" & Composto & ", " & Produto1 & ", 2, 1)")
        Dim visualizacoes = FechaVisualizacoes()
        Dim mensagens = Tela.Abre(Of FRM_Producao_Compostos)(
            Sub()
                Using frm As New FRM_Producao_Compostos
                    frm.ShowDialog()
                End Using
            End Sub,
            Sub(t)
                Dim codigo = CType(Tela.Membro(t, "txtCodigoProduto"), Control)
                codigo.Text = Composto
                t.GetType().GetMethod("txtCodigoProduto_KeyDown", Tela.Flags).Invoke(t, {codigo, New KeyEventArgs(Keys.Enter)})
                Dim quantidade = CType(Tela.Membro(t, "txtQtdeTransferencia"), Control)
                quantidade.Text = "3"
                t.GetType().GetMethod("txtQtdeTransferencia_KeyDown", Tela.Flags).Invoke(t, {quantidade, New KeyEventArgs(Keys.Enter)})
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        visualizacoes.Dispose()
        Assert.Contains("Produção salva com sucesso !", mensagens)
        Dim estoque = Ambiente.Consulta("SELECT [Código Produto], [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Composto & ") AND [Loja] = 1 ORDER BY [Código Produto]")
        Assert.Equal({14D, 4D}, estoque.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Quantidade Estoque"))).ToArray())
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Transferencia Estoques] WHERE [Código Produto] = " & Composto).Rows.Count)
    End Sub

    ' Produtos ▸ Etiquetas de Código de Barras: a product's labels, found by its code,
    ' go to the label printer's spool file with its name, price, bar code and count
    <Fact>
    Public Sub EtiquetasVaoParaImpressora()
        Dim inicio = Now.AddSeconds(-1)
        Dim mensagens = Tela.Abre(Of FRM_Etiqueta_Codigo_Barras)(
            Sub()
                Using frm As New FRM_Etiqueta_Codigo_Barras
                    frm.ShowDialog()
                End Using
            End Sub,
            Sub(t)
                ' the screen closes only through Fim
                Try
                    Dim codigo = CType(Tela.Membro(t, "txtCodigoProduto"), Control)
                    codigo.Text = Produto1
                    t.GetType().GetMethod("txtCodigoProduto_KeyDown", Tela.Flags).Invoke(t, {codigo, New KeyEventArgs(Keys.Enter)})
                    Dim linhas = CType(Tela.Membro(t, "txtQtdeLinhas"), Control)
                    linhas.Text = "3"
                    t.GetType().GetMethod("txtQtdeLinhas_KeyDown", Tela.Flags).Invoke(t, {linhas, New KeyEventArgs(Keys.Enter)})
                    Assert.Equal(1, CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
                    Tela.Clica(t, "btnMenuImprimir")
                Finally
                    Tela.Clica(t, "btnFim")
                End Try
            End Sub)
        Assert.Equal({"Impresso OK!" & vbCr & "Limpar a lista com os produtos?"}, mensagens.ToArray())
        ' the label printer's spool file, written in the spool folder of this computer
        Dim arquivo = New IO.DirectoryInfo("C:/Ms/Spool").GetFiles("*.txt").Where(Function(f) f.LastWriteTime >= inicio).OrderBy(Function(f) f.LastWriteTime).Last()
        Dim texto = IO.File.ReadAllText(arquivo.FullName)
        Assert.Contains("TESTE I31B PRODUTO 1", texto)
        Assert.Contains("P3", texto)
    End Sub

    ' A label name with an inch mark keeps its quote inside the printer command's text field
    <Fact>
    Public Sub EtiquetaComAspasNoNome()
        Dim etiquetas = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Etiqueta_Codigo_Barras)), FRM_Etiqueta_Codigo_Barras)
        Assert.Equal("""TV 32\""""", etiquetas.Formata_Texto_Barras("TV 32"""))
    End Sub
End Class
