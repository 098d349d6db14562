' Property bag for one happy-hour item, linking a parent product code to its happy-hour product
' code within a store. It carries a unique counter, quantities and display strings for the item.
Imports System

Namespace ClassesMisterChefNet
Public Class ItensHappyHour

#Region " Propriedades "

    ''' <summary>
    ''' Integer fields default to 0 until set, so an unset code is indistinguishable from a real
    ''' code of 0.
    ''' </summary>
    Private _codProdutoPai As Integer
    Public Property CodProdutoPai() As Integer
        Get
            Return _codProdutoPai
        End Get
        Set(ByVal Value As Integer)
            _codProdutoPai = Value
        End Set
    End Property

    Private _codProdutoHappyHour As Integer
    Public Property CodProdutoHappyHour() As Integer
        Get
            Return _codProdutoHappyHour
        End Get
        Set(ByVal Value As Integer)
            _codProdutoHappyHour = Value
        End Set
    End Property

    Private _codLoja As Integer
    Public Property CodLoja() As Integer
        Get
            Return _codLoja
        End Get
        Set(ByVal Value As Integer)
            _codLoja = Value
        End Set
    End Property

    Private _ContadorUnico As String
    Public Property ContadorUnico() As String
        Get
            Return _ContadorUnico
        End Get
        Set(ByVal Value As String)
            _ContadorUnico = Value
        End Set
    End Property

    ''' <summary>
    ''' The quantities are kept as String, so callers must parse them before doing arithmetic. Unset
    ''' values are Nothing, not "0".
    ''' </summary>
    Private _QtdOriginal As String
    Public Property QtdOriginal() As String
        Get
            Return _QtdOriginal
        End Get
        Set(ByVal Value As String)
            _QtdOriginal = Value
        End Set
    End Property

    Private _QtdDisponivel As String
    Public Property QtdDisponivel() As String
        Get
            Return _QtdDisponivel
        End Get
        Set(ByVal Value As String)
            _QtdDisponivel = Value
        End Set
    End Property

    Private _QtdEntregar As String
    Public Property QtdEntregar() As String
        Get
            Return _QtdEntregar
        End Get
        Set(ByVal Value As String)
            _QtdEntregar = Value
        End Set
    End Property

    Private _NomeProduto As String
    Public Property NomeProduto() As String
        Get
            Return _NomeProduto
        End Get
        Set(ByVal Value As String)
            _NomeProduto = Value
        End Set
    End Property

    ''' <summary>
    ''' Mais and Menos are plain strings with no logic behind them. Like every setter here, they
    ''' store whatever they are given without validation.
    ''' </summary>
    Private _Mais As String
    Public Property Mais() As String
        Get
            Return _Mais
        End Get
        Set(ByVal Value As String)
            _Mais = Value
        End Set
    End Property

    Private _Menos As String
    Public Property Menos() As String
        Get
            Return _Menos
        End Get
        Set(ByVal Value As String)
            _Menos = Value
        End Set
    End Property

#End Region

End Class
End Namespace
