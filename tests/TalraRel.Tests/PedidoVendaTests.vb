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
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (" & Cliente & ", 1, '1133992871', 'TESTE PEDIDO CLIENTE', 'RUA TESTE', 10, 'TESTE BAIRRO', 0)")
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

    ' J-054-70 Vendas ▸ Pedido: the customer found by phone and two products typed with their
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

End Class
