''' <summary>
''' Parent-side transfer record that keeps the parent's counter and Guid before and after the move,
''' plus two lists of child records and an InserirPendente flag. GetTotalFilhosLancados reads only
''' ItensFilho, summing each child's QtdTransferida, so children placed in ItensPendente do not
''' count toward that total.
''' </summary>
Public Class TransferenciaHappyHourPai
    Inherits TransferenciaHappyHour
    Private _ContadorUnicoOriginal As Integer
    Private _GuidOriginal As Guid
    Private _ContadorUnicoNovo As Integer
    Private _GuidNovo As Guid
    ''' <summary>
    ''' Both lists start as Nothing, and the caller must assign them because no constructor creates
    ''' them.
    ''' </summary>
    Private _ItensFilho As List(Of TransferenciaHappyHourFilho)
    Private _ItensPendente As List(Of TransferenciaHappyHourFilho)
    Private _InserirPendente As Boolean

    Public Property ContadorUnicoOriginal As Integer
        Get
            Return _ContadorUnicoOriginal
        End Get
        Set(value As Integer)
            _ContadorUnicoOriginal = value
        End Set
    End Property

    Public Property GuidOriginal As Guid
        Get
            Return _GuidOriginal
        End Get
        Set(value As Guid)
            _GuidOriginal = value
        End Set
    End Property

    Public Property ContadorUnicoNovo As Integer
        Get
            Return _ContadorUnicoNovo
        End Get
        Set(value As Integer)
            _ContadorUnicoNovo = value
        End Set
    End Property

    Public Property GuidNovo As Guid
        Get
            Return _GuidNovo
        End Get
        Set(value As Guid)
            _GuidNovo = value
        End Set
    End Property

    Public Property ItensFilho As List(Of TransferenciaHappyHourFilho)
        Get
            Return _ItensFilho
        End Get
        Set(value As List(Of TransferenciaHappyHourFilho))
            _ItensFilho = value
        End Set
    End Property

    Public Property ItensPendente As List(Of TransferenciaHappyHourFilho)
        Get
            Return _ItensPendente
        End Get
        Set(value As List(Of TransferenciaHappyHourFilho))
            _ItensPendente = value
        End Set
    End Property

    Public Property InserirPendente As Boolean
        Get
            Return _InserirPendente
        End Get
        Set(value As Boolean)
            _InserirPendente = value
        End Set
    End Property

    ''' <summary>
    ''' ItensFilho must be assigned first, because a For Each over Nothing throws; an empty list
    ''' returns 0. For example, children with QtdTransferida 2 and 3 give 5.
    ''' </summary>
    Public Function GetTotalFilhosLancados() As Integer
        Dim result = 0
        For Each item In ItensFilho
            result += item.QtdTransferida
        Next
        Return result
    End Function
End Class
