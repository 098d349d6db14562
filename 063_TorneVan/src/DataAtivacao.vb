''' <summary>
''' Holds an activation start and end as two public DateTime fields, with no check on their order.
''' </summary>
Public Class DataAtivacao

    Public DataInicio As DateTime
    Public DataFim As DateTime
End Class
