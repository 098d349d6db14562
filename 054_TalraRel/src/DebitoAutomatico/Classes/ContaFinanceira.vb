' Data holder for an account record: bank, agency and account identifiers with their check digits,
' an agreement code and digit, holder name and tax id, central contact details, a debit flag and a
' limit. It has no behaviour. Each member is a property backed by a private field, and properties
' declared without an access modifier are still Public, because that is the Visual Basic default
' for class members.
Namespace DebitoAutomatico.Classes

Public Class ContaFinanceira

#Region "Propriedades"
    Private _CodigoConta As Integer
    Property CodigoConta() As Integer
        Get
            Return _CodigoConta
        End Get
        Set(ByVal value As Integer)
            _CodigoConta = value
        End Set
    End Property

    Private _CodigoLoja As Integer
    Property CodigoLoja() As Integer
        Get
            Return _CodigoLoja
        End Get
        Set(ByVal value As Integer)
            _CodigoLoja = value
        End Set
    End Property

    Private _NomeConta As String
    Property NomeConta() As String
        Get
            Return _NomeConta
        End Get
        Set(ByVal value As String)
            _NomeConta = value
        End Set
    End Property

    Private _CodigoBanco As String
    Property CodigoBanco() As String
        Get
            Return _CodigoBanco
        End Get
        Set(ByVal value As String)
            _CodigoBanco = value
        End Set
    End Property

    Private _NomeBanco As String
    Property NomeBanco() As String
        Get
            Return _NomeBanco
        End Get
        Set(ByVal value As String)
            _NomeBanco = value
        End Set
    End Property

    Private _NomeAgencia As String
    Property NomeAgencia() As String
        Get
            Return _NomeAgencia
        End Get
        Set(ByVal value As String)
            _NomeAgencia = value
        End Set
    End Property

    ''' <summary>
    ''' Agency and account are strings, so leading zeros survive. This matters for Auxiliar's
    ''' check-digit helper, which needs the agency, then "00", then the account to total exactly 14
    ''' characters.
    ''' </summary>
    Private _Agencia As String
    Property Agencia() As String
        Get
            Return _Agencia
        End Get
        Set(ByVal value As String)
            _Agencia = value
        End Set
    End Property

    Private _DigitoVerificadorAgencia As String
    Property DigitoVerificadorAgencia() As String
        Get
            Return _DigitoVerificadorAgencia
        End Get
        Set(ByVal value As String)
            _DigitoVerificadorAgencia = value
        End Set
    End Property

    ''' <summary>
    ''' Auxiliar's account validator accepts either a bare number or number-dash-digit, so a string
    ''' in either form can be checked.
    ''' </summary>
    Private _ContaCorrente As String
    Property ContaCorrente() As String
        Get
            Return _ContaCorrente
        End Get
        Set(ByVal value As String)
            _ContaCorrente = value
        End Set
    End Property

    ''' <summary>
    ''' The check digit is an Integer here, while Auxiliar's validation helpers take and return
    ''' strings, so a caller must convert between them. An unset value reads as 0.
    ''' </summary>
    Private _DigitoVerificadorContaCorrente As Integer
    Property DigitoVerificadorContaCorrente() As Integer
        Get
            Return _DigitoVerificadorContaCorrente
        End Get
        Set(ByVal value As Integer)
            _DigitoVerificadorContaCorrente = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False when never set.
    ''' </summary>
    Private _DebitoAutomatico As Boolean
    Property DebitoAutomatico() As Boolean
        Get
            Return _DebitoAutomatico
        End Get
        Set(ByVal value As Boolean)
            _DebitoAutomatico = value
        End Set
    End Property

    Private _NomeFavorecido As String
    Property NomeFavorecido() As String
        Get
            Return _NomeFavorecido
        End Get
        Set(ByVal value As String)
            _NomeFavorecido = value
        End Set
    End Property

    Private _CpfCnpj As String
    Property CpfCnpj() As String
        Get
            Return _CpfCnpj
        End Get
        Set(ByVal value As String)
            _CpfCnpj = value
        End Set
    End Property

    ''' <summary>
    ''' RegistroA, as GeradorDeArquivo shows, also carries the agreement code both with and without
    ''' its digit.
    ''' </summary>
    Private _CodigoConvenio As String
    Property CodigoConvenio() As String
        Get
            Return _CodigoConvenio
        End Get
        Set(ByVal value As String)
            _CodigoConvenio = value
        End Set
    End Property

    Private _DigitoConvenio As String
    Property DigitoConvenio() As String
        Get
            Return _DigitoConvenio
        End Get
        Set(ByVal value As String)
            _DigitoConvenio = value
        End Set
    End Property

    Private _RazaoSocialCentral As String
    Property RazaoSocialCentral() As String
        Get
            Return _RazaoSocialCentral
        End Get
        Set(ByVal value As String)
            _RazaoSocialCentral = value
        End Set
    End Property

    ''' <summary>
    ''' A plain string with no format check; RegistroA and EmailConfig have properties of the same
    ''' name.
    ''' </summary>
    Private _EmailCentral As String
    Property EmailCentral() As String
        Get
            Return _EmailCentral
        End Get
        Set(ByVal value As String)
            _EmailCentral = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps exact base-10 values and defaults to 0 when never set.
    ''' </summary>
    Private _Limite As Decimal
    Public Property Limite() As Decimal
        Get
            Return _Limite
        End Get
        Set(ByVal value As Decimal)
            _Limite = value
        End Set
    End Property

#End Region

End Class
End Namespace
