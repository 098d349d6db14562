' Parses one 150-character return line of the direct-debit file into properties and turns its
' codes into readable text. The line constructor cuts fields at fixed offsets. Three setters have
' side effects: CodigoRetorno sets Status from a code table, ReservadoParaFuturo appends a further
' reason to that Status, and CodigoMovimento sets TipoOperacao. Because the second setter appends
' to what the first wrote, CodigoRetorno must be set before ReservadoParaFuturo; setting
' CodigoRetorno again afterwards discards the suffix. Conciliado starts False in both
' constructors.
Namespace DebitoAutomatico.Classes

Public Class RegistroF
    ''' <summary>
    ''' Written only by the CodigoRetorno and ReservadoParaFuturo setters, and read through Status.
    ''' </summary>
    Private _status As String
    Private _codigoRetorno As String
    Private _reservadoParaFuturo As String
    Private _identificacaoRetorno As String
    Private _tipoOperacao As String
    Private _codigoMovimento As Integer

    Public Property CodigoRegistro() As String
    Public Property IdentificacaoClienteNaEmpresa() As String
    Public Property AgenciaParaDebito() As String
    Public Property IdentificacaoClienteNoBanco() As String
    Public Property DataVencimentoOuDebito() As String
    Public Property ValorOriginalDebito() As Decimal

    Public Property CodigoRetorno() As String
        Get
            Return _codigoRetorno
        End Get
        Set(ByVal value As String)
            _codigoRetorno = value

            ' A code not listed here leaves _status unchanged, so reusing an instance keeps the
            ' previous text instead of clearing it.
            Select Case value
                Case "00"
                    _status = "Débito efetuado"
                Case "01"
                    _status = "Débito não efetuado - Insuficiência de fundos"
                Case "02"
                    _status = "Débito não efetuado - Conta corrente não cadastrada"
                Case "04"
                    _status = "Débito não efetuado - Outras restrições"
                Case "10"
                    _status = "Débito não efetuado - Agência em regime de encerramento"
                Case "12"
                    _status = "Débito não efetuado - Valor inválido"
                Case "13"
                    _status = "Débito não efetuado - Data de lançamento inválida"
                Case "14"
                    _status = "Débito não efetuado - Agência inválida"
                Case "15"
                    _status = "Débito não efetuado - DAC da conta corrente inválido"
                Case "18"
                    _status = "Débito não efetuado - Data do débito anterior à do processamento"
                Case "30"
                    _status = "Débito não efetuado - Sem contrato de débito automático"
                Case "96"
                    _status = "Manutenção do cadastro"
                Case "97"
                    _status = "Cancelamento - não encontrado"
                Case "98"
                    _status = "Cancelamento - não efetuado, fora de tempo hábil"
                Case "99"
                    _status = "Cancelamento - cancelado conforme solicitação"
            End Select
        End Set
    End Property

    Public Property UsoDaEmpresa() As String
    Public Property ReservadoParaFuturo() As String
        Get
            Return _reservadoParaFuturo
        End Get

        Set(ByVal value As String)
            _reservadoParaFuturo = value

            ' Trim lets the 20-character reserved block match two-digit codes; the value must not
            ' be Nothing. In VB, & treats a Nothing _status as empty, so a match before any
            ' CodigoRetorno gives text starting with " - ". Codes not listed leave _status
            ' unchanged.
            Select Case value.Trim()
                Case "80"
                    _status = _status & " - Bloqueio /Desbloqueio Empresa não CSP – Res BACEN"
                Case "81"
                    _status = _status & " - Débito em poupança não permitido"
                Case "88"
                    _status = _status & " - Inclusão convênio misto recusada. Existe cancelamento nos últimos 60 dias"
                Case "89"
                    _status = _status & " - Valor superior ao limite estabelecido pelo convênio"
                Case "90"
                    _status = _status & " - Data inferior a data de início do convênio"
                Case "91"
                    _status = _status & " - Valor superior ao limite estabelecido pelo consumidor"
                Case "92"
                    _status = _status & " - Conta com bloqueio"
                Case "93"
                    _status = _status & " - Conta não admite saldo negativo"
                Case "94"
                    _status = _status & " - Conta cancelada"
                Case "95"
                    _status = _status & " - Conta não existe"
                Case "96"
                    _status = _status & " - Erro genérico do sistema contas correntes"
                Case "97"
                    _status = _status & " - Conta fechada. É necessário ativar a conta"
                Case "98"
                    _status = _status & " - Conta com movimento controlado"
            End Select
        End Set
    End Property
    Public Property CodigoMovimento() As Integer
        Get
            Return _codigoMovimento
        End Get
        Set(ByVal value As Integer)
            _codigoMovimento = value

            ' Only 0 and 1 are mapped. Any other value leaves TipoOperacao at its previous value,
            ' which is Nothing on a new instance.
            Select Case value
                Case "0"
                    _tipoOperacao = "Débito normal"
                Case "1"
                    _tipoOperacao = "Cancelamento"
            End Select
        End Set
    End Property

#Region "Propriedades públicas somente leitura"
    Public ReadOnly Property Status() As String
        Get
            Return _status
        End Get
    End Property

    Public ReadOnly Property TipoOperacao() As String
        Get
            Return _tipoOperacao
        End Get
    End Property

#End Region

    Public Property Conciliado() As Boolean

#Region "Construtores"
    Public Sub New()
        Conciliado = False
    End Sub

    Public Sub New(ByVal linha As String)
        Conciliado = False

        ' A null or empty line gives an object where only Conciliado is set. A non-empty line
        ' shorter than 150 characters makes a Substring call throw ArgumentOutOfRangeException.
        If String.IsNullOrEmpty(linha) Then
            Exit Sub
        End If

        CodigoRegistro = linha.Substring(0, 1)
        IdentificacaoClienteNaEmpresa = linha.Substring(1, 25).Trim()
        AgenciaParaDebito = linha.Substring(26, 4).Trim()
        IdentificacaoClienteNoBanco = linha.Substring(30, 14).Trim()
        DataVencimentoOuDebito = linha.Substring(44, 8)
        ' Parsed as a whole number here and scaled once all the fields are read.
        ValorOriginalDebito = CDec(linha.Substring(52, 15))
        ' Must run before ReservadoParaFuturo below, whose setter appends to the Status built
        ' here.
        CodigoRetorno = linha.Substring(67, 2)
        UsoDaEmpresa = linha.Substring(69, 60).Trim()
        ReservadoParaFuturo = linha.Substring(129, 20).Trim()
        CodigoMovimento = CInt(linha.Substring(149, 1))

        ' The 15 digits carry two implied decimals: "000000000012345" parses to 12345 and becomes
        ' 123.45.
        ValorOriginalDebito = ValorOriginalDebito / 100
        ' Replaces the raw 8-character date with the string form of whatever
        ' Auxiliar.DesformatarData returns for it.
        DataVencimentoOuDebito = Auxiliar.DesformatarData(DataVencimentoOuDebito).ToString
    End Sub

#End Region

End Class


End Namespace
