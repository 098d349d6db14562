Namespace ClassesMisterChefNet
''' <summary>
''' One fraction (1/2, 1/3 ...) of an item sold in parts, charged by the highest price of its
''' parts: AcrescimoFracionado is what this part adds to reach that price.
''' </summary>
Public Class ProdutoFracionado

    Public Property MaiorPreco As Decimal
    Public Property Codigo As String
    Public Property Nome As String
    Public Property Qtde As Decimal
    Public Property Preco As Decimal
    Public Property Observacao As String
    Public Property PrecoOriginal As Decimal
    Public Property ContadorInteiro As Integer
    Public Property AcrescimoFracionado As Decimal
    ''' <summary>The part's price as the sale list shows it (quantity x price, with the rounding rest on the dearest part).</summary>
    Public Property PrecoCalculado As String

    Public Sub New(ByVal maiorPreco As Decimal, ByVal codigoProduto As Object, ByVal nomeProduto As Object, ByVal quantidade As Object,
                   ByVal preco As Object, ByVal observacao As Object, ByVal precoOriginal As Object, ByVal contadorInteiro As Object)
        Me.MaiorPreco = maiorPreco
        Me.Codigo = codigoProduto.ToString
        Me.Nome = nomeProduto.ToString
        Me.Qtde = Util.Conversoes.Converters.C_decCampo(quantidade)
        Me.Preco = Util.Conversoes.Converters.C_decCampo(preco)
        Me.Observacao = observacao.ToString
        Me.PrecoOriginal = Util.Conversoes.Converters.C_decCampo(precoOriginal)
        Me.ContadorInteiro = CInt(Util.Conversoes.Converters.C_decCampo(contadorInteiro))
    End Sub

    ''' <summary>
    ''' Each part gets Qtde x (maiorPreco - Preço), in cents; the last part takes the rounding
    ''' rest, so the parts together cost their total quantity at maiorPreco.
    ''' </summary>
    Public Shared Sub CalcularSobraFracionado(ByVal lista As List(Of ProdutoFracionado), ByVal maiorPreco As Decimal)
        If lista.Count = 0 Then Exit Sub
        Dim sobra As Decimal = Math.Round(lista.Sum(Function(p) p.Qtde * (maiorPreco - p.Preco)), 2)
        For Each p As ProdutoFracionado In lista
            p.AcrescimoFracionado = Math.Round(p.Qtde * (maiorPreco - p.Preco), 2)
            sobra -= p.AcrescimoFracionado
        Next
        lista(lista.Count - 1).AcrescimoFracionado += sobra
    End Sub

End Class
End Namespace
