''' <summary>
''' Child-side transfer record that adds to the inherited product and quantity fields a reference to
''' its parent by counter and Guid, an Integer available quantity and a string counter. Instances
''' are gathered in a parent's ItensFilho or ItensPendente lists.
''' </summary>
Public Class TransferenciaHappyHourFilho
    Inherits TransferenciaHappyHour
    Private _ContadorUnicoPai As Integer
    Private _GuidPai As Guid
    ''' <summary>
    ''' The available quantity is an Integer while the inherited quantities are Decimal, so
    ''' fractional amounts cannot be held here.
    ''' </summary>
    Private _QtdDisponivel As Integer
    Private _ContadorProdutos As String

    Public Property ContadorUnicoPai As Integer
        Get
            Return _ContadorUnicoPai
        End Get
        Set(value As Integer)
            _ContadorUnicoPai = value
        End Set
    End Property

    Public Property GuidPai As Guid
        Get
            Return _GuidPai
        End Get
        Set(value As Guid)
            _GuidPai = value
        End Set
    End Property

    Public Property QtdDisponivel As Integer
        Get
            Return _QtdDisponivel
        End Get
        Set(value As Integer)
            _QtdDisponivel = value
        End Set
    End Property

    Public Property ContadorProdutos As String
        Get
            Return _ContadorProdutos
        End Get
        Set(value As String)
            _ContadorProdutos = value
        End Set
    End Property
End Class
