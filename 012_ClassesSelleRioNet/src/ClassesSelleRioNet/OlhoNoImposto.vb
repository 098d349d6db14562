' Holds one row of the OlhoNoImposto table as plain properties with no logic.
' OlhoNoImpostoDAL.Inserir reads each property and writes it to the matching column, except C001,
' which goes to the column [0.0.1] through a parameter.
Namespace ClassesMisterChefNet
Public Class OlhoNoImposto
    Private _codigo As Int64
    Public Property Codigo() As Int64
        Get
            Return Me._codigo
        End Get
        Set(ByVal value As Int64)
            Me._codigo = value
        End Set
    End Property
    Private _ex As Integer
    Public Property EX() As Integer
        Get
            Return Me._ex
        End Get
        Set(ByVal value As Integer)
            Me._ex = value
        End Set
    End Property
    Private _tabela As Integer
    Public Property Tabela() As Integer
        Get
            Return Me._tabela
        End Get
        Set(ByVal value As Integer)
            Me._tabela = value
        End Set
    End Property
    ''' <summary>
    ''' AliqNac and AliqImp are written by Inserir as decimal literals with any comma turned into a
    ''' dot, so 4,5 under a comma-decimal culture is sent as 4.5.
    ''' </summary>
    Private _aliqNac As Decimal
    Public Property AliqNac() As Decimal
        Get
            Return Me._aliqNac
        End Get
        Set(ByVal value As Decimal)
            Me._aliqNac = value
        End Set
    End Property
    Private _aliqImp As Decimal
    Public Property AliqImp() As Decimal
        Get
            Return Me._aliqImp
        End Get
        Set(ByVal value As Decimal)
            Me._aliqImp = value
        End Set
    End Property
    Private _001 As String
    Public Property C001() As String
        Get
            Return Me._001
        End Get
        Set(ByVal value As String)
            Me._001 = value
        End Set
    End Property
End Class
End Namespace
