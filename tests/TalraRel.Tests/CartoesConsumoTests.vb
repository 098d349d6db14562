Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Consumption cards: a range generated with its entrance ticket (a blocked card of the range
''' left out) and found at the door; a signed tab paid from the customer's credit, given back when
''' its receipt is deleted; a consigned item's return entered and undone. Each test seeds and
''' removes its own rows.
''' </summary>
Public Class CartoesConsumoTests
    Implements IDisposable

    Private Const CartaoInicial As Integer = 99261
    Private Const CartaoBloqueado As Integer = 99262
    Private Const CartaoFinal As Integer = 99263
    Private Const Ingresso As Integer = 992601
    Private Const Cliente As Integer = 99262
    Private Const Cupom As Integer = 99262

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] BETWEEN " & CartaoInicial & " AND " & CartaoFinal & "; " &
                          "DELETE FROM [Cartoes Gerados Sequencia] WHERE [Cartão Início] = " & CartaoInicial & "; " &
                          "DELETE FROM [Cartões Bloqueados] WHERE [Cartão] = " & CartaoBloqueado & "; " &
                          "DELETE FROM [Movimentação] WHERE [MESA] BETWEEN " & CartaoInicial & " AND " & CartaoFinal & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] = " & Ingresso & "; " &
                          "DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [pedido_item] WHERE [ID_PEDIDO] IN (SELECT [ID_PEDIDO] FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1) AND [ID_LOJA] = 1; " &
                          "DELETE FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1")
    End Sub

    ' The consumption cards' range through the library (CartaoSequenciaInsert), found at the door:
    ' cards 99261 to 99263 generated for men with an entrance ticket, 99262 being blocked: the
    ' two others are generated, carry the ticket (its order ended) and the range is listed; the door
    ' finds 99263 by its number, not blocked, with the range's event
    <Fact>
    Public Sub CartoesGeradosComIngressoEEncontradosNaPortaria()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Ingresso & ", 'TESTE INGRESSO', 15, 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("INSERT INTO [Cartões Bloqueados] ([Cartão]) VALUES (" & CartaoBloqueado & ")")
        Licenca_TerminalServer = "0"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Dim faixas As Integer = -1
        ' the screen the door's menu opens once its password is given
        Dim mensagens = Tela.Abre(Of FRM_Gerar_Cartoes)(Sub() Call (New FRM_Gerar_Cartoes).ShowDialog(),
            Sub(t)
                CType(Membro(t, "txtCartaoInicial"), Control).Text = CStr(CartaoInicial)
                CType(Membro(t, "txtCartaoFinal"), Control).Text = CStr(CartaoFinal)
                CType(Membro(t, "chkHomem"), Object).Checked = True
                CType(Membro(t, "chkCobrarConsumacao"), Object).Checked = False
                CType(Membro(t, "txtLimite"), Control).Text = "100,00"
                CType(Membro(t, "txtEvento"), Control).Text = "TESTE EVENTO"
                CType(Membro(t, "txtCodigoIngresso"), Control).Text = CStr(Ingresso)
                ' the ticket's code confirmed with Enter
                t.GetType().GetMethod("AnalisaEnterCodigoProduto", Flags).Invoke(t, Nothing)
                Tela.Clica(t, "btnMenuCriarCartoes")
                faixas = CType(Membro(t, "GridView2"), Object).RowCount
            End Sub)
        Dim cartoes = Ambiente.Consulta("SELECT CONVERT(int, [Cartão]) AS [Cartão], [Homem], [Limite], [Evento] FROM [Cartoes Gerados] WHERE [Cartão] BETWEEN " & CartaoInicial & " AND " & CartaoFinal & " ORDER BY [Cartão]")
        Assert.True(cartoes.Rows.Count = 2, String.Join(" / ", mensagens))
        Assert.Equal(CartaoInicial, CInt(cartoes.Rows(0)("Cartão")))
        Assert.Equal(CartaoFinal, CInt(cartoes.Rows(1)("Cartão")))
        Assert.Equal(100D, CDec(cartoes.Rows(0)("Limite")))
        Assert.Equal("TESTE EVENTO", CStr(cartoes.Rows(1)("Evento")))
        Assert.Contains("O cartão " & CartaoBloqueado & " não foi gerado porque está bloqueado !", mensagens)
        Assert.True(faixas >= 1)
        Assert.Equal(1, Ambiente.Consulta("SELECT 1 FROM [Cartoes Gerados Sequencia] WHERE [Cartão Início] = " & CartaoInicial & " AND [Cartão Fim] = " & CartaoFinal & " AND [Ingresso] = 'TESTE INGRESSO'").Rows.Count)
        Dim ingressos = Ambiente.Consulta("SELECT [MESA], [Encerrado] FROM [Movimentação] WHERE [MESA] BETWEEN " & CartaoInicial & " AND " & CartaoFinal & " AND [Código Produto] = " & Ingresso & " ORDER BY [MESA]")
        Assert.Equal(2, ingressos.Rows.Count)
        Assert.True(CBool(ingressos.Rows(1)("Encerrado")))

        ' the door's search by card number
        Dim achados As Integer = -1
        Dim bloqueado As Object = Nothing
        Dim evento As Object = Nothing
        Dim total As String = ""
        Dim portaria = Tela.Abre(Of FRM_Procura_Cartoes_Portaria)(Sub() FuncoesDados.TelaProcuraCartaoPortaria(),
            Sub(t)
                total = CType(Membro(t, "txtTotalCartoes"), Control).Text
                CType(Membro(t, "txtDigiteAqui"), Control).Text = CStr(CartaoFinal)
                t.GetType().GetMethod("FiltraGrade", Flags).Invoke(t, {False})
                Dim grade = Membro(t, "GridView2")
                achados = grade.RowCount
                bloqueado = grade.GetRowCellValue(0, "Bloqueado")
                evento = grade.GetRowCellValue(0, "Evento")
            End Sub)
        Assert.True(achados = 1, String.Join(" / ", portaria))
        Assert.False(CBool(bloqueado))
        Assert.Equal("TESTE EVENTO", CStr(evento))
        Assert.True(CInt(total) >= 2, total)
    End Sub

    ' a tab of the receipt paid from the customer's credit: the customer's list shows it; deleting
    ' the receipt's tab flags it deleted, gives the amount back as credit and the list is empty
    <Fact>
    Public Sub PenduraDoCupomExcluidaDevolveCredito()
        Dim hoje = Date.Today
        Ambiente.Consulta("INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Loja], [Loja Cliente], [Entrada], [Saida], [Nº Cupom], [Nº Caixa], [Deletado], [Pre Pago]) " &
                          "VALUES (GETDATE(), '" & hoje.ToString("yyyy-MM-dd") & "', " & Cliente & ", 1, 1, 0, 35, " & Cupom & ", 1, 0, 1)")
        Dim lista As New ListView
        Assert.True(FuncoesDados.SelecionaListaPenduras(Config.ConexaoDados, lista, CStr(Cliente), "1"))
        Assert.Equal(1, lista.Items.Count)

        ' the receipt deletion's step for its tab
        Dim excluida = GetType(ClassesMisterChefNet.ClasseFuncoesGerais).GetMethod("Deleta_Pendura", Flags).Invoke(ComCLS, {Config.ConexaoDados, CStr(Cupom), "1", hoje.ToString("dd/MM/yyyy"), "1"})
        Assert.True(CBool(excluida))
        Dim linhas = Ambiente.Consulta("SELECT [Entrada], [Saida], [Deletado] FROM [Conta Corrente Assinada] WHERE [Código Cliente] = " & Cliente & " ORDER BY [CONTROLE]")
        Assert.Equal(2, linhas.Rows.Count)
        Assert.True(CBool(linhas.Rows(0)("Deletado")))
        Assert.Equal(35D, CDec(linhas.Rows(1)("Entrada")))
        Assert.False(CBool(linhas.Rows(1)("Deletado")))
        lista.Items.Clear()
        Assert.True(FuncoesDados.SelecionaListaPenduras(Config.ConexaoDados, lista, CStr(Cliente), "1"))
        Assert.Equal(0, lista.Items.Count)
    End Sub

    ' a consigned item (3 units) of an invoiced order: the return screen lists it; 2 units entered as
    ' returned are saved on the item at once; leaving the screen undoes the entry
    <Fact>
    Public Sub RetornoConsignadoGravadoEDesfeito()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Ingresso & ", 'TESTE CONSIGNADO', 15, 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Dim pedido = CInt(Ambiente.Consulta("EXEC [PEDIDO_INSERT] @ID_LOJA = 1, @ID_CLIENTE = " & Cliente & ", @STATUS = 0, @OPERADOR = 'TESTE'").Rows(0)("ID_PEDIDO"))
        Ambiente.Consulta("EXEC [PEDIDO_ITEM_INSERT] @ID_PEDIDO = " & pedido & ", @ID_LOJA = 1, @ID_PRODUTO = " & Ingresso & ", @QUANTIDADE = 3, @OPERADOR = 'TESTE', @ID_TIPO_NOTA = 3")
        ' invoiced, with its return date
        Ambiente.Consulta("UPDATE [pedido] SET [STATUS] = 2, [CONSIGNADO] = '0', [DT_RETORNO_PREVISTO] = GETDATE() WHERE [ID_PEDIDO] = " & pedido & " AND [ID_LOJA] = 1")
        Dim itens As Integer = -1
        Dim gravada As Object = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Retorno_Consignado)(Sub() Call (New FRM_Retorno_Consignado).ShowDialog(),
            Sub(t)
                t.GetType().GetMethod("PesquisaPedido", Flags).Invoke(t, {pedido})
                Dim lista = CType(Membro(t, "lstProduto"), ListView)
                itens = lista.Items.Count
                If itens <> 1 Then Return
                lista.Items(0).Selected = True
                t.GetType().GetMethod("lstProduto_DoubleClick", Flags).Invoke(t, {lista, EventArgs.Empty})
                CType(Membro(t, "txtQuantidadeRetornada"), Control).Text = "2"
                t.GetType().GetMethod("TrataRetorno", Flags).Invoke(t, Nothing)
                gravada = Ambiente.Consulta("SELECT [QTDE_RETORNADA] FROM [pedido_item] WHERE [ID_PEDIDO] = " & pedido & " AND [ID_LOJA] = 1").Rows(0)(0)
                ' the way out, whose confirmation cancels the entries
                t.GetType().GetMethod("CloseFRM", Flags).Invoke(t, Nothing)
            End Sub)
        Assert.True(itens = 1, String.Join(" / ", mensagens))
        Assert.Equal(2D, CDec(gravada))
        Assert.True(IsDBNull(Ambiente.Consulta("SELECT [QTDE_RETORNADA] FROM [pedido_item] WHERE [ID_PEDIDO] = " & pedido & " AND [ID_LOJA] = 1").Rows(0)(0)), String.Join(" / ", mensagens))
    End Sub

End Class
