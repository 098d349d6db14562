Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales orders of the program (Vendas ▸ Pedido): an order typed on its screen for a customer and
''' products of store 1 the tests seed.
''' </summary>
Public Class PedidoVendaTests
    Implements IDisposable

    Private Const Cliente As Integer = 99287
    Private Const Produto1 As Integer = 992871
    Private Const Produto2 As Integer = 992872

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        ' the delivery fee product (997) the order screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE PEDIDO TAXA', 1, 1, 'F', 'UN')")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega], [CEP], [Cidade], [Estado], [CPF], [Inscrição Estadual], [Complemento], [DDD], [e-mail]) VALUES (" & Cliente & ", 1, '1133992871', 'TESTE PEDIDO CLIENTE', 'RUA TESTE', 10, 'TESTE BAIRRO', 0, '01001000', 'SAO PAULO', 'SP', '11144477735', '', 'CASA', '11', 'cliente@loja.example')")
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                              "VALUES (" & p & ", 'TESTE PEDIDO " & If(p = Produto1, "CAFE", "SUCO") & "', 'TESTE PEDIDO BEBIDAS', 'TESTE PEDIDO FRIAS', " & If(p = Produto1, "10", "2.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [pedido_item] WHERE [ID_PEDIDO] IN (SELECT [ID_PEDIDO] FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1) AND [ID_LOJA] = 1; " &
                          "DELETE FROM [pedido_nf] WHERE [ID_PEDIDO] IN (SELECT [ID_PEDIDO] FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1) AND [Código Loja] = 1; " &
                          "DELETE FROM [DAV_EMITIDOS] WHERE [NM_ADQUIRENTE] = 'TESTE PEDIDO CLIENTE'; " &
                          "DELETE FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1; " &
                          "DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [Nome Produto] = 'TESTE PEDIDO TAXA'")
    End Sub

    ' the prompt's Enter, as the operator presses it on the order screen
    Private Shared Sub Digita(ByVal tela As Form, ByVal texto As String)
        If texto IsNot Nothing Then CType(Membro(tela, "txtInputDado"), Control).Text = texto
        tela.GetType().GetMethod("AnalisaEnter", Flags).Invoke(tela, Nothing)
        Application.DoEvents()
    End Sub

    ' Vendas ▸ Pedido: the customer found by phone and two products typed with their
    ' quantities make an open order, issued as a DAV, with its items in [pedido]/[pedido_item];
    ' saved (F5) with no delivery address it asks first and keeps the order on screen, saved as a
    ' pickup it is kept and the screen cleared
    <Fact>
    Public Sub PedidoGravadoComItens()
        ComCLS.FrmVenda = "PedidoVenda"
        Dim numero As String = ""
        Dim dav As String = ""
        Dim itensNaTela As New List(Of Integer)
        Dim mensagens = Tela.Abre(Of FRM_Pedido)(Sub() FuncoesDados.FrmPedidoVenda(Nothing),
            Sub(t)
                Try
                    Digita(t, "1133992871")
                    For Each p In {Produto1, Produto2}
                        Digita(t, CStr(p))      ' code
                        Digita(t, Nothing)      ' note type: Venda
                        Digita(t, Nothing)      ' the registered price
                        Digita(t, "3")          ' quantity
                    Next
                    numero = CType(Membro(t, "lblNumPedido"), Control).Text
                    dav = CType(Membro(t, "lblNumDAV"), Control).Text
                    ' no delivery address: the question's default (No) keeps the order
                    Tela.Clica(t, "btnMenuGravaPedido")
                    itensNaTela.Add(CType(Membro(t, "lstProduto"), ListView).Items.Count)
                    CType(Membro(t, "chkRetirada"), CheckBox).Checked = True
                    Tela.Clica(t, "btnMenuGravaPedido")
                    itensNaTela.Add(CType(Membro(t, "lstProduto"), ListView).Items.Count)
                Finally
                    ' the screen refuses any other close
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(mensagens.Any(Function(m) m.StartsWith("Endereço de entrega não está preenchido corretamente.")), String.Join(" / ", mensagens))
        Assert.Equal({2, 0}, itensNaTela)
        Dim pedido = Ambiente.Consulta("SELECT [ID_PEDIDO], [ID_DAV], [FLG_RETIRADA] FROM [pedido] WHERE [ID_CLIENTE] = " & Cliente & " AND [ID_LOJA] = 1")
        Assert.True(pedido.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(CInt(numero), CInt(pedido.Rows(0)("ID_PEDIDO")))
        Assert.Equal(CInt(dav), CInt(pedido.Rows(0)("ID_DAV")))
        Assert.True(CBool(pedido.Rows(0)("FLG_RETIRADA")))
        Dim itens = Ambiente.Consulta("SELECT [ID_PRODUTO], [Quantidade] FROM [pedido_item] WHERE [ID_PEDIDO] = " & pedido.Rows(0)(0) & " AND [ID_LOJA] = 1 ORDER BY [ID_PRODUTO]")
        Assert.Equal({CDbl(Produto1), CDbl(Produto2)}, itens.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))))
        Assert.Equal({3D, 3D}, itens.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(1))))
    End Sub

    ' Vendas ▸ Faturar Pedido: a released order found by its number shows its items and
    ' can be invoiced; invoicing it issues its notes (the store's printed NFD, as it issues no
    ' NF-e), shows them and closes the order
    <Fact>
    Public Sub PedidoFaturado()
        Dim numero = CInt(Ambiente.Consulta("Execute PEDIDO_INSERT 1, " & Cliente & ", 0, 0, 0, '" & Date.Today.ToString("yyyy-MM-dd") & "', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, '" & Date.Today.ToString("yyyy-MM-dd") & "', 'ADMINISTRADOR', 1, '" & Guid.NewGuid().ToString() & "'").Rows(0)(0))
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("Execute PEDIDO_ITEM_INSERT " & numero & ", 1, " & p & ", 2, 0, 0, 'ADMINISTRADOR', 1, 0, 0, NULL, NULL")
        Next
        Ambiente.Consulta("UPDATE [pedido] SET [STATUS] = 1, [FATURA_DATA_ATUAL] = 1 WHERE [ID_PEDIDO] = " & numero & " AND [ID_LOJA] = 1 AND [SEQ_ITEM_PEDIDO] IS NULL")
        Dim itensNaTela As Integer = -1
        Dim faturar As Boolean
        ' the invoiced order's notes window, closed with OK as the operator does
        Dim notasMostradas As Boolean
        Dim nome As String = ""
        Dim visualiza As New Timer With {.Interval = 200}
        AddHandler visualiza.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of FRM_Visualiza_Notas)().FirstOrDefault()
                                       If f Is Nothing OrElse Not f.Visible OrElse Not CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then Return
                                       visualiza.Stop()
                                       notasMostradas = True
                                       CType(Membro(f, "btnOk"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                   End Sub
        visualiza.Start()
        Dim mensagens As List(Of String)
        Try
        mensagens = Tela.Abre(Of FRM_Faturamento)(Sub() FuncoesDados.TelaFaturarPedido(False, False, Nothing),
            Sub(t)
                Try
                    CType(Membro(t, "txtInputDado"), Control).Text = CStr(numero)
                    t.GetType().GetMethod("AnalisaEnter", Flags).Invoke(t, Nothing)
                    Application.DoEvents()
                    itensNaTela = CType(Membro(t, "lstItens"), ListView).Items.Count
                    nome = CType(Membro(t, "txtNome"), Control).Text
                    faturar = CType(Membro(t, "btnMenuFaturar"), DevExpress.XtraBars.BarItem).Enabled
                    Tela.Clica(t, "btnMenuFaturar")
                Finally
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Finally
            visualiza.Dispose()
        End Try
        Assert.True(itensNaTela = 2, itensNaTela & ": " & String.Join(" / ", mensagens))
        Assert.True(faturar, String.Join(" / ", mensagens))
        Assert.Equal("TESTE PEDIDO CLIENTE", nome)
        Dim status = Ambiente.Consulta("SELECT [STATUS] FROM [pedido] WHERE [ID_PEDIDO] = " & numero & " AND [ID_LOJA] = 1 AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL")
        ' invoiced whole, the order is closed
        Assert.True(CInt(status.Rows(0)(0)) = StatusPedido.Encerrado, status.Rows(0)(0) & ": " & String.Join(" / ", mensagens))
        Assert.True(notasMostradas, String.Join(" / ", mensagens))
    End Sub

    ' Faturar from the order screen (Pedido ▸ Faturar, the order handed over): once invoiced,
    ' the invoicing screen closes by itself with OK back to the order screen
    <Fact>
    Public Sub PedidoFaturadoPelaTelaDoPedidoFechaSozinho()
        Dim numero = CInt(Ambiente.Consulta("Execute PEDIDO_INSERT 1, " & Cliente & ", 0, 0, 0, '" & Date.Today.ToString("yyyy-MM-dd") & "', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, '" & Date.Today.ToString("yyyy-MM-dd") & "', 'ADMINISTRADOR', 1, '" & Guid.NewGuid().ToString() & "'").Rows(0)(0))
        Ambiente.Consulta("Execute PEDIDO_ITEM_INSERT " & numero & ", 1, " & Produto1 & ", 2, 0, 0, 'ADMINISTRADOR', 1, 0, 0, NULL, NULL")
        Ambiente.Consulta("UPDATE [pedido] SET [STATUS] = 1, [FATURA_DATA_ATUAL] = 1 WHERE [ID_PEDIDO] = " & numero & " AND [ID_LOJA] = 1 AND [SEQ_ITEM_PEDIDO] IS NULL")
        Dim pedido = (New Pedido).ConsultarPedido(numero, 1, False, False, False)
        Dim visualiza As New Timer With {.Interval = 200}
        AddHandler visualiza.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of FRM_Visualiza_Notas)().FirstOrDefault()
                                       If f Is Nothing OrElse Not f.Visible OrElse Not CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then Return
                                       visualiza.Stop()
                                       CType(Membro(f, "btnOk"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                   End Sub
        visualiza.Start()
        Dim aberta As Boolean = True
        Dim resultado As DialogResult
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of FRM_Faturamento)(Sub() FuncoesDados.TelaFaturarPedido(False, False, pedido),
                Sub(t)
                    Try
                        Tela.Clica(t, "btnMenuFaturar")
                        aberta = t.Visible
                        resultado = t.DialogResult
                    Finally
                        t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            visualiza.Dispose()
        End Try
        Assert.False(aberta, String.Join(" / ", mensagens))
        Assert.Equal(DialogResult.OK, resultado)
    End Sub

    ' An ordinary order saved with no planned return date is read back whole (Pedido.ConsultarPedido)
    <Fact>
    Public Sub PedidoSemRetornoPrevistoConsultado()
        Dim numero = CInt(Ambiente.Consulta("Execute PEDIDO_INSERT 1, " & Cliente & ", 0, 0, 0, '" & Date.Today.ToString("yyyy-MM-dd") & "', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, 'ADMINISTRADOR', 1, '" & Guid.NewGuid().ToString() & "'").Rows(0)(0))
        Ambiente.Consulta("Execute PEDIDO_ITEM_INSERT " & numero & ", 1, " & Produto1 & ", 2, 0, 0, 'ADMINISTRADOR', 1, 0, 0, NULL, NULL")
        Dim pedido = (New Pedido).ConsultarPedido(numero, 1, False, False, False)
        Assert.Equal(numero, pedido.CodigoPedido)
        Assert.Single(pedido.Itens)
    End Sub

End Class
