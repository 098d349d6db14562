' Holds one note type's subtotal, discount and total as text, with the note type's description
' derived from its numeric id.
Imports RenbeTia

Public Class SubTotais
    Private _tipoNotaId As Integer
    Private _tipoNota As String
    ''' <summary>
    ''' Amounts are kept as strings, and nothing in this class computes or checks them.
    ''' </summary>
    Private _subtotal As String
    Private _total As String
    Private _desconto As String

    Public Property TipoNotaId() As Integer
        Get
            Return _tipoNotaId
        End Get
        Set(ByVal value As Integer)
            _tipoNotaId = value
        End Set
    End Property

    Public Property TipoNota() As String
        Get
            ' Each read rebuilds the description from TipoNotaId cast to the TipoNota enum,
            ' replacing any value given to the setter, so set TipoNotaId before reading this.
            _tipoNota = MovimentoUtil.GetDescricaoTipoNota(CType(_tipoNotaId, TipoNota))
            Return _tipoNota
        End Get
        Set(ByVal value As String)
            _tipoNota = value
        End Set
    End Property

    Public Property Total() As String
        Get
            Return _total
        End Get
        Set(ByVal value As String)
            _total = value
        End Set
    End Property


    Public Property SubTotal() As String
        Get
            Return _subtotal
        End Get
        Set(ByVal value As String)
            _subtotal = value
        End Set
    End Property

    Public Property Desconto() As String
        Get
            Return _desconto
        End Get
        Set(ByVal value As String)
            _desconto = value
        End Set
    End Property

End Class
