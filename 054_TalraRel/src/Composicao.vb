''' <summary>
''' An ingredient of a recipe, by product and store.
''' </summary>
Public Class Composicao
    Public Property CodigoLoja As String
    Public Property CodigoProduto As String
End Class
