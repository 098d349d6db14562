''' <summary>
''' One payment form of a non-fiscal receipt: the form's name on the ECF (bj) and its amount.
''' </summary>
Public Class TipoPagamento
    Public bj As String
    Public Valor As String

    ''' <summary>
    ''' The name as the Daruma code reads it.
    ''' </summary>
    Public ReadOnly Property Descricao As String
        Get
            Return bj
        End Get
    End Property

    Public Sub New(ByVal forma As String, ByVal valor As String)
        bj = forma
        Me.Valor = valor
    End Sub
End Class
