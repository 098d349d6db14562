' Represents the U1 record, identified by Cnpj, InscricaoEstadual, InscricaoMunicipal and
' RazaoSocial, and renders it as one text line. GerarTextoFormatado cleans the first three values
' with Util.Texto.LimparTexto and left-aligns the text fields to minimum widths.
Namespace ClassesMisterChefNet
Public Class U1
#Region "Atributos"
    Private _tipoRegistro As String = "U1"
    Private _Cnpj As String
    Private _InscricaoEstadual As String
    Private _InscricaoMunicipal As String
    Private _RazaoSocial As String
#End Region

#Region "Propriedades"
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
        ' não tem set, não consegue alterar
    End Property

    Public Property Cnpj() As String
        Get
            Return _Cnpj
        End Get
        Set(ByVal value As String)
            _Cnpj = value
        End Set
    End Property

    Public Property InscricaoEstadual() As String
        Get
            Return _InscricaoEstadual
        End Get
        Set(ByVal value As String)
            _InscricaoEstadual = value
        End Set
    End Property

    Public Property InscricaoMunicipal() As String
        Get
            Return _InscricaoMunicipal
        End Get
        Set(ByVal value As String)
            _InscricaoMunicipal = value
        End Set
    End Property

    Public Property RazaoSocial() As String
        Get
            Return _RazaoSocial
        End Get
        Set(ByVal value As String)
            _RazaoSocial = value
        End Set
    End Property
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub

    Public Sub New(ByVal pCnpj As String, ByVal pInscricaoEstadual As String, ByVal pInscricaoMunicipal As String, ByVal pRazaoSocial As String)
        Cnpj = pCnpj
        InscricaoEstadual = pInscricaoEstadual
        InscricaoMunicipal = pInscricaoMunicipal
        RazaoSocial = pRazaoSocial
    End Sub

#End Region

    ''' <summary>
    ''' Método responsável por gerar uma linha de texto para o registro U1
    ''' </summary>
    Public Function GerarTextoFormatado() As String
        ' The {2,-14}, {3,-14} and {4,-50} slots pad with trailing spaces but never truncate, so a
        ' longer RazaoSocial widens the line. RazaoSocial is the only field not passed through
        ' LimparTexto.
        Const FORMATO As String = "{0}{1:D14}{2,-14}{3,-14}{4,-50}"

        ' Cnpj is cleaned and then zero-padded on the left to 14 characters, so a cleaned value of
        ' "123" is written as "00000000000123". Because the argument is already a String, that
        ' width comes from PadLeft.
        Return String.Format(FORMATO, _
                             TipoRegistro, _
                             Util.Texto.LimparTexto(Cnpj).PadLeft(14, "0"c), _
                             Util.Texto.LimparTexto(InscricaoEstadual), _
                             Util.Texto.LimparTexto(InscricaoMunicipal), _
                             RazaoSocial)
    End Function
End Class
End Namespace
