Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Delivery (J-054-77..82): orders for a seeded customer, with the customer's delivery fee, on the
''' delivery map.
''' </summary>
Public Class EntregaTests
    Implements IDisposable

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Limpa()
        ' a customer of store 1 in its neighbourhood, with that neighbourhood's delivery fee
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (99901, 1, '1133339901', 'TESTE ENTREGA', 'RUA TESTE', 10, 'TESTE BAIRRO', 4.5)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 99901; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 99901")
    End Sub

    ' J-054-78: an open delivery order shows on the map with its customer, and its items with the fee
    <Fact>
    Public Sub MapaMostraPedidoComTaxa()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Nº Cupom Entrega], [Código Cliente], [loja], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Data/Hora], [Encerrado]) VALUES " &
                          "(99901, 99901, 1, 601, 'PIZZA MUSSARELA', 1, 25, 1, GETDATE(), 0), (99901, 99901, 1, 997, 'TAXA ENTREGA', 1, 4.5, 2, GETDATE(), 0)")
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
            Dim taxa = Enumerable.Range(0, itens.DataRowCount).Single(Function(i) CInt(itens.GetRowCellValue(i, "Codigo")) = 997)
            Assert.Equal(4.5D, CDec(itens.GetRowCellValue(taxa, "Valor")))
        Finally
            mapa.Dispose()
        End Try
    End Sub

    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

End Class
