Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Delivery: orders for a seeded customer, with the customer's delivery fee, on the
''' delivery map.
''' </summary>
Public Class EntregaTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        ' a customer of store 1 in its neighbourhood, with that neighbourhood's delivery fee
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (99901, 1, '1133339901', 'TESTE ENTREGA', 'RUA TESTE', 10, 'TESTE BAIRRO', 4.5)")
        ' the delivery fee product (997) and a pizza of store 1
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE TAXA', 1, 1, 'F', 'UN')")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (999011, 'TESTE PIZZA', 25, 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [Imprimir Cupom na Expedição] = 0")
        Licenca_Office = False
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 99901; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 29; DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] IN (SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE [Código Cliente] = 99901); DELETE FROM [Contas Fechadas] WHERE [Código Cliente] = 99901; DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = 99901; DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 99901 OR [Código Cliente] = 99901; DELETE FROM [Estoque] WHERE [Código Produto] = 999011 OR [Nome Produto] = 'TESTE TAXA'")
    End Sub

    ' A closed delivery order waiting under the delivery table shows on the map with its
    ' customer, and the focused order's items
    <Fact>
    Public Sub MapaMostraPedidoEItens()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Nº Cupom Entrega], [Código Cliente], [loja], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Data/Hora], [Encerrado], [Taxa Entrega]) VALUES " &
                          "(-8888, 99901, 99901, 1, 601, 'PIZZA MUSSARELA', 1, 25, 1, GETDATE(), 1, 4.5), (-8888, 99901, 99901, 1, 602, 'PIZZA CALABRESA', 2, 20, 2, GETDATE(), 1, 4.5)")
        ' as Vendas ▸ Mapa de Entregas opens it
        ComCLS.FrmVenda = "Entrega"
        Dim mapa As New FRM_Vendas_Entrega_Mapa_1024x768
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Assert.True(mapa.FrmLoad()))
            Assert.Empty(mensagens)
            Dim pedidos = CType(Membro(mapa, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim linha = Enumerable.Range(0, pedidos.DataRowCount).Single(Function(i) CStr(pedidos.GetRowCellValue(i, "Pedido")) = "99901")
            Assert.Equal("TESTE ENTREGA", CStr(pedidos.GetRowCellValue(linha, "Nome")))
            Assert.Equal("TESTE BAIRRO", CStr(pedidos.GetRowCellValue(linha, "Bairro")))
            ' the focused order's items
            pedidos.FocusedRowHandle = linha
            Assert.True(CBool(GetType(FRM_Vendas_Entrega_Mapa_1024x768).GetMethod("ProdutoSelect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mapa, Nothing)))
            Dim itens = CType(Membro(mapa, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
            Assert.Equal(2, itens.DataRowCount)
            Dim calabresa = Enumerable.Range(0, itens.DataRowCount).Single(Function(i) CInt(itens.GetRowCellValue(i, "Codigo")) = 602)
            Assert.Equal(40D, CDec(itens.GetRowCellValue(calabresa, "Valor")))
        Finally
            mapa.Dispose()
        End Try
    End Sub

    ' a phone order for the seeded customer, found by its phone, one pizza, closed with cash on the
    ' payment screen, on the delivery screen as Vendas opens it
    Private Shared Function PedidoPeloTelefone(ByRef total As String, ByRef prompt As String) As List(Of String)
        ' a store that prints the order at dispatch and issues its receipt when the driver returns
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [Imprimir Cupom na Expedição] = 1")
        ' the payment screen: Enter on the empty value fills the amount due, Enter adds it in cash,
        ' Enter on the pick-up box ends it
        Dim devido As String = ""
        Dim pagamento As New Timer With {.Interval = 300}
        AddHandler pagamento.Tick, Sub()
                                       For Each p In Application.OpenForms.OfType(Of Frm_Vendas_Entrega_Pagamento_2)().Where(Function(f) f.Visible).ToList()
                                           pagamento.Stop()
                                           Dim adiciona = GetType(Frm_Vendas_Entrega_Pagamento_2).GetMethod("AdicionaPgtoGrid", Tela.Flags)
                                           adiciona.Invoke(p, Nothing)
                                           devido = CType(Tela.Membro(p, "txtValor"), Control).Text
                                           adiciona.Invoke(p, Nothing)
                                           GetType(Frm_Vendas_Entrega_Pagamento_2).GetMethod("FinalizaPgtoEntrega", Tela.Flags).Invoke(p, {False})
                                       Next
                                   End Sub
        pagamento.Start()
        Dim fim As String = ""
        Dim mensagens = PedidoComUmaPizza(
            Sub(t)
                Digita(t, Nothing)         ' ends the order: the payment screen
                fim = CType(Tela.Membro(t, "lblOperacoes"), Control).Text
            End Sub)
        pagamento.Dispose()
        total = devido
        prompt = fim
        Return mensagens
    End Function

    ' the seeded customer's order, found by his phone, with one pizza entered on the delivery
    ' screen as Vendas opens it; then <passos>
    Private Shared Function PedidoComUmaPizza(ByVal passos As Action(Of FRM_Vendas_Entrega)) As List(Of String)
        ComCLS.FrmVenda = "Entrega"
        ' the operator's session on this terminal and the open register, as the start leaves them
        Tela.Sessao()
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE ENTREGA', '1', 29)")
        Return Tela.Abre(Of FRM_Vendas_Entrega)(Sub() FuncoesDados.FrmVendaEntrega(Nothing, False),
            Sub(t)
                Try
                    Dim ate = Date.Now.AddSeconds(20)
                    While CType(Tela.Membro(t, "lblOperacoes"), Control).Text <> "Telefone" AndAlso Date.Now < ate
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    Digita(t, "1133339901")    ' the customer
                    Digita(t, "999011")        ' code
                    Digita(t, Nothing)         ' quantity 1
                    passos(t)
                Finally
                    t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                End Try
            End Sub)
    End Function

    ' the pizzas on this terminal's open delivery order
    Private Shared Function PizzasNoPedido() As Decimal
        Dim soma = Ambiente.Consulta("SELECT SUM([Quantidade]) FROM [Movimentação] WHERE [Mesa] = " & (-CInt(Config.TerminalNumero)) & " AND [Código Produto] = 999011").Rows(0)(0)
        Return If(IsDBNull(soma), 0D, CDec(soma))
    End Function

    ' the prompt's Enter, as the operator presses it on the delivery screen
    Private Shared Sub Digita(ByVal t As FRM_Vendas_Entrega, ByVal texto As String)
        If texto IsNot Nothing Then CType(Tela.Membro(t, "txtInputDado"), Control).Text = texto
        t.AnalisaEnter(False)
        Application.DoEvents()
    End Sub

    ' The phone order is saved under the delivery table with the customer's
    ' neighbourhood fee, its bill holds the fee, and it waits on the delivery map
    <Fact>
    Public Sub PedidoGravadoComTaxaDoBairro()
        Dim total As String = "", prompt As String = ""
        Dim mensagens = PedidoPeloTelefone(total, prompt)
        ' 25,00 and the fee of 4,50
        Assert.True(total = "29,50", total & ": " & String.Join(" / ", mensagens))
        Assert.Equal("Telefone", prompt)
        Dim pedido = Ambiente.Consulta("SELECT [Nº Cupom Entrega], [Taxa Entrega] FROM [Movimentação] WHERE [Código Cliente] = 99901 AND [Mesa] = -8888")
        Assert.True(pedido.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(4.5D, CDec(pedido.Rows(0)("Taxa Entrega")))
        Dim numero = CInt(pedido.Rows(0)("Nº Cupom Entrega"))
        Assert.Equal(4.5D, CDec(Ambiente.Consulta("SELECT [Taxa Entrega] FROM [Contas Fechadas] WHERE [Nº Cupom] = " & numero).Rows(0)(0)))
        ' the order on the delivery map, with its customer, as Vendas ▸ Mapa de Entregas opens it
        ComCLS.FrmVenda = "Entrega"
        Dim mapa As New FRM_Vendas_Entrega_Mapa_1024x768
        Try
            Dim carregado As Boolean
            Dim avisos = Ambiente.FechandoMensagens(Sub() carregado = mapa.FrmLoad())
            Assert.True(carregado AndAlso avisos.Count = 0, String.Join(" / ", avisos))
            Dim pedidos = CType(Membro(mapa, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim linha = Enumerable.Range(0, pedidos.DataRowCount).Single(Function(i) CStr(pedidos.GetRowCellValue(i, "Pedido")) = CStr(numero))
            Assert.Equal("TESTE ENTREGA", CStr(pedidos.GetRowCellValue(linha, "Nome")))
        Finally
            mapa.Dispose()
        End Try
    End Sub

    ' A pizza sold at most twice per order: one entered, then two more in the same order. The
    ' second entry passes the maximum with what the order holds, is refused with the warning and
    ' the prompt asks for the quantity again
    <Fact>
    Public Sub QuantidadeMaximaContaOQueOPedidoJaTem()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Venda] = 2 WHERE [Código Produto] = 999011")
        Dim prompt As String = "", lancado As Decimal = 0
        Try
            Dim mensagens = PedidoComUmaPizza(
                Sub(t)
                    Digita(t, "999011")        ' the same pizza again
                    Digita(t, "2")             ' 1 + 2, above the maximum of 2
                    prompt = CType(Tela.Membro(t, "lblOperacoes"), Control).Text
                    lancado = PizzasNoPedido()
                End Sub)
            Assert.True(mensagens.Any(Function(m) m.Contains("supera a quantidade máxima")), String.Join(" / ", mensagens))
            Assert.Equal("Quantidade", prompt)
            Assert.Equal(1D, lancado)
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] = 999011")
        End Try
    End Sub

    ' The same maximum on a shortcut key that sells without a quantity: a pizza sold at most
    ' once per order, one entered, then its key; the key's default unit is refused with the
    ' warning and the order keeps one
    <Fact>
    Public Sub AtalhoSemQuantidadeRecusaAlemDaMaxima()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Venda] = 1, [Tecla Terminal] = 'Q' WHERE [Código Produto] = 999011")
        Dim lancado As Decimal = 0
        Try
            Dim mensagens = PedidoComUmaPizza(
                Sub(t)
                    Config.Config_Vendas_Atalho_Sem_Quantidade = True
                    Try
                        t.GetType().GetMethod("AnalisaTeclaAtalho", Tela.Flags).Invoke(t, {"Q"})
                        Application.DoEvents()
                    Finally
                        Config.Config_Vendas_Atalho_Sem_Quantidade = False
                    End Try
                    lancado = PizzasNoPedido()
                End Sub)
            Assert.True(lancado = 1D, lancado & ": " & String.Join(" / ", mensagens))
            Assert.True(mensagens.Any(Function(m) m.Contains("supera a quantidade máxima")), String.Join(" / ", mensagens))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] = 999011")
        End Try
    End Sub

    ' The customer's card, kept by the delivery card screen, stays on the customer when the
    ' delivery customer screen saves a change to the address
    <Fact>
    Public Sub AlteracaoDoClienteMantemOCartao()
        Ambiente.Consulta("UPDATE [Clientes] SET [Tipo_Pessoa] = 0, [Cartão de Crédito] = 'VISA', [Nº Cartão] = '4111111111111111', [Código Segurança Cartão] = '123', [Validade Cartão] = '12/30' WHERE [Código Cliente] = 99901")
        ComCLS.FrmVenda = "Entrega"
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Cliente_Entrega)(
            Sub() FuncoesDados.TelaClientesEntrega("1133339901", "", False, "99901", False),
            Sub(f)
                CType(Tela.Membro(f, "txtEndereco"), Control).Text = "RUA NOVA"
                Tela.Clica(f, "btnMenuGravar")
            End Sub)
        Dim cliente = Ambiente.Consulta("SELECT [Endereço], [Cartão de Crédito], [Nº Cartão], [Código Segurança Cartão], [Validade Cartão] FROM [Clientes] WHERE [Código Cliente] = 99901").Rows(0)
        Assert.True(CStr(cliente("Endereço")) = "RUA NOVA", String.Join(" / ", mensagens))
        Assert.Equal("VISA", Convert.ToString(cliente("Cartão de Crédito")))
        Assert.Equal("4111111111111111", Convert.ToString(cliente("Nº Cartão")))
        Assert.Equal("123", Convert.ToString(cliente("Código Segurança Cartão")))
        Assert.Equal("12/30", Convert.ToString(cliente("Validade Cartão")))
    End Sub

    ' A customer with no person type, as the tools' customer import leaves it, opens on the
    ' delivery customer screen with its address
    <Fact>
    Public Sub ClienteSemTipoDePessoaAbreComOEndereco()
        ComCLS.FrmVenda = "Entrega"
        Dim bairro As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Cliente_Entrega)(
            Sub() FuncoesDados.TelaClientesEntrega("1133339901", "", False, "99901", False),
            Sub(f) bairro = CType(Tela.Membro(f, "txtBairro"), Control).Text)
        Assert.True(bairro = "TESTE BAIRRO", String.Join(" / ", mensagens))
    End Sub

    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

End Class
