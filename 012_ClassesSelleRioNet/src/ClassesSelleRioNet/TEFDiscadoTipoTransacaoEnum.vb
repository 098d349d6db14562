' Gives names to the integer codes for dial-up TEF transaction kinds, such as pre-authorizations,
' debit and credit purchases, cancellations, balance queries, cheque checks, withdrawals and
' prepaid top-ups.
Namespace ClassesMisterChefNet
''' <summary>
''' Values are explicit and sparse (18–21, 29, 32–42, 54–56, ...) and 0 is not a member. Check an
''' incoming integer with Enum.IsDefined before casting, and keep each number unchanged.
''' </summary>
Public Enum TEFDiscadoTipoTransacaoEnum
    ''' <summary>
    ''' Codes 18 to 21 form one pre-authorization sequence: authorize, reverse, capture, then
    ''' reverse the capture.
    ''' </summary>
    PreAutorizacaoComCartaoCredito = 18
    EstornoDePreAutorizacao = 19
    CapturaDePreAutorizacao = 20
    EstornoDeCapturaDePreAutorizacao = 21
    ConsultaSaldoCredito = 29
    ''' <summary>
    ''' Debit codes run from 32 to 42, but 37 is not a member.
    ''' </summary>
    CompraComCartaoDeDebito = 32
    CompraComCartaoDeDebitoForcada = 33
    CompraComCartaoDeDebitoPreDatado = 34
    CancelamentoDeCompraComCartaoDeDebito = 35
    CompraComCartaoDeDebitoParceladaPrimeiraAVista = 36
    CompraComCartaoDeDebitoParceladaSemEntrada = 38
    ConsultaCDC = 39
    CompraCDC = 40
    ConsultaSaldoDebito = 41
    CartaoDebitoParcelado = 42
    CancelamentoCompraComCartaoDeCreditoMagnetico = 54
    CancelamentoCompraComCartaoDeCreditoNaoMagnetico = 55
    CompraComCartaoDeCredito = 56
    ConsultaParcelamentoCartaoCredito = 63
    SaqueCredito = 73
    CancelamentoDeSaqueCredito = 74
    SaqueTransferenciaCredito = 78
    ''' <summary>
    ''' The cheque codes from 112 to 124 skip numbers between them.
    ''' </summary>
    ConsultaGarantiaDescontoCheques = 112
    ConsultaDeCgcCPFAoSerasaOuACSP = 114
    ConsultaGarantiaDoTelecheque = 116
    CancelamentoDeGarantiaEDescontoGarantidoDeCheques = 119
    ConsultaAnaliticaDeCheques = 124
    ''' <summary>
    ''' Codes 243 to 246 are not members.
    ''' </summary>
    TransacoesSemConsultaDeBins = 240
    TransacaoDeRecargaPrePago = 241
    PCB = 242
    TransacoesComCartaoGift = 247
End Enum
End Namespace
