''' <summary>
''' One payment form of a non-fiscal receipt: the form's name on the ECF (Descricao) and its amount.
''' </summary>
Public Class TipoPagamento
    Public Descricao As String
    Public Valor As String

    Public Sub New(ByVal forma As String, ByVal valor As String)
        Descricao = forma
        Me.Valor = valor
    End Sub
End Class
