' Holds a set of Boolean switches named after codes such as 0450, C100 or C890, plus four named
' options, which a caller fills in and passes to other code to choose what gets generated. The
' class has no logic of its own. Each switch is a private field exposed through a plain read/write
' property, and nothing here reads, validates or combines them. The constructor gives the object
' its starting state: it turns the 28 code switches on and leaves the four named options off.
' Callers therefore normally create an instance and then switch off only what they want to skip.
Namespace ClassesMisterChefNet
Public Class ClasseSpedFiscalFiltros
#Region "Attributes"
    ''' <summary>
    ''' Backing fields for the properties below, and their declared order has no effect. Without the
    ''' constructor every one of them would start False, the Visual Basic default for Boolean, so
    ''' the code switches would all be off.
    ''' </summary>
    Private _Gerar0450 As Boolean
    Private _Gerar0460 As Boolean
    Private _GerarC100 As Boolean
    Private _GerarC110 As Boolean
    Private _GerarC170 As Boolean
    Private _GerarC195 As Boolean
    Private _GerarC113 As Boolean
    Private _GerarC114 As Boolean
    Private _GerarC190 As Boolean
    Private _GerarC300 As Boolean
    Private _GerarC320 As Boolean
    Private _GerarC321 As Boolean
    Private _GerarC350 As Boolean
    Private _GerarC370 As Boolean
    Private _GerarC390 As Boolean
    Private _GerarC400 As Boolean
    Private _GerarC405 As Boolean
    Private _GerarC410 As Boolean
    Private _GerarC495 As Boolean
    Private _GerarC420 As Boolean
    Private _GerarC425 As Boolean
    Private _GerarC460 As Boolean
    Private _GerarC470 As Boolean
    Private _GerarC490 As Boolean
    Private _GerarC800 As Boolean
    Private _GerarC850 As Boolean
    Private _GerarC860 As Boolean
    Private _GerarC890 As Boolean
    ''' <summary>
    ''' These four options are not tied to a code and start off, unlike the code switches above, so
    ''' a caller must enable them explicitly.
    ''' </summary>
    Private _GerarEntradaMercadoria As Boolean
    Private _GerarItensModoEmergencial As Boolean
    Private _GerarItensCupomFiscal As Boolean
    Private _GerarProdutosInventarioSPED As Boolean


#End Region
#Region "Properties"

    ''' <summary>
    ''' Every property in this region follows the same pattern: the getter returns its field and the
    ''' setter stores the value unchanged. There are no events, no checks and no link between
    ''' related switches, so setting GerarC100 to False leaves GerarC170 and GerarC190 as they were.
    ''' Any dependency between switches has to be handled outside this class.
    ''' </summary>
    Public Property Gerar0450() As Boolean
        Get
            Return _Gerar0450
        End Get
        Set(ByVal value As Boolean)
            _Gerar0450 = value
        End Set
    End Property

    Public Property Gerar0460() As Boolean
        Get
            Return _Gerar0460
        End Get
        Set(ByVal value As Boolean)
            _Gerar0460 = value
        End Set
    End Property

    Public Property GerarC100() As Boolean
        Get
            Return _GerarC100
        End Get
        Set(ByVal value As Boolean)
            _GerarC100 = value
        End Set
    End Property

    Public Property GerarC110() As Boolean
        Get
            Return _GerarC110
        End Get
        Set(ByVal value As Boolean)
            _GerarC110 = value
        End Set
    End Property

    Public Property GerarC170() As Boolean
        Get
            Return _GerarC170
        End Get
        Set(ByVal value As Boolean)
            _GerarC170 = value
        End Set
    End Property

    Public Property GerarC195() As Boolean
        Get
            Return _GerarC195
        End Get
        Set(ByVal value As Boolean)
            _GerarC195 = value
        End Set
    End Property

    Public Property GerarC113() As Boolean
        Get
            Return _GerarC113
        End Get
        Set(ByVal value As Boolean)
            _GerarC113 = value
        End Set
    End Property

    Public Property GerarC114() As Boolean
        Get
            Return _GerarC114
        End Get
        Set(ByVal value As Boolean)
            _GerarC114 = value
        End Set
    End Property

    Public Property GerarC190() As Boolean
        Get
            Return _GerarC190
        End Get
        Set(ByVal value As Boolean)
            _GerarC190 = value
        End Set
    End Property

    Public Property GerarC300() As Boolean
        Get
            Return _GerarC300
        End Get
        Set(ByVal value As Boolean)
            _GerarC300 = value
        End Set
    End Property

    Public Property GerarC320() As Boolean
        Get
            Return _GerarC320
        End Get
        Set(ByVal value As Boolean)
            _GerarC320 = value
        End Set
    End Property

    Public Property GerarC321() As Boolean
        Get
            Return _GerarC321
        End Get
        Set(ByVal value As Boolean)
            _GerarC321 = value
        End Set
    End Property

    Public Property GerarC350() As Boolean
        Get
            Return _GerarC350
        End Get
        Set(ByVal value As Boolean)
            _GerarC350 = value
        End Set
    End Property

    Public Property GerarC370() As Boolean
        Get
            Return _GerarC370
        End Get
        Set(ByVal value As Boolean)
            _GerarC370 = value
        End Set
    End Property

    Public Property GerarC390() As Boolean
        Get
            Return _GerarC390
        End Get
        Set(ByVal value As Boolean)
            _GerarC390 = value
        End Set
    End Property

    Public Property GerarC400() As Boolean
        Get
            Return _GerarC400
        End Get
        Set(ByVal value As Boolean)
            _GerarC400 = value
        End Set
    End Property

    Public Property GerarC405() As Boolean
        Get
            Return _GerarC405
        End Get
        Set(ByVal value As Boolean)
            _GerarC405 = value
        End Set
    End Property

    Public Property GerarC410() As Boolean
        Get
            Return _GerarC410
        End Get
        Set(ByVal value As Boolean)
            _GerarC410 = value
        End Set
    End Property

    Public Property GerarC495() As Boolean
        Get
            Return _GerarC495
        End Get
        Set(ByVal value As Boolean)
            _GerarC495 = value
        End Set
    End Property

    Public Property GerarC420() As Boolean
        Get
            Return _GerarC420
        End Get
        Set(ByVal value As Boolean)
            _GerarC420 = value
        End Set
    End Property

    Public Property GerarC425() As Boolean
        Get
            Return _GerarC425
        End Get
        Set(ByVal value As Boolean)
            _GerarC425 = value
        End Set
    End Property

    Public Property GerarC460() As Boolean
        Get
            Return _GerarC460
        End Get
        Set(ByVal value As Boolean)
            _GerarC460 = value
        End Set
    End Property

    Public Property GerarC470() As Boolean
        Get
            Return _GerarC470
        End Get
        Set(ByVal value As Boolean)
            _GerarC470 = value
        End Set
    End Property

    Public Property GerarC490() As Boolean
        Get
            Return _GerarC490
        End Get
        Set(ByVal value As Boolean)
            _GerarC490 = value
        End Set
    End Property

    Public Property GerarC800() As Boolean
        Get
            Return _GerarC800
        End Get
        Set(ByVal value As Boolean)
            _GerarC800 = value
        End Set
    End Property

    Public Property GerarC850() As Boolean
        Get
            Return _GerarC850
        End Get
        Set(ByVal value As Boolean)
            _GerarC850 = value
        End Set
    End Property

    Public Property GerarC860() As Boolean
        Get
            Return _GerarC860
        End Get
        Set(ByVal value As Boolean)
            _GerarC860 = value
        End Set
    End Property

    Public Property GerarC890() As Boolean
        Get
            Return _GerarC890
        End Get
        Set(ByVal value As Boolean)
            _GerarC890 = value
        End Set
    End Property

    Public Property GerarEntradaMercadoria() As Boolean
        Get
            Return _GerarEntradaMercadoria
        End Get
        Set(ByVal value As Boolean)
            _GerarEntradaMercadoria = value
        End Set
    End Property

    Public Property GerarItensModoEmergencial() As Boolean
        Get
            Return _GerarItensModoEmergencial
        End Get
        Set(ByVal value As Boolean)
            _GerarItensModoEmergencial = value
        End Set
    End Property

    Public Property GerarItensCupomFiscal() As Boolean
        Get
            Return _GerarItensCupomFiscal
        End Get
        Set(ByVal value As Boolean)
            _GerarItensCupomFiscal = value
        End Set
    End Property

    Public Property GerarProdutosInventarioSPED() As Boolean
        Get
            Return _GerarProdutosInventarioSPED
        End Get
        Set(ByVal value As Boolean)
            _GerarProdutosInventarioSPED = value
        End Set
    End Property

#End Region
#Region "Constructors"
    ''' <summary>
    ''' Sets the defaults through the properties rather than the fields, so anything a setter does
    ''' also runs here. The net result is that the 28 code switches are True and
    ''' GerarEntradaMercadoria, GerarItensModoEmergencial, GerarItensCupomFiscal and
    ''' GerarProdutosInventarioSPED are False.
    ''' </summary>
    Public Sub New()
        ' The assignment order differs slightly from the field order, with C195, C113 and C114 set
        ' before C170. This does not matter because no setter depends on another.
        Gerar0450 = True
        Gerar0460 = True
        GerarC100 = True
        GerarC110 = True
        GerarC195 = True
        GerarC113 = True
        GerarC114 = True
        GerarC170 = True
        GerarC190 = True
        GerarC300 = True
        GerarC320 = True
        GerarC321 = True
        GerarC350 = True
        GerarC370 = True
        GerarC390 = True
        GerarC400 = True
        GerarC405 = True
        GerarC410 = True
        GerarC495 = True
        GerarC420 = True
        GerarC425 = True
        GerarC460 = True
        GerarC470 = True
        GerarC490 = True
        GerarC800 = True
        GerarC850 = True
        GerarC860 = True
        GerarC890 = True
        ' These four assignments repeat the Boolean default of False, so removing them would not
        ' change behaviour. They keep the full default set visible in one place.
        GerarEntradaMercadoria = False
        GerarItensModoEmergencial = False
        GerarItensCupomFiscal = False
        GerarProdutosInventarioSPED = False
    End Sub

#End Region
End Class
End Namespace
