' Data holder for the values of one notification message: an amount, a due date, the start and end
' of a period, franchise and franchisee names, an account number, a bank name, franchisee and
' central e-mail addresses, and a subject line. Each member is a public property over a private
' field, with no validation or defaults of its own.
Namespace DebitoAutomatico.Classes

Public Class EmailConfig
#Region "Propriedades"
    Private _Valor As Decimal
    ''' <summary>
    ''' [Decimal] in brackets is the Decimal type written as an escaped identifier; it behaves
    ''' exactly like the Decimal field above.
    ''' </summary>
    Public Property Valor() As [Decimal]
        Get
            Return _Valor
        End Get
        Set(ByVal value As [Decimal])
            _Valor = value
        End Set
    End Property
    ''' <summary>
    ''' An unset DateTime property reads as DateTime.MinValue rather than Nothing, so a null check
    ''' cannot detect a missing date.
    ''' </summary>
    Private _DataVencimento As DateTime
    Public Property DataVencimento() As DateTime
        Get
            Return _DataVencimento
        End Get
        Set(ByVal value As DateTime)
            _DataVencimento = value
        End Set
    End Property

    ''' <summary>
    ''' Start and end are independent properties; nothing here makes sure the start comes before the
    ''' end.
    ''' </summary>
    Private _DataInicioPeriodo As DateTime
    Public Property DataInicioPeriodo() As DateTime
        Get
            Return _DataInicioPeriodo
        End Get
        Set(ByVal value As DateTime)
            _DataInicioPeriodo = value
        End Set
    End Property

    Private _DataFimPeriodo As DateTime
    Public Property DataFimPeriodo() As DateTime
        Get
            Return _DataFimPeriodo
        End Get
        Set(ByVal value As DateTime)
            _DataFimPeriodo = value
        End Set
    End Property
    Private _NomeFranquia As String
    Public Property NomeFranquia() As String
        Get
            Return _NomeFranquia
        End Get
        Set(ByVal value As String)
            _NomeFranquia = value
        End Set
    End Property
    ''' <summary>
    ''' The account number is a string, so leading zeros and any dash-digit suffix are kept as
    ''' given.
    ''' </summary>
    Private _NumeroConta As String
    Public Property NumeroConta() As String
        Get
            Return _NumeroConta
        End Get
        Set(ByVal value As String)
            _NumeroConta = value
        End Set
    End Property
    Private _NomeBanco As String
    Public Property NomeBanco() As String
        Get
            Return _NomeBanco
        End Get
        Set(ByVal value As String)
            _NomeBanco = value
        End Set
    End Property
    Private _NomeFranqueado As String
    Public Property NomeFranqueado() As String
        Get
            Return _NomeFranqueado
        End Get
        Set(ByVal value As String)
            _NomeFranqueado = value
        End Set
    End Property
    Private _EmailFranqueado As String
    Public Property EmailFranqueado() As String
        Get
            Return _EmailFranqueado
        End Get
        Set(ByVal value As String)
            _EmailFranqueado = value
        End Set
    End Property
    Private _EmailCentral As String
    Public Property EmailCentral() As String
        Get
            Return _EmailCentral
        End Get
        Set(ByVal value As String)
            _EmailCentral = value
        End Set
    End Property
    Private _AssuntoEmail As String
    Public Property AssuntoEmail() As String
        Get
            Return _AssuntoEmail
        End Get
        Set(ByVal value As String)
            _AssuntoEmail = value
        End Set
    End Property
#End Region

End Class
End Namespace
