' Exposes the exported functions of the native Elgin.dll, plus one from Elgin7.dll, to .NET as
' Shared P/Invoke declarations, followed by Shared wrapper overloads that let callers work with
' ByRef String variables instead of StringBuilder buffers. Each wrapper copies its String
' arguments into new StringBuilder objects and calls the declaration of the same name with them.
' It then writes every builder's final text back into the caller's variables and returns the
' native status code. The class has no fields, so calls share no managed state and the class
' itself enforces no order of calls. Text crosses the boundary as ANSI, and each builder's
' capacity limits how much the native side can hand back.
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Declares only Shared members and no fields, so it is used through its name without creating an
''' instance, for example DeclaracoesElgin.Elgin_AcionaGaveta().
''' </summary>
Public Class DeclaracoesElgin
    ''' <summary>
    ''' No CharSet, CallingConvention or SetLastError is given, so DllImport defaults hold for every
    ''' declaration: strings are marshaled as ANSI, the platform's Winapi convention applies,
    ''' PreserveSig hands the native return value back unchanged rather than turning it into an
    ''' exception, and the last Win32 error is not captured, so Marshal.GetLastWin32Error means
    ''' nothing after these calls.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AberturaDoDia(ByVal ValorCompra As StringBuilder, ByVal FormaPagamento As StringBuilder) As Short
    End Function
    ''' <summary>
    ''' Shares its name with a String wrapper further down, and VB chooses between them by argument
    ''' type: StringBuilder arguments bind here, String variables bind to the wrapper. A
    ''' StringBuilder passed ByVal is marshaled in both directions. The native side receives a
    ''' buffer filled from the builder's text, and whatever it leaves there, up to the first null
    ''' character, becomes the builder's content after the call.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreComprovanteNaoFiscalVinculado(ByVal FormaPagamento As StringBuilder, ByVal Valor As StringBuilder, ByVal NumeroCupom As StringBuilder) As Short
    End Function


    ''' <summary>
    ''' Has the same first three parameters as the declaration above and then adds CGC, Nome and
    ''' Endereco. The six builders are matched by position only, so two swapped arguments still
    ''' compile and each text lands in the other's slot.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreComprovanteNaoFiscalVinculadoMFD(ByVal FormaPagamento As StringBuilder, ByVal Valor As StringBuilder, ByVal NumeroCupom As StringBuilder, ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' A builder passed as Nothing reaches the native side as a null pointer rather than as an
    ''' empty buffer. What happens next is decided inside the native function.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreCupom(ByVal CGC_CPF As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The String wrapper of this name, further down, creates these three builders from the
    ''' caller's strings and copies their text back after the call.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreCupomMFD(ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Parameterless entry points have nothing to marshal, so the returned Short is their only
    ''' result. The DLL is loaded on the first call to any of its entry points, so a missing file
    ''' surfaces as DllNotFoundException at that call, not when the class is first referenced.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbrePortaSerial() As Short
    End Function

    ''' <summary>
    ''' Takes three builders like Elgin_AbreCupomMFD. Nothing in either declaration limits text
    ''' length, so a long string is passed whole and any length rule is applied on the native side.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreRecebimentoNaoFiscalMFD(ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreRelatorioGerencial() As Short
    End Function

    ''' <summary>
    ''' Indice travels as text rather than as a Short, so the caller formats the index into the
    ''' string itself, for example "3" for index 3.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AbreRelatorioGerencialMFD(ByVal Indice As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Both this and Wind_AcionaGaveta take no arguments and are separate exports of the same
    ''' library. Each name is resolved on its own first call, so an export missing from the DLL
    ''' throws EntryPointNotFoundException only when that particular function is invoked.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcionaGaveta() As Short
    End Function

    ''' <summary>
    ''' TipoCorte is passed by value as a 16-bit integer, so the native side gets a copy and cannot
    ''' change the caller's variable. Compare Wind_AcionaGuilhotina, whose Modo is ByRef and arrives
    ''' as a pointer.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcionaGuilhotinaMFD(ByVal TipoCorte As Short) As Short
    End Function

    ''' <summary>
    ''' All four item arguments, including the amount, are text. The decimal format of
    ''' ValorAcrescimoDesconto is whatever string the caller writes, since nothing on the managed
    ''' side converts numbers or applies culture settings.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcrescimoDescontoItemMFD(ByVal Item As StringBuilder, ByVal AcrescimoDesconto As StringBuilder, ByVal TipoAcrescimoDesconto As StringBuilder, ByVal ValorAcrescimoDesconto As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' cFlag, cTipo and cValor are plain builders, so choosing between increase and discount, and
    ''' between the kinds of value, is done by the characters the caller puts in them. No enum or
    ''' Short constrains these choices at compile time.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcrescimoDescontoSubtotalMFD(ByVal cFlag As StringBuilder, ByVal cTipo As StringBuilder, ByVal cValor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcrescimoDescontoSubtotalRecebimentoMFD(ByVal cFlag As StringBuilder, ByVal cTipo As StringBuilder, ByVal cValor As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The parameter names differ in style from the MFD item call above (strNroItem against Item),
    ''' but marshaling goes by type and position only, so names carry no meaning to the native side.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AcrescimoItemNaoFiscalMFD(ByVal strNroItem As StringBuilder, ByVal strAcrescDesc As StringBuilder, ByVal strTipoAcrescDesc As StringBuilder, ByVal strValor As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' When a single builder like this one is used to read a value back, it must be created with
    ''' enough capacity: New StringBuilder() starts at 16 characters, which caps what the native
    ''' side may write.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Acrescimos(ByVal ValorAcrescimos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AlteraSimboloMoeda(ByVal SimboloMoeda As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' iFlag is ByRef, so the native side receives the address of a 16-bit variable. If the caller
    ''' passes a literal such as 1, VB creates a hidden temporary, and any value the native code
    ''' writes back through the pointer is discarded.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AtivaDesativaVendaUmaLinhaMFD(ByRef iFlag As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AumentaDescricaoItem(ByVal Descricao As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Elgin_Autenticacao takes nothing, while Elgin_AutenticacaoMFD below carries Linhas and Texto
    ''' as builders, so even a line count is sent as a string there.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Autenticacao() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_AutenticacaoMFD(ByVal Linhas As StringBuilder, ByVal Texto As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The cancellation declarations from here to Elgin_CancelaAcrescimoNaoFiscalMFD take only
    ''' builders, so flags and item numbers go as text in the same way as the other builder-based
    ''' calls.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaAcrescimoDescontoItemMFD(ByVal cFlag As StringBuilder, ByVal cItem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaAcrescimoDescontoSubtotalMFD(ByVal cFlag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaAcrescimoDescontoSubtotalRecebimentoMFD(ByVal cFlag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaAcrescimoNaoFiscalMFD(ByVal strNumeroItem As StringBuilder, ByVal strAcrecDesc As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaCupom() As Short
    End Function

    ''' <summary>
    ''' Has the same three-builder shape as Elgin_AbreCupomMFD and
    ''' Elgin_EstornoNaoFiscalVinculadoMFD. Only those two have String wrappers in this class, so
    ''' this function is called with StringBuilder objects directly.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaCupomMFD(ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaImpressaoCheque() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaItemAnterior() As Short
    End Function

    ''' <summary>
    ''' The String wrapper of this name lets callers pass the item number as a String. Either way, a
    ''' numeric item must be formatted into text by the caller.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaItemGenerico(ByVal NumeroItem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaItemNaoFiscalMFD(ByVal strNroItem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Cancelamentos(ByVal ValorCancelamentos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CancelaRecebimentoNaoFiscalMFD(ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Elgin_CGC_IE and Elgin_CNPJ_IE have identical signatures of two builders each. Only
    ''' Elgin_CGC_IE has a String wrapper here.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CGC_IE(ByVal CGC As StringBuilder, ByVal IE As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ClicheProprietario(ByVal Cliche As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CNPJ_IE(ByVal CNPJ As StringBuilder, ByVal IE As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CNPJMFD(ByVal CNPJ As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Each CodigoBarras...MFD declaration from here on takes the code as a single builder. The
    ''' marshaler converts it to the system ANSI code page, so digits and plain ASCII pass
    ''' unchanged, while characters that page cannot represent are altered before the native side
    ''' sees them.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasCODABARMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasCODE128MFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasCODE39MFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasCODE93MFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasEAN13MFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasEAN8MFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasISBNMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasITFMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasMSIMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasPLESSEYMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasUPCAMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CodigoBarrasUPCEMFD(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ComprovantesNaoFiscaisNaoEmitidosMFD(ByVal Comprovantes As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' All five settings are ByRef Shorts, so the native side gets pointers and may write new
    ''' values into the caller's variables. Because the variables are Short, each value must already
    ''' fit in -32768 to 32767; a height of 40000 cannot even be stored in the argument.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ConfiguraCodigoBarrasMFD(ByRef Altura As Short, ByRef Largura As Short, ByRef pos As Short, ByRef Fonte As Short, ByRef Margem As Short) As Short
    End Function

    ''' <summary>
    ''' The counter declarations that follow pass a single builder, and any value left in it comes
    ''' back as text. The caller parses that text, since nothing here converts it to a number.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadorComprovantesCreditoMFD(ByVal Comprovantes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadorCupomFiscalMFD(ByVal CuponsEmitidos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadoresTotalizadoresNaoFiscais(ByVal Contadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadoresTotalizadoresNaoFiscaisMFD(ByVal Contadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadorFitaDetalheMFD(ByVal ContadorFita As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadorOperacoesNaoFiscaisCanceladasMFD(ByVal OperacoesCanceladas As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ContadorRelatoriosGerenciaisMFD(ByVal Relatorios As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_CupomAdicionalMFD() As Short
    End Function

    ''' <summary>
    ''' Both dates go as text in whatever format the caller builds; no DateTime conversion happens
    ''' on the managed side.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DadosSintegra(ByVal DataInicial As StringBuilder, ByVal DataFinal As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DadosUltimaReducao(ByVal DadosReducao As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Unlike every other declaration here, this one binds to Elgin7.dll, so that file must be
    ''' loadable when this function is first called. The wrapper Elgin_DadosUltimaReducaoMFD further
    ''' down reaches the native code through this declaration.
    ''' </summary>
    <DllImport("Elgin7.dll")> _
    Public Shared Function Elgin_DadosUltimaReducaoMFD(ByVal DadosReducao As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Data and Hora are separate buffers with separate capacities, so each builder must be large
    ''' enough for its own text.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataHoraImpressora(ByVal Data As StringBuilder, ByVal Hora As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataHoraReducao(ByVal Data As StringBuilder, ByVal Hora As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataHoraSoftwareBasico(ByVal DataSW As StringBuilder, ByVal HoraSW As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataHoraUltimoDocumentoMFD(ByVal cDataHora As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataMovimento(ByVal Data As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DataMovimentoUltimaReducaoMFD(ByVal cDataMovimento As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Descontos(ByVal ValorDescontos As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Arquivo is a file path sent as ANSI text. A path containing characters outside the system
    ''' code page does not reach the native side unchanged.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DownloadMF(ByVal Arquivo As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The trailing underscore continues the parameter list onto the next line. The declaration
    ''' takes five builders in the same order as the DownloadMFD wrapper further down.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_DownloadMFD(ByVal Arquivo As StringBuilder, ByVal TipoDownload As StringBuilder, ByVal ParametroInicial As StringBuilder, _
                                            ByVal ParametroFinal As StringBuilder, ByVal UsuarioECF As StringBuilder) As Short
    End Function


    ''' <summary>
    ''' The payment declarations here take two, three and four builders. They are separate exports,
    ''' so adding DescricaoFormaPagto or Parcelas means calling a different entry point rather than
    ''' supplying an optional argument.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EfetuaFormaPagamento(ByVal FormaPagamento As StringBuilder, ByVal ValorFormaPagamento As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EfetuaFormaPagamentoDescricaoForma(ByVal FormaPagamento As StringBuilder, ByVal ValorFormaPagamento As StringBuilder, ByVal DescricaoFormaPagto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EfetuaFormaPagamentoMFD(ByVal FormaPagamento As StringBuilder, ByVal ValorFormaPagamento As StringBuilder, ByVal Parcelas As StringBuilder, ByVal DescricaoFormaPagto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EfetuaRecebimentoNaoFiscalMFD(ByVal IndiceTotalizador As StringBuilder, ByVal ValorRecebimento As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Dots is ByRef and arrives as a pointer to a 16-bit integer, so the native side may also
    ''' write a value back into the caller's variable.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EspacoEntreLinhas(ByRef Dots As Short) As Short
    End Function


    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EstornoFormasPagamento(ByVal FormaOrigem As StringBuilder, ByVal FormaDestino As StringBuilder, ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_EstornoNaoFiscalVinculadoMFD(ByVal CGC As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Comando and parametros are free text, so this declaration places no restriction on what the
    ''' caller sends; the native side interprets the strings.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ExecutaComando(ByVal Comando As StringBuilder, ByVal parametros As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Differs from Elgin_ExecutaComando only by the third builder, retorno. Like every builder it
    ''' is marshaled in and out, so its capacity caps the text that can come back in it.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ExecutaLeitura(ByVal Comando As StringBuilder, ByVal parametros As StringBuilder, ByVal retorno As StringBuilder) As Short
    End Function


    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaComprovanteNaoFiscalVinculado() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaCupom(ByVal FormaPagamento As StringBuilder, ByVal AcrescimoDesconto As StringBuilder, ByVal TipoAcrescimoDesconto As StringBuilder, ByVal ValorAcrescimoDesconto As StringBuilder, ByVal ValorPago As StringBuilder, ByVal Mensagem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaCupomResumido(ByVal FormaPagamento As StringBuilder, ByVal Mensagem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechamentoDoDia() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaPortaSerial() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaRecebimentoNaoFiscalMFD(ByVal Mensagem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FechaRelatorioGerencial() As Short
    End Function

    ''' <summary>
    ''' Differs from Elgin_FlagsFiscaisStr only in taking a ByRef Short instead of a StringBuilder.
    ''' Any result therefore arrives as a number written into the caller's variable rather than as
    ''' text.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FlagsFiscais(ByRef Flag As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FlagsFiscaisStr(ByVal FlagFiscal As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Seven builders with a line continuation, matching the FormatoDadosMFD wrapper below argument
    ''' for argument. That wrapper writes all seven back after the call.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_FormatoDadosMFD(ByVal ArquivoOrigem As StringBuilder, ByVal ArquivoDestino As StringBuilder, ByVal TipoFormato As StringBuilder, ByVal TipoDownload As StringBuilder, _
                                            ByVal ParametroInicial As StringBuilder, ByVal ParametroFinal As StringBuilder, ByVal UsuarioECF As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_GeraRegistrosCAT52MFD(ByVal cArquivo As StringBuilder, ByVal cData As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' tipoPeriodo and tipoLeitura are 32-bit Integers passed by value, unlike the 16-bit Shorts
    ''' elsewhere. The native side receives four-byte copies, and the caller's variables are never
    ''' changed through them.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_GeraRFDBinario(ByVal periodoInicial As StringBuilder, ByVal periodoFinal As StringBuilder, ByVal tipoPeriodo As Integer, ByVal tipoLeitura As Integer, ByVal nomeArquivo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_GrandeTotal(ByVal GrandeTotal As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_GrandeTotalUltimaReducaoMFD(ByVal cGT As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_HabilitaDesabilitaRetornoEstendidoMFD(ByVal FlagRetorno As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_IdentificaConsumidor(ByVal CNPJ_CPF As StringBuilder, ByVal Nome As StringBuilder, ByVal Endereco As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ImprimeCheque(ByVal Banco As StringBuilder, ByVal Valor As StringBuilder, ByVal Favorecido As StringBuilder, ByVal Cidade As StringBuilder, ByVal Data As StringBuilder, ByVal Mensagem As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Adds ImpressaoVerso and Linhas after the six builders of Elgin_ImprimeCheque. Both are text,
    ''' so even Linhas is a string and not a Short.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ImprimeChequeMFD(ByVal NumeroBanco As StringBuilder, ByVal Valor As StringBuilder, ByVal Favorecido As StringBuilder, ByVal Cidade As StringBuilder, ByVal Data As StringBuilder, ByVal Mensagem As StringBuilder, ByVal ImpressaoVerso As StringBuilder, ByVal Linhas As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ImprimeConfiguracoesImpressora() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ImprimeCopiaCheque() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ImprimeDepartamentos() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_IncluiCidadeFavorecido(ByVal Cidade As StringBuilder, ByVal Favorecido As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Elgin_IniciaFechamentoCupom carries one value builder, while the two MFD forms below split
    ''' it into ValorAcrescimo and ValorDesconto. Only this first form has a String wrapper here.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_IniciaFechamentoCupom(ByVal AcrescimoDesconto As StringBuilder, ByVal TipoAcrescimoDesconto As StringBuilder, ByVal ValorAcrescimoDesconto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_IniciaFechamentoCupomMFD(ByVal AcrescimoDesconto As StringBuilder, ByVal TipoAcrescimoDesconto As StringBuilder, ByVal ValorAcrescimo As StringBuilder, ByVal ValorDesconto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_IniciaFechamentoRecebimentoNaoFiscalMFD(ByVal AcrescimoDesconto As StringBuilder, ByVal TipoAcrescimoDesconto As StringBuilder, ByVal ValorAcrescimo As StringBuilder, ByVal ValorDesconto As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Two builders are passed together, so both need the capacity for whatever text they hold
    ''' after the call, not just for the text sent in.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_InicioFimCOOsMFD(ByVal cCOOIni As StringBuilder, ByVal cCOOFim As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_InicioFimGTsMFD(ByVal cGTIni As StringBuilder, ByVal cGTFim As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_InscricaoEstadualMFD(ByVal InscricaoEstadual As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_InscricaoMunicipalMFD(ByVal InscricaoMunicipal As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeArquivoRetorno(ByVal sCupom As StringBuilder) As Short
    End Function


    ''' <summary>
    ''' indicador is passed as a pointer to a Short. Only a variable, not a literal, keeps what the
    ''' native side writes into it.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeIndicadores(ByRef indicador As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraCheque(ByVal CodigoCMC7 As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The four LeituraMemoriaFiscal declarations share one shape of three builders, and each has a
    ''' matching String wrapper below. Dates and reduction numbers are both sent as text.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraMemoriaFiscalData(ByVal DataInicial As StringBuilder, ByVal DataFinal As StringBuilder, ByVal FlagLeitura As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraMemoriaFiscalReducao(ByVal ReducaoInicial As StringBuilder, ByVal ReducaoFinal As StringBuilder, ByVal FlagLeitura As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraMemoriaFiscalSerialData(ByVal DataInicial As StringBuilder, ByVal DataFinal As StringBuilder, ByVal FlagLeitura As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraMemoriaFiscalSerialReducao(ByVal ReducaoInicial As StringBuilder, ByVal ReducaoFinal As StringBuilder, ByVal FlagLeitura As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Elgin_LeituraX and Elgin_LeituraXSerial take no arguments, so the Short return is the only
    ''' thing either gives back.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraX() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeituraXSerial() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LeNomeRelatorioGerencial(ByVal Codigo As StringBuilder, ByVal NomeRelatorio As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Linhas is ByRef, so it travels as a pointer to a 16-bit value, like Dots in
    ''' Elgin_EspacoEntreLinhas.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_LinhasEntreCupons(ByRef Linhas As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MapaResumo() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MapaResumoMFD() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MarcaModeloTipoImpressoraMFD(ByVal Marca As StringBuilder, ByVal Modelo As StringBuilder, ByVal Tipo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MinutosEmitindoDocumentosFiscaisMFD(ByVal Minutos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MinutosImprimindo(ByVal Minutos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_MinutosLigada(ByVal Minutos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ModeloImpressora(ByVal ModeloImpressora As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Mixes a ByRef Short with a builder. Each parameter is marshaled on its own, so Indice goes
    ''' as a pointer to a number while Departamento goes as an ANSI buffer.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NomeiaDepartamento(ByRef Indice As Short, ByVal Departamento As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NomeiaRelatorioGerencialMFD(ByVal Indice As StringBuilder, ByVal Descricao As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Same mix as Elgin_NomeiaDepartamento: a pointer to a Short index followed by a text builder.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NomeiaTotalizadorNaoSujeitoIcms(ByRef Indice As Short, ByVal Totalizador As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The Numero... declarations that follow each take one builder, and most have String wrappers
    ''' below. Without a wrapper, the caller must size the builder before reading a value through
    ''' it.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroCaixa(ByVal NumeroCaixa As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroCupom(ByVal NumeroCupom As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroCuponsCancelados(ByVal NumeroCancelamentos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroIntervencoes(ByVal NumeroIntervencoes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroLoja(ByVal NumeroLoja As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroOperacoesNaoFiscais(ByVal NumeroOperacoes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroReducoes(ByVal NumeroReducoes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroSerie(ByVal NumeroSerie As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroSerieCriptografado(ByVal NumeroSerie As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Both builders are marshaled in and out alike, and nothing in the declaration marks one as
    ''' input and the other as output. The caller sizes each for whatever it may hold after the
    ''' call.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroSerieDescriptografado(ByVal NumeroSerieCriptografado As StringBuilder, ByVal NumeroSerieDesCriptografado As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroSerieMemoriaMFD(ByVal NumeroSerieMFD As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_NumeroSubstituicoesProprietario(ByVal NumeroSubstituicoes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_PercentualLivreMFD(ByVal cMemoriaLivre As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Aliquota goes as text and ICMS_ISS as a pointer to a Short. A literal passed as the second
    ''' argument becomes a temporary whose written-back value is lost.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaAliquota(ByVal Aliquota As StringBuilder, ByRef ICMS_ISS As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaArredondamento() As Short
    End Function

    ''' <summary>
    ''' BaudRate is a string, so a rate such as 9600 is sent as the text "9600" and not as a number.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaBaudRate(ByVal BaudRate As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaCaracterAutenticacao(ByVal parametros As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaFormaPagamentoMFD(ByVal FormaPagto As StringBuilder, ByVal OperacaoTef As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaHorarioVerao() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaIdAplicativoMFD(ByVal NomeAplicativo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaMoedaPlural(ByVal MoedaPlural As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaMoedaSingular(ByVal MoedaSingular As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaOperador(ByVal NomeOperador As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ProgramaTruncamento() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RecebimentoNaoFiscal(ByVal IndiceTotalizador As StringBuilder, ByVal Valor As StringBuilder, ByVal FormaPagamento As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ReducaoZ(ByVal Data As StringBuilder, ByVal Hora As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ReducoesRestantesMFD(ByVal Reducoes As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RegistrosTipo60() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ReimpressaoNaoFiscalVinculadoMFD() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RelatorioGerencial(ByVal Texto As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Fourteen parameters: a ByRef Short first, then thirteen builders in fixed order. They are
    ''' matched only by position, so a caller filling them must follow this exact sequence; two
    ''' adjacent text fields swapped still compile.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RelatorioSintegraMFD(ByRef iRelatorios As Short, ByVal cArquivo As StringBuilder, ByVal cMes As StringBuilder, ByVal cAno As StringBuilder, ByVal cRazaoSocial As StringBuilder, ByVal cEndereco As StringBuilder, ByVal cNumero As StringBuilder, ByVal cComplemento As StringBuilder, ByVal cBairro As StringBuilder, ByVal cCidade As StringBuilder, ByVal cCEP As StringBuilder, ByVal cTelefone As StringBuilder, ByVal cFax As StringBuilder, ByVal cContato As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RelatorioTipo60Analitico() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RelatorioTipo60AnaliticoMFD() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RelatorioTipo60Mestre() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ResetaImpressora() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RetornoAliquotas(ByVal Aliquotas As StringBuilder) As Short
    End Function


    ''' <summary>
    ''' The only declaration here returning Integer instead of Short. Its wrapper returns that
    ''' Integer without narrowing, so a result such as 40000 reaches the caller intact instead of
    ''' overflowing a Short.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_RetornoImpressora(ByRef i As Short, ByVal ErrorMsg As StringBuilder) As Integer
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Sangria(ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_SegundaViaNaoFiscalVinculadoMFD() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_SimboloMoeda(ByVal SimboloMoeda As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' iStatus is ByRef, so any status comes back through the caller's Short variable, separately
    ''' from the function's own return value.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_StatusEstendidoMFD(ByRef iStatus As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_SubTotal(ByVal SubTotal As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_SubTotalComprovanteNaoFiscalMFD(ByVal cSubTotal As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_Suprimento(ByVal Valor As StringBuilder, ByVal FormaPagamento As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TamanhoTotalMFD(ByVal cTamanhoMFD As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TempoOperacionalMFD(ByVal TempoOperacional As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TerminaFechamentoCupom(ByVal Mensagem As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Three builders followed by seven ByRef Shorts. Every Short is passed by address, so the
    ''' caller needs seven variables; passing literals works but loses anything the native side
    ''' writes back into them.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TerminaFechamentoCupomCodigoBarrasMFD(ByVal cMensagem As StringBuilder, ByVal cTipoCodigo As StringBuilder, ByVal cCodigo As StringBuilder, ByRef iAltura As Short, ByRef iLargura As Short, ByRef iPosicaoCaracteres As Short, ByRef iFonte As Short, ByRef iMargem As Short, ByRef iCorrecaoErros As Short, ByRef iColunas As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TotalDiaTroco(ByVal TotalDiaTroco As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TotalDocTroco(ByVal TotalDocTroco As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_TotalLivreMFD(ByVal cMemoriaLivre As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_UltimoItemVendido(ByVal NumeroItem As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_UsaComprovanteNaoFiscalVinculado(ByVal Texto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_UsaRelatorioGerencialMFD(ByVal Texto As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ValorFormaPagamento(ByVal FormaPagamento As StringBuilder, ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ValorFormaPagamentoMFD(ByVal FormaPagamento As StringBuilder, ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ValorPagoUltimoCupom(ByVal ValorCupom As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ValorTotalizadorNaoFiscal(ByVal Totalizador As StringBuilder, ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_ValorTotalizadorNaoFiscalMFD(ByVal Totalizador As StringBuilder, ByVal Valor As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VendaBruta(ByVal VendaBruta As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VendaLiquida(ByVal VendaLiquida As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' CasasDecimais is a ByRef Short sitting among eight builders, so it goes as a pointer while
    ''' its neighbours go as ANSI buffers. Only this StringBuilder form of Elgin_VendeItem is
    ''' declared, so callers build and size the builders themselves.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VendeItem(ByVal Codigo As StringBuilder, ByVal Descricao As StringBuilder, ByVal Aliquota As StringBuilder, ByVal TipoQuantidade As StringBuilder, ByVal Quantidade As StringBuilder, ByRef CasasDecimais As Short, ByVal ValorUnitario As StringBuilder, ByVal TipoDesconto As StringBuilder, ByVal Desconto As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Nine builders in fixed order. The String wrapper below creates and copies back each of them,
    ''' so callers of the wrapper pass nine String variables instead.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VendeItemDepartamento(ByVal Codigo As StringBuilder, ByVal Descricao As StringBuilder, ByVal Aliquota As StringBuilder, ByVal ValorUnitario As StringBuilder, ByVal Quantidade As StringBuilder, ByVal Acrescimo As StringBuilder, ByVal Desconto As StringBuilder, ByVal IndiceDepartamento As StringBuilder, ByVal UnidadeMedida As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaAliquotasICMS(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaAliquotasIss(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaDepartamentos(ByVal Departamentos As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Elgin_VerificaEstadoGaveta returns its reading through a ByRef Short, while
    ''' Elgin_VerificaEstadoGavetaStr below takes a builder. These are two exports and two
    ''' marshaling forms.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaEstadoGaveta(ByRef EstadoGaveta As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaEstadoGavetaStr(ByVal EstadoGaveta As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' ACK, ST1 and ST2 are three separate ByRef Shorts. The MFD form adds ST3, and the Str form
    ''' takes three builders instead, so each variant needs its own kind of variables.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaEstadoImpressora(ByRef ACK As Short, ByRef ST1 As Short, ByRef ST2 As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaEstadoImpressoraMFD(ByRef ACK As Short, ByRef ST1 As Short, ByRef ST2 As Short, ByRef ST3 As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaEstadoImpressoraStr(ByVal ACK As StringBuilder, ByVal ST1 As StringBuilder, ByVal ST2 As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaFormasPagamento(ByVal Formas As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaFormasPagamentoMFD(ByVal FormasPagamento As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Like the other parameterless entry points, this one returns only a Short.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaImpressoraLigada() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaIndiceAliquotasICMS(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaIndiceAliquotasIss(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaModoOperacao(ByVal Modo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaRecebimentoNaoFiscal(ByVal Recebimentos As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaRecebimentoNaoFiscalMFD(ByVal Recebimentos As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Flag is ByRef, so the value comes back in the caller's Short variable.
    ''' Elgin_VerificaZPendente further down has the same shape.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaReducaoZAutomatica(ByRef Flag As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaRelatorioGerencialMFD(ByVal Relatorios As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaSensorPoucoPapelMFD(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaStatusCheque(ByRef StatusCheque As Short) As Short
    End Function

    ''' <summary>
    ''' Elgin_VerificaTipoImpressora returns through a Short pointer, while
    ''' Elgin_VerificaTipoImpressoraStr below fills a builder instead.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTipoImpressora(ByRef TipoImpressora As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTipoImpressoraStr(ByVal TipoImpressora As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTotalizadoresNaoFiscais(ByVal Totalizadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTotalizadoresNaoFiscaisMFD(ByVal Totalizadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTotalizadoresParciais(ByVal Totalizadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTotalizadoresParciaisMFD(ByVal Totalizadores As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaTruncamento(ByVal Flag As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VerificaZPendente(ByRef Flag As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_VersaoFirmware(ByVal VersaoFirmware As StringBuilder) As Short
    End Function


    ''' <summary>
    ''' The RFD_ exports are in the same Elgin.dll as the rest. CRZ is sent as text, and
    ''' RFD_ConvertedaMFDData below takes two date builders instead.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function RFD_ConvertedaMFD(ByVal CRZ As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function RFD_ConvertedaMFDData(ByVal DataInicial As StringBuilder, ByVal DataFinal As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The Wind_ exports from here on also come from Elgin.dll. They follow the same marshaling
    ''' rules, but several take their numeric settings ByRef where comparable Elgin_ functions pass
    ''' builders.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_AcionaGaveta() As Short
    End Function

    ''' <summary>
    ''' Modo is ByRef, unlike TipoCorte in Elgin_AcionaGuilhotinaMFD. The native side gets the
    ''' address of the caller's Short and may write through it.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_AcionaGuilhotina(ByRef Modo As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_AcionaGuilhotinaParcial(ByRef Modo As Short) As Short
    End Function

    ''' <summary>
    ''' LarguraPapel goes as a pointer to a 16-bit value, so it must fit in a Short.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_AjustaLarguraPapel(ByRef LarguraPapel As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ConfiguraCodigoBarras(ByRef Altura As Short, ByRef Largura As Short, ByRef PosicaoCaracteres As Short, ByRef Fonte As Short, ByRef Margem As Short) As Short
    End Function

    ''' <summary>
    ''' Buffer goes as ANSI text ending at its first null character, so bytes that are not
    ''' representable in the system code page do not arrive as written.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_EnviaBuffer(ByVal Buffer As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The five formatting switches are ByRef Shorts passed by address after the text buffer. Each
    ''' needs a Short variable to keep any value the native side writes.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_EnviaBufferFormatado(ByVal Buffer As StringBuilder, ByRef TipoLetra As Short, ByRef Italico As Short, ByRef Sublinhado As Short, ByRef Expandido As Short, ByRef Enfatizado As Short) As Short
    End Function

    ''' <summary>
    ''' TamanhoBuffer is passed separately from the buffer, so the caller keeps it consistent with
    ''' the text, for example 5 for a five-character command. The marshaler does not read this
    ''' count; it sizes the native buffer from the builder itself.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_EnviaComando(ByVal Buffer As StringBuilder, ByRef TamanhoBuffer As Short) As Short
    End Function

    ''' <summary>
    ''' NomeArquivo is an ANSI path, so a bitmap path with characters outside the system code page
    ''' will not reach the native side unchanged.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeBitmap(ByVal NomeArquivo As StringBuilder, ByRef Modo As Short) As Short
    End Function

    ''' <summary>
    ''' EscalaX, EscalaY and Angulo are ByRef Shorts, so each must fit in -32768 to 32767; an angle
    ''' of 90 passes as a 16-bit value through a pointer.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeBmpEspecial(ByVal NomeArquivo As StringBuilder, ByRef EscalaX As Short, ByRef EscalaY As Short, ByRef Angulo As Short) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasCODABAR(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasCODE128(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasCODE39(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasCODE93(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasEAN13(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasEAN8(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasISBN(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasITF(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasMSI(ByVal Codigo As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Four ByRef Shorts come before the code builder, which is the reverse of the barcode calls
    ''' that take only text. Argument order therefore differs from the single-builder
    ''' Wind_ImprimeCodigoBarras declarations around it.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasPDF417(ByRef NivelCorrecaoErros As Short, ByRef Altura As Short, ByRef Largura As Short, ByRef Colunas As Short, ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasPLESSEY(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasUPCA(ByVal Codigo As StringBuilder) As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_ImprimeCodigoBarrasUPCE(ByVal Codigo As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' The three Wind_Verifica declarations take nothing and report only through their Short
    ''' return.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_VerificaEstadoGaveta() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_VerificaFimPapel() As Short
    End Function

    <DllImport("Elgin.dll")> _
    Public Shared Function Wind_VerificaPoucoPapel() As Short
    End Function

    ''' <summary>
    ''' Nine builders split across three lines by continuations, in fixed positional order. The
    ''' aliquot values are text like every other amount here.
    ''' </summary>
    <DllImport("Elgin.dll")> _
    Public Shared Function Elgin_GeraRegistrosSpedMFD(ByVal sArquivoMFD As StringBuilder, ByVal sArquivoTXT As StringBuilder, ByVal sDataInicial As StringBuilder, _
             ByVal sDataFinal As StringBuilder, ByVal sPerfil As StringBuilder, ByVal sCFOP As StringBuilder, ByVal sCODOBSFiscal As StringBuilder, _
             ByVal AliqPIS As StringBuilder, ByVal sAliqCOFINS As StringBuilder) As Short
    End Function

    ''' <summary>
    ''' Lets callers pass String variables. Each String is copied into a new StringBuilder whose
    ''' capacity is the larger of the string's length and 16, so the input text also decides how
    ''' much the native side can write back; a caller expecting a longer result pads the string
    ''' first, for example with Space(30). A Nothing argument becomes an empty builder.
    ''' </summary>
    Public Shared Function Elgin_AbreComprovanteNaoFiscalVinculado(ByRef FormaPagamento As String, ByRef Valor As String, ByRef NumeroCupom As String) As Short
        ' Holds the native Short widened to Integer. CShort narrows it back at the end without
        ' overflow, because the value started as a Short; for example, -1 stays -1.
        Dim resultado As Integer
        Dim sbFormaPagamento As New StringBuilder(FormaPagamento)
        Dim sbValor As New StringBuilder(Valor)
        Dim sbNumeroCupom As New StringBuilder(NumeroCupom)
        ' The arguments here are StringBuilder objects, so overload resolution binds this call to
        ' the DllImport declaration and not back to this wrapper; if they were Strings, the
        ' wrapper would call itself.
        resultado = Elgin_AbreComprovanteNaoFiscalVinculado(sbFormaPagamento, sbValor, sbNumeroCupom)
        ' All three strings are overwritten, including ones the caller may have meant only as
        ' input. Each receives the builder's text after the call, which is cut at the first null
        ' character the native side left.
        FormaPagamento = sbFormaPagamento.ToString()
        Valor = sbValor.ToString()
        NumeroCupom = sbNumeroCupom.ToString()
        ' Returns the native code unchanged in value, so the caller checks it exactly as it would
        ' the declaration's result.
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Follows the same copy, call and copy-back steps as the wrapper above. CGC, Nome and Endereco
    ''' are all replaced by the builders' contents afterwards.
    ''' </summary>
    Public Shared Function Elgin_AbreCupomMFD(ByRef CGC As String, ByRef Nome As String, ByRef Endereco As String) As Short
        Dim resultado As Integer
        Dim sbCGC As New StringBuilder(CGC)
        Dim sbNome As New StringBuilder(Nome)
        Dim sbEndereco As New StringBuilder(Endereco)
        resultado = Elgin_AbreCupomMFD(sbCGC, sbNome, sbEndereco)
        CGC = sbCGC.ToString()
        Nome = sbNome.ToString()
        Endereco = sbEndereco.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Indice is a String here as well, so the caller formats the number; a reply longer than the
    ''' input or 16 characters cannot come back.
    ''' </summary>
    Public Shared Function Elgin_AbreRelatorioGerencialMFD(ByRef Indice As String) As Short
        Dim resultado As Integer
        Dim sbIndice As New StringBuilder(Indice)
        resultado = Elgin_AbreRelatorioGerencialMFD(sbIndice)
        Indice = sbIndice.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' NumeroItem is rewritten after the call, so passing a literal such as "5" works, but VB then
    ''' assigns the result to a temporary that the caller cannot see.
    ''' </summary>
    Public Shared Function Elgin_CancelaItemGenerico(ByRef NumeroItem As String) As Short
        Dim resultado As Integer
        Dim sbNumeroItem As New StringBuilder(NumeroItem)
        resultado = Elgin_CancelaItemGenerico(sbNumeroItem)
        NumeroItem = sbNumeroItem.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' To read a value, the caller passes a String at least as long as the expected text. For
    ''' example, a 20-character reply needs a 20-character input string, because only 16 characters
    ''' are guaranteed otherwise.
    ''' </summary>
    Public Shared Function Elgin_Cancelamentos(ByRef ValorCancelamentos As String) As Short
        Dim resultado As Integer
        Dim sbValorCancelamentos As New StringBuilder(ValorCancelamentos)
        resultado = Elgin_Cancelamentos(sbValorCancelamentos)
        ValorCancelamentos = sbValorCancelamentos.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Two strings go in and both come back; each has its own capacity, set from its own input
    ''' length.
    ''' </summary>
    Public Shared Function Elgin_CGC_IE(ByRef CGC As String, ByRef IE As String) As Short
        Dim resultado As Integer
        Dim sbCGC As New StringBuilder(CGC)
        Dim sbIE As New StringBuilder(IE)
        resultado = Elgin_CGC_IE(sbCGC, sbIE)
        CGC = sbCGC.ToString()
        IE = sbIE.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_ContadorComprovantesCreditoMFD(ByRef Comprovantes As String) As Short
        Dim resultado As Integer
        Dim sbComprovantes As New StringBuilder(Comprovantes)
        resultado = Elgin_ContadorComprovantesCreditoMFD(sbComprovantes)
        Comprovantes = sbComprovantes.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_ContadorCupomFiscalMFD(ByRef CuponsEmitidos As String) As Short
        Dim resultado As Integer
        Dim sbCuponsEmitidos As New StringBuilder(CuponsEmitidos)
        resultado = Elgin_ContadorCupomFiscalMFD(sbCuponsEmitidos)
        CuponsEmitidos = sbCuponsEmitidos.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_ContadorRelatoriosGerenciaisMFD(ByRef Relatorios As String) As Short
        Dim resultado As Integer
        Dim sbRelatorios As New StringBuilder(Relatorios)
        resultado = Elgin_ContadorRelatoriosGerenciaisMFD(sbRelatorios)
        Relatorios = sbRelatorios.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Calls the Elgin.dll declaration, while the MFD wrapper just below goes through the
    ''' Elgin7.dll one. The two wrappers load different files.
    ''' </summary>
    Public Shared Function Elgin_DadosUltimaReducao(ByRef DadosReducao As String) As Short
        Dim resultado As Integer
        Dim sbDadosReducao As New StringBuilder(DadosReducao)
        resultado = Elgin_DadosUltimaReducao(sbDadosReducao)
        DadosReducao = sbDadosReducao.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' The Elgin7.dll file must be present for this wrapper to work, even if every other call in
    ''' the class succeeds.
    ''' </summary>
    Public Shared Function Elgin_DadosUltimaReducaoMFD(ByRef DadosReducao As String) As Short
        Dim resultado As Integer
        Dim sbDadosReducao As New StringBuilder(DadosReducao)
        resultado = Elgin_DadosUltimaReducaoMFD(sbDadosReducao)
        DadosReducao = sbDadosReducao.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Data and Hora are sized independently, so each input string sets the room for its own reply.
    ''' </summary>
    Public Shared Function Elgin_DataHoraImpressora(ByRef Data As String, ByRef Hora As String) As Short
        Dim resultado As Integer
        Dim sbData As New StringBuilder(Data)
        Dim sbHora As New StringBuilder(Hora)
        resultado = Elgin_DataHoraImpressora(sbData, sbHora)
        Data = sbData.ToString()
        Hora = sbHora.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_DataHoraReducao(ByRef Data As String, ByRef Hora As String) As Short
        Dim resultado As Integer
        Dim sbData As New StringBuilder(Data)
        Dim sbHora As New StringBuilder(Hora)
        resultado = Elgin_DataHoraReducao(sbData, sbHora)
        Data = sbData.ToString()
        Hora = sbHora.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_DataHoraSoftwareBasico(ByRef DataSW As String, ByRef HoraSW As String) As Short
        Dim resultado As Integer
        Dim sbDataSW As New StringBuilder(DataSW)
        Dim sbHoraSW As New StringBuilder(HoraSW)
        resultado = Elgin_DataHoraSoftwareBasico(sbDataSW, sbHoraSW)
        DataSW = sbDataSW.ToString()
        HoraSW = sbHoraSW.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_DataMovimento(ByRef Data As String) As Short
        Dim resultado As Integer
        Dim sbData As New StringBuilder(Data)
        resultado = Elgin_DataMovimento(sbData)
        Data = sbData.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Every parameter is ByRef, so each of the five arguments is replaced after the call.
    ''' Arguments that are literals or expressions go through VB temporaries, and their written-back
    ''' values are dropped.
    ''' </summary>
    Public Shared Function Elgin_DownloadMFD(ByRef Arquivo As String, ByRef TipoDownload As String, ByRef ParametroInicial As String, ByRef ParametroFinal As String, ByRef UsuarioECF As String) As Short
        Dim resultado As Integer
        Dim sbArquivo As New StringBuilder(Arquivo)
        Dim sbTipoDownload As New StringBuilder(TipoDownload)
        Dim sbParametroInicial As New StringBuilder(ParametroInicial)
        Dim sbParametroFinal As New StringBuilder(ParametroFinal)
        Dim sbUsuarioECF As New StringBuilder(UsuarioECF)
        resultado = Elgin_DownloadMFD(sbArquivo, sbTipoDownload, sbParametroInicial, sbParametroFinal, sbUsuarioECF)
        Arquivo = sbArquivo.ToString()
        TipoDownload = sbTipoDownload.ToString()
        ParametroInicial = sbParametroInicial.ToString()
        ParametroFinal = sbParametroFinal.ToString()
        UsuarioECF = sbUsuarioECF.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_EfetuaFormaPagamento(ByRef FormaPagamento As String, ByRef ValorFormaPagamento As String) As Short
        Dim resultado As Integer
        Dim sbFormaPagamento As New StringBuilder(FormaPagamento)
        Dim sbValorFormaPagamento As New StringBuilder(ValorFormaPagamento)
        resultado = Elgin_EfetuaFormaPagamento(sbFormaPagamento, sbValorFormaPagamento)
        FormaPagamento = sbFormaPagamento.ToString()
        ValorFormaPagamento = sbValorFormaPagamento.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_EstornoNaoFiscalVinculadoMFD(ByRef CGC As String, ByRef Nome As String, ByRef Endereco As String) As Short
        Dim resultado As Integer
        Dim sbCGC As New StringBuilder(CGC)
        Dim sbNome As New StringBuilder(Nome)
        Dim sbEndereco As New StringBuilder(Endereco)
        resultado = Elgin_EstornoNaoFiscalVinculadoMFD(sbCGC, sbNome, sbEndereco)
        CGC = sbCGC.ToString()
        Nome = sbNome.ToString()
        Endereco = sbEndereco.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Seven builders are created, passed in declaration order and copied back in the same order;
    ''' adding a parameter means changing all three places to keep positions aligned.
    ''' </summary>
    Public Shared Function Elgin_FormatoDadosMFD(ByRef ArquivoOrigem As String, ByRef ArquivoDestino As String, ByRef TipoFormato As String, ByRef TipoDownload As String, ByRef ParametroInicial As String, ByRef ParametroFinal As String, ByRef UsuarioECF As String) As Short
        Dim resultado As Integer
        Dim sbArquivoOrigem As New StringBuilder(ArquivoOrigem)
        Dim sbArquivoDestino As New StringBuilder(ArquivoDestino)
        Dim sbTipoFormato As New StringBuilder(TipoFormato)
        Dim sbTipoDownload As New StringBuilder(TipoDownload)
        Dim sbParametroInicial As New StringBuilder(ParametroInicial)
        Dim sbParametroFinal As New StringBuilder(ParametroFinal)
        Dim sbUsuarioECF As New StringBuilder(UsuarioECF)
        resultado = Elgin_FormatoDadosMFD(sbArquivoOrigem, sbArquivoDestino, sbTipoFormato, sbTipoDownload, sbParametroInicial, sbParametroFinal, sbUsuarioECF)
        ArquivoOrigem = sbArquivoOrigem.ToString()
        ArquivoDestino = sbArquivoDestino.ToString()
        TipoFormato = sbTipoFormato.ToString()
        TipoDownload = sbTipoDownload.ToString()
        ParametroInicial = sbParametroInicial.ToString()
        ParametroFinal = sbParametroFinal.ToString()
        UsuarioECF = sbUsuarioECF.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_GeraRegistrosCAT52MFD(ByRef cArquivo As String, ByRef cData As String) As Short
        Dim resultado As Integer
        Dim sbArquivo As New StringBuilder(cArquivo)
        Dim sbData As New StringBuilder(cData)
        resultado = Elgin_GeraRegistrosCAT52MFD(sbArquivo, sbData)
        cArquivo = sbArquivo.ToString()
        cData = sbData.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' tipoPeriodo and tipoLeitura are ByRef in this wrapper, but the declaration takes them by
    ''' value. The caller's Integers are only read, and only the three strings can change.
    ''' </summary>
    Public Shared Function Elgin_GeraRFDBinario(ByRef periodoInicial As String, ByRef periodoFinal As String, ByRef tipoPeriodo As Integer, ByRef tipoLeitura As Integer, ByRef nomeArquivo As String) As Short
        Dim resultado As Integer
        Dim sbPeriodoInicial As New StringBuilder(periodoInicial)
        Dim sbPeriodoFinal As New StringBuilder(periodoFinal)
        Dim sbNomeArquivo As New StringBuilder(nomeArquivo)
        ' The Integers are handed over as copies, so whatever the native side does with them never
        ' reaches the wrapper's ByRef parameters.
        resultado = Elgin_GeraRFDBinario(sbPeriodoInicial, sbPeriodoFinal, tipoPeriodo, tipoLeitura, sbNomeArquivo)
        periodoInicial = sbPeriodoInicial.ToString()
        periodoFinal = sbPeriodoFinal.ToString()
        nomeArquivo = sbNomeArquivo.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' The grand total comes back as text in the string the caller passed; it is not parsed into a
    ''' number here.
    ''' </summary>
    Public Shared Function Elgin_GrandeTotal(ByRef GrandeTotal As String) As Short
        Dim resultado As Integer
        Dim sbGrandeTotal As New StringBuilder(GrandeTotal)
        resultado = Elgin_GrandeTotal(sbGrandeTotal)
        GrandeTotal = sbGrandeTotal.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_IniciaFechamentoCupom(ByRef AcrescimoDesconto As String, ByRef TipoAcrescimoDesconto As String, ByRef ValorAcrescimoDesconto As String) As Short
        Dim resultado As Integer
        Dim sbAcrescimoDesconto As New StringBuilder(AcrescimoDesconto)
        Dim sbTipoAcrescimoDesconto As New StringBuilder(TipoAcrescimoDesconto)
        Dim sbValorAcrescimoDesconto As New StringBuilder(ValorAcrescimoDesconto)
        resultado = Elgin_IniciaFechamentoCupom(sbAcrescimoDesconto, sbTipoAcrescimoDesconto, sbValorAcrescimoDesconto)
        AcrescimoDesconto = sbAcrescimoDesconto.ToString()
        TipoAcrescimoDesconto = sbTipoAcrescimoDesconto.ToString()
        ValorAcrescimoDesconto = sbValorAcrescimoDesconto.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' The four memory-reading wrappers from here on share one pattern of three strings in, three
    ''' strings out and the Short code returned.
    ''' </summary>
    Public Shared Function Elgin_LeituraMemoriaFiscalData(ByRef DataInicial As String, ByRef DataFinal As String, ByRef FlagLeitura As String) As Short
        Dim resultado As Integer
        Dim sbDataInicial As New StringBuilder(DataInicial)
        Dim sbDataFinal As New StringBuilder(DataFinal)
        Dim sbFlagLeitura As New StringBuilder(FlagLeitura)
        resultado = Elgin_LeituraMemoriaFiscalData(sbDataInicial, sbDataFinal, sbFlagLeitura)
        DataInicial = sbDataInicial.ToString()
        DataFinal = sbDataFinal.ToString()
        FlagLeitura = sbFlagLeitura.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_LeituraMemoriaFiscalReducao(ByRef ReducaoInicial As String, ByRef ReducaoFinal As String, ByRef FlagLeitura As String) As Short
        Dim resultado As Integer
        Dim sbReducaoInicial As New StringBuilder(ReducaoInicial)
        Dim sbReducaoFinal As New StringBuilder(ReducaoFinal)
        Dim sbFlagLeitura As New StringBuilder(FlagLeitura)
        resultado = Elgin_LeituraMemoriaFiscalReducao(sbReducaoInicial, sbReducaoFinal, sbFlagLeitura)
        ReducaoInicial = sbReducaoInicial.ToString()
        ReducaoFinal = sbReducaoFinal.ToString()
        FlagLeitura = sbFlagLeitura.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_LeituraMemoriaFiscalSerialData(ByRef DataInicial As String, ByRef DataFinal As String, ByRef FlagLeitura As String) As Short
        Dim resultado As Integer
        Dim sbDataInicial As New StringBuilder(DataInicial)
        Dim sbDataFinal As New StringBuilder(DataFinal)
        Dim sbFlagLeitura As New StringBuilder(FlagLeitura)
        resultado = Elgin_LeituraMemoriaFiscalSerialData(sbDataInicial, sbDataFinal, sbFlagLeitura)
        DataInicial = sbDataInicial.ToString()
        DataFinal = sbDataFinal.ToString()
        FlagLeitura = sbFlagLeitura.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_LeituraMemoriaFiscalSerialReducao(ByRef ReducaoInicial As String, ByRef ReducaoFinal As String, ByRef FlagLeitura As String) As Short
        Dim resultado As Integer
        Dim sbReducaoInicial As New StringBuilder(ReducaoInicial)
        Dim sbReducaoFinal As New StringBuilder(ReducaoFinal)
        Dim sbFlagLeitura As New StringBuilder(FlagLeitura)
        resultado = Elgin_LeituraMemoriaFiscalSerialReducao(sbReducaoInicial, sbReducaoFinal, sbFlagLeitura)
        ReducaoInicial = sbReducaoInicial.ToString()
        ReducaoFinal = sbReducaoFinal.ToString()
        FlagLeitura = sbFlagLeitura.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Marca, Modelo and Tipo are all output-sized by their inputs, so short placeholder strings
    ''' limit each field to 16 characters.
    ''' </summary>
    Public Shared Function Elgin_MarcaModeloTipoImpressoraMFD(ByRef Marca As String, ByRef Modelo As String, ByRef Tipo As String) As Short
        Dim resultado As Integer
        Dim sbMarca As New StringBuilder(Marca)
        Dim sbModelo As New StringBuilder(Modelo)
        Dim sbTipo As New StringBuilder(Tipo)
        resultado = Elgin_MarcaModeloTipoImpressoraMFD(sbMarca, sbModelo, sbTipo)
        Marca = sbMarca.ToString()
        Modelo = sbModelo.ToString()
        Tipo = sbTipo.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NomeiaRelatorioGerencialMFD(ByRef Indice As String, ByRef Descricao As String) As Short
        Dim resultado As Integer
        Dim sbIndice As New StringBuilder(Indice)
        Dim sbDescricao As New StringBuilder(Descricao)
        resultado = Elgin_NomeiaRelatorioGerencialMFD(sbIndice, sbDescricao)
        Indice = sbIndice.ToString()
        Descricao = sbDescricao.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NumeroCaixa(ByRef NumeroCaixa As String) As Short
        Dim resultado As Integer
        Dim sbNumeroCaixa As New StringBuilder(NumeroCaixa)
        resultado = Elgin_NumeroCaixa(sbNumeroCaixa)
        NumeroCaixa = sbNumeroCaixa.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Like the other single-value readers, it replaces NumeroCupom with whatever text the native
    ''' side left in the buffer.
    ''' </summary>
    Public Shared Function Elgin_NumeroCupom(ByRef NumeroCupom As String) As Short
        Dim resultado As Integer
        Dim sbNumeroCupom As New StringBuilder(NumeroCupom)
        resultado = Elgin_NumeroCupom(sbNumeroCupom)
        NumeroCupom = sbNumeroCupom.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NumeroOperacoesNaoFiscais(ByRef NumeroOperacoes As String) As Short
        Dim resultado As Integer
        Dim sbNumeroOperacoes As New StringBuilder(NumeroOperacoes)
        resultado = Elgin_NumeroOperacoesNaoFiscais(sbNumeroOperacoes)
        NumeroOperacoes = sbNumeroOperacoes.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NumeroReducoes(ByRef NumeroReducoes As String) As Short
        Dim resultado As Integer
        Dim sbNumeroReducoes As New StringBuilder(NumeroReducoes)
        resultado = Elgin_NumeroReducoes(sbNumeroReducoes)
        NumeroReducoes = sbNumeroReducoes.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NumeroSerie(ByRef NumeroSerie As String) As Short
        Dim resultado As Integer
        Dim sbNumeroSerie As New StringBuilder(NumeroSerie)
        resultado = Elgin_NumeroSerie(sbNumeroSerie)
        NumeroSerie = sbNumeroSerie.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_NumeroSubstituicoesProprietario(ByRef NumeroSubstituicoes As String) As Short
        Dim resultado As Integer
        Dim sbNumeroSubstituicoes As New StringBuilder(NumeroSubstituicoes)
        resultado = Elgin_NumeroSubstituicoesProprietario(sbNumeroSubstituicoes)
        NumeroSubstituicoes = sbNumeroSubstituicoes.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_ProgramaIdAplicativoMFD(ByRef NomeAplicativo As String) As Short
        Dim resultado As Integer
        Dim sbNomeAplicativo As New StringBuilder(NomeAplicativo)
        resultado = Elgin_ProgramaIdAplicativoMFD(sbNomeAplicativo)
        NomeAplicativo = sbNomeAplicativo.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' IndiceTotalizador, Valor and FormaPagamento are all text, and all three are rewritten after
    ''' the call.
    ''' </summary>
    Public Shared Function Elgin_RecebimentoNaoFiscal(ByRef IndiceTotalizador As String, ByRef Valor As String, ByRef FormaPagamento As String) As Short
        Dim resultado As Integer
        Dim sbIndiceTotalizador As New StringBuilder(IndiceTotalizador)
        Dim sbValor As New StringBuilder(Valor)
        Dim sbFormaPagamento As New StringBuilder(FormaPagamento)
        resultado = Elgin_RecebimentoNaoFiscal(sbIndiceTotalizador, sbValor, sbFormaPagamento)
        IndiceTotalizador = sbIndiceTotalizador.ToString()
        Valor = sbValor.ToString()
        FormaPagamento = sbFormaPagamento.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Data and Hora are passed as strings and copied back, so any text the native side writes into
    ''' either buffer replaces the caller's value.
    ''' </summary>
    Public Shared Function Elgin_ReducaoZ(ByRef Data As String, ByRef Hora As String) As Short
        Dim resultado As Integer
        Dim sbData As New StringBuilder(Data)
        Dim sbHora As New StringBuilder(Hora)
        resultado = Elgin_ReducaoZ(sbData, sbHora)
        Data = sbData.ToString()
        Hora = sbHora.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_RelatorioGerencial(ByRef Texto As String) As Short
        Dim resultado As Integer
        Dim sbTexto As New StringBuilder(Texto)
        resultado = Elgin_RelatorioGerencial(sbTexto)
        Texto = sbTexto.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_RetornoAliquotas(ByRef Aliquotas As String) As Short
        Dim resultado As Integer
        Dim sbAliquotas As New StringBuilder(Aliquotas)
        resultado = Elgin_RetornoAliquotas(sbAliquotas)
        Aliquotas = sbAliquotas.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Unlike the other wrappers, this one keeps the Integer return and passes i straight through
    ''' its own ByRef parameter, so a value the native side writes lands directly in the caller's
    ''' variable.
    ''' </summary>
    Public Shared Function Elgin_RetornoImpressora(ByRef i As Short, ByRef ErrorMsg As String) As Integer
        Dim resultado As Integer
        Dim sbErrorMsg As New StringBuilder(ErrorMsg)
        ' Arguments are a Short variable and a StringBuilder, which matches only the DllImport
        ' signature, so this does not call the wrapper again.
        resultado = Elgin_RetornoImpressora(i, sbErrorMsg)
        ErrorMsg = sbErrorMsg.ToString()
        ' No CShort here: the Integer is returned as received, so values beyond the Short range
        ' are not narrowed.
        Return resultado
    End Function

    Public Shared Function Elgin_Sangria(ByRef Valor As String) As Short
        Dim resultado As Integer
        Dim sbValor As New StringBuilder(Valor)
        resultado = Elgin_Sangria(sbValor)
        Valor = sbValor.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_SubTotal(ByRef SubTotal As String) As Short
        Dim resultado As Integer
        Dim sbSubTotal As New StringBuilder(SubTotal)
        resultado = Elgin_SubTotal(sbSubTotal)
        SubTotal = sbSubTotal.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Valor and FormaPagamento each get their own builder, copied back in the same order they were
    ''' passed.
    ''' </summary>
    Public Shared Function Elgin_Suprimento(ByRef Valor As String, ByRef FormaPagamento As String) As Short
        Dim resultado As Integer
        Dim sbValor As New StringBuilder(Valor)
        Dim sbFormaPagamento As New StringBuilder(FormaPagamento)
        resultado = Elgin_Suprimento(sbValor, sbFormaPagamento)
        Valor = sbValor.ToString()
        FormaPagamento = sbFormaPagamento.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Mensagem is replaced by the buffer's text after the call, even though the caller typically
    ''' supplies it as input.
    ''' </summary>
    Public Shared Function Elgin_TerminaFechamentoCupom(ByRef Mensagem As String) As Short
        Dim resultado As Integer
        Dim sbMensagem As New StringBuilder(Mensagem)
        resultado = Elgin_TerminaFechamentoCupom(sbMensagem)
        Mensagem = sbMensagem.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_UltimoItemVendido(ByRef NumeroItem As String) As Short
        Dim resultado As Integer
        Dim sbNumeroItem As New StringBuilder(NumeroItem)
        resultado = Elgin_UltimoItemVendido(sbNumeroItem)
        NumeroItem = sbNumeroItem.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_UsaComprovanteNaoFiscalVinculado(ByRef Texto As String) As Short
        Dim resultado As Integer
        Dim sbTexto As New StringBuilder(Texto)
        resultado = Elgin_UsaComprovanteNaoFiscalVinculado(sbTexto)
        Texto = sbTexto.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_VendaBruta(ByRef VendaBruta As String) As Short
        Dim resultado As Integer
        Dim sbVendaBruta As New StringBuilder(VendaBruta)
        resultado = Elgin_VendaBruta(sbVendaBruta)
        VendaBruta = sbVendaBruta.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Nine Strings map one-to-one onto nine builders in declaration order, and all nine are
    ''' written back, including Codigo and Descricao.
    ''' </summary>
    Public Shared Function Elgin_VendeItemDepartamento(ByRef Codigo As String, ByRef Descricao As String, ByRef Aliquota As String, ByRef ValorUnitario As String, ByRef Quantidade As String, ByRef Acrescimo As String, ByRef Desconto As String, ByRef IndiceDepartamento As String, ByRef UnidadeMedida As String) As Short
        Dim resultado As Integer
        Dim sbCodigo As New StringBuilder(Codigo)
        Dim sbDescricao As New StringBuilder(Descricao)
        Dim sbAliquota As New StringBuilder(Aliquota)
        Dim sbValorUnitario As New StringBuilder(ValorUnitario)
        Dim sbQuantidade As New StringBuilder(Quantidade)
        Dim sbAcrescimo As New StringBuilder(Acrescimo)
        Dim sbDesconto As New StringBuilder(Desconto)
        Dim sbIndiceDepartamento As New StringBuilder(IndiceDepartamento)
        Dim sbUnidadeMedida As New StringBuilder(UnidadeMedida)
        ' Every argument is a StringBuilder, so this resolves to the nine-builder DllImport and
        ' not to this wrapper.
        resultado = Elgin_VendeItemDepartamento(sbCodigo, sbDescricao, sbAliquota, sbValorUnitario, sbQuantidade, sbAcrescimo, sbDesconto, sbIndiceDepartamento, sbUnidadeMedida)
        Codigo = sbCodigo.ToString()
        Descricao = sbDescricao.ToString()
        Aliquota = sbAliquota.ToString()
        ValorUnitario = sbValorUnitario.ToString()
        Quantidade = sbQuantidade.ToString()
        Acrescimo = sbAcrescimo.ToString()
        Desconto = sbDesconto.ToString()
        IndiceDepartamento = sbIndiceDepartamento.ToString()
        UnidadeMedida = sbUnidadeMedida.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Flag is both the input text and the output buffer, so its length sets the room for the
    ''' reply.
    ''' </summary>
    Public Shared Function Elgin_VerificaIndiceAliquotasIss(ByRef Flag As String) As Short
        Dim resultado As Integer
        Dim sbFlag As New StringBuilder(Flag)
        resultado = Elgin_VerificaIndiceAliquotasIss(sbFlag)
        Flag = sbFlag.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_VerificaRelatorioGerencialMFD(ByRef Relatorios As String) As Short
        Dim resultado As Integer
        Dim sbRelatorios As New StringBuilder(Relatorios)
        resultado = Elgin_VerificaRelatorioGerencialMFD(sbRelatorios)
        Relatorios = sbRelatorios.ToString()
        Return CShort(resultado)
    End Function

    Public Shared Function Elgin_VersaoFirmware(ByRef VersaoFirmware As String) As Short
        Dim resultado As Integer
        Dim sbVersaoFirmware As New StringBuilder(VersaoFirmware)
        resultado = Elgin_VersaoFirmware(sbVersaoFirmware)
        VersaoFirmware = sbVersaoFirmware.ToString()
        Return CShort(resultado)
    End Function

    ''' <summary>
    ''' Two date strings go in and are written back unchanged in form to the caller's variables,
    ''' holding whatever the native side left in them.
    ''' </summary>
    Public Shared Function RFD_ConvertedaMFDData(ByRef DataInicial As String, ByRef DataFinal As String) As Short
        Dim resultado As Integer
        Dim sbDataInicial As New StringBuilder(DataInicial)
        Dim sbDataFinal As New StringBuilder(DataFinal)
        resultado = RFD_ConvertedaMFDData(sbDataInicial, sbDataFinal)
        DataInicial = sbDataInicial.ToString()
        DataFinal = sbDataFinal.ToString()
        ' The native Short status is returned after its round trip through Integer, with its value
        ' unchanged.
        Return CShort(resultado)
    End Function

End Class
