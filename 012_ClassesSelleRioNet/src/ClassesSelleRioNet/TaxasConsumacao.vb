' Groups four Decimal values as a plain data holder whose properties store and return exactly what
' they are given, with no rounding, range check or relation kept between them, leaving every
' calculation to the code that fills or reads it.
Namespace ClassesMisterChefNet
''' <summary>
''' Service rate and minimum-spend values. All are Decimals that read 0 until set, and none is
''' computed from another here.
''' </summary>
Public Class TaxasConsumacao

    Private _TaxaServico As Decimal
    Public Property TaxaServico() As Decimal
        Get
            Return _TaxaServico
        End Get
        Set(ByVal value As Decimal)
            _TaxaServico = value
        End Set
    End Property

    Private _ValorConsumacao As Decimal
    Public Property ValorConsumacao() As Decimal
        Get
            Return _ValorConsumacao
        End Get
        Set(ByVal value As Decimal)
            _ValorConsumacao = value
        End Set
    End Property

    Private _ComplementoValorConsumacao As Decimal
    Public Property ComplementoValorConsumacao() As Decimal
        Get
            Return _ComplementoValorConsumacao
        End Get
        Set(ByVal value As Decimal)
            _ComplementoValorConsumacao = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the exact value assigned, so 10.005 stays 10.005 here until a reader rounds
    ''' it.
    ''' </summary>
    Private _ValorSubTotal As Decimal
    Public Property ValorSubTotal() As Decimal
        Get
            Return _ValorSubTotal
        End Get
        Set(ByVal value As Decimal)
            _ValorSubTotal = value
        End Set
    End Property
End Class
End Namespace
