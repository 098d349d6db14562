' Wraps calls to the Daruma ECF library for a point-of-sale program. It covers reading and
' registering managerial report names, opening a report, querying counters, the subtotal, firmware
' and model, checking printer status, downloading a memory file, and issuing non-fiscal receipts
' and cash supplies. Most functions clear shared state with frmClear, put the library's code in
' the shared iRet and, when that code is not 1, call DarumaRetornoECF and let ErroLeve choose
' between True and False. Text results are left in the shared DarumaRetornoTexto.
' DarumaCarregaRelatorioGerencialECF drives DarumaVerificaRelatorioGerencialECF, which registers
' missing names through DarumaNomeiaRelatorioGerencial and writes each name's index to ECF.ini,
' where DarumaAbreRelatorioGerencialECF later looks it up.
#Region "Imports"
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Globalization.CultureInfo

Imports System

Imports System.Data.SqlClient

Imports Microsoft


Imports ClassesMisterChefNet
#End Region

Partial Module DARUMA32

#Region "Módulo com funções de atendimento ao ECF Daruma 2100 e Daruma 320"



    '----------------------------------------------------------------------------------
#Region "Objetos Daruma"

#End Region

    ''' <summary>
    ''' Makes sure each managerial report name exists in the device and records its index in
    ''' ECF.ini. Any early Exit Function that leaves the return value unset, and the Catch path,
    ''' return False, because that is the Boolean default.
    ''' </summary>
    Public Function DarumaCarregaRelatorioGerencialECF() As Boolean
        Dim RetornoDaruma As String

        Try

            'Limpa conteudo do objeto
            frmClear(-1)

            Dim oRelGerencial As ClassesMisterChefNet.claRelGerencial
            Dim RPs As claRelGerencialProperty

            Dim InfReducaoZ As Integer = 0

            ' The list of report names is read once into this 500-character buffer. Each check
            ' below searches it for a name.
            RetornoDaruma = Space(500)

            'Inicia o objeto
            oRelGerencial = New ClassesMisterChefNet.claRelGerencial
            RPs = New claRelGerencialProperty

            iRet = 0 'Limpa Erro
            iRet = rLerRG_ECF_Daruma(RetornoDaruma)

            ' A failed read stops the whole run before any name is checked. ErroLeve alone decides
            ' whether the caller sees success.
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaCarregaRelatorioGerencialECF = True
                    Exit Function
                Else
                    DarumaCarregaRelatorioGerencialECF = False
                    Exit Function
                End If
            End If

            'Carrega o objeto com os dados do banco.
            RPs = oRelGerencial.GetDados
            'Verifica se o objeto é null
            If RPs Is Nothing Then
                RPs = New claRelGerencialProperty
            End If

            ' Outside the state "AL" every name below is checked, whatever its flag. Inside "AL"
            ' only the names whose flag is set are checked. The first name that fails stops the
            ' sequence, so later names are not registered or indexed.
            If RPs.RegVenda Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Reg. de Venda") Then
                    Exit Function
                End If
            End If

            If RPs.MesasAberto Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Mesas em Aberto") Then
                    Exit Function
                End If
            End If

            If RPs.TransfMesa Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Transf. de Mesa") Then
                    Exit Function
                End If
            End If

            If RPs.ConfMesa Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Confer. de Mesa") Then
                    Exit Function
                End If
            End If

            ' This name has no flag and is checked in every state.
            If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Ident. PAF-ECF") Then
                Exit Function
            End If

            If RPs.FechCaixa Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Fech. de Caixa") Then
                    Exit Function
                End If
            End If

            If RPs.ContraVale Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Contra-Vale") Then
                    Exit Function
                End If
            End If

            If RPs.ContaAssinada Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Conta Assinada") Then
                    Exit Function
                End If
            End If

            If RPs.CredAssinada Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Cred. Assinada") Then
                    Exit Function
                End If
            End If

            If RPs.MeiosPagto Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Meios de Pagto") Then
                    Exit Function
                End If
            End If

            If RPs.CompPagto Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Comp. de Pagto") Then
                    Exit Function
                End If
            End If

            If RPs.DocsEmergen Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Docs. Emergen.") Then
                    Exit Function
                End If
            End If

            If RPs.AdmTef Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "ADM. TEF") Then
                    Exit Function
                End If
            End If

            If RPs.Cancelamentos Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Cancelamentos") Then
                    Exit Function
                End If
            End If

            If RPs.Gerenciais Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Gerenciais") Then
                    Exit Function
                End If
            End If

            If RPs.Informativos Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Informativos") Then
                    Exit Function
                End If
            End If

            If RPs.Producao Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Producao") Then
                    Exit Function
                End If
            End If

            ' "Conf. Cta Clien" is exactly 15 characters, so the 15-character cut in
            ' DarumaNomeiaRelatorioGerencial leaves it whole.
            If RPs.ConfClien Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Conf. Cta Clien") Then
                    Exit Function
                End If
            End If

            If RPs.PedidoVenda Or Not (Configuracoes.Config.ConfigEstado = "AL") Then
                If Not DarumaVerificaRelatorioGerencialECF(RetornoDaruma, "Ped. de Venda") Then
                    Exit Function
                End If
            End If

            ' True is reached only when every name required for the state has been checked and its
            ' index written.
            DarumaCarregaRelatorioGerencialECF = True

        Catch ex As Exception
            ' Exceptions here are logged rather than shown in a message box, and the function then
            ' returns False.
            Call ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Looks for RG in the semicolon-separated list held in Retorno, registers it if absent, and
    ''' stores its computed index under section "ECF Gerencial" in ECF.ini.
    ''' </summary>
    Public Function DarumaVerificaRelatorioGerencialECF(ByVal Retorno As String, ByVal RG As String) As Boolean
        Dim LenAux As Integer

        Try

            ' Both sides are upper-cased, so the match ignores case. The leading ";" requires the
            ' name to follow a separator. InStr is 1-based and gives 0 when there is no match.
            LenAux = InStr(UCase(Retorno), ";" + UCase(RG))
            If LenAux = 0 Then
                ' When registration fails the function returns False and nothing is written to the
                ' ini file.
                If DarumaNomeiaRelatorioGerencial(RG) Then
                    ' After registering, the code waits half a second and then re-reads the list
                    ' into a fresh buffer. LenAux is updated only if that re-read returns 1.
                    Sleep(500)
                    Retorno = Space(500)
                    iRet = rLerRG_ECF_Daruma(Retorno)
                    If iRet = 1 Then
                        LenAux = InStr(UCase(Retorno), ";" + UCase(RG))
                    End If
                Else
                    DarumaVerificaRelatorioGerencialECF = False
                    Exit Function
                End If
            End If
            ' The stored index is LenAux \ 16 + 1, using integer division. A match at position 33
            ' stores 3. Retorno is read again after registering, so a name that was just
            ' created stores its position in the new list.
            If Not Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr(LenAux \ 16 + 1), "c:\ms\misterchefnet\PDV\ECF.ini") Then
                ' A failed ini write is reported as False even though the name exists in the
                ' device.
                DarumaVerificaRelatorioGerencialECF = False
                Exit Function
            End If

            DarumaVerificaRelatorioGerencialECF = True

        Catch ex As Exception
            ' Exceptions are shown to the user and the function returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Registers Descricao as a managerial report name in the device, using only its first 15
    ''' characters. Mid leaves shorter names unchanged, so "Reg. de Venda" (13 characters) is sent
    ''' as it is.
    ''' </summary>
    Public Function DarumaNomeiaRelatorioGerencial(ByVal Descricao As String) As Boolean

        'Limpa conteudo do objeto
        frmClear(-1)

        Try

            iRet = 0 'Limpa Erro
            iRet = confCadastrarPadrao_ECF_Daruma("RG", Mid(Descricao, 1, 15))

            ' A return of -1 counts as success without consulting DarumaRetornoECF. Every other
            ' code except 1 goes through the ErroLeve decision.
            If iRet = -1 Then
                DarumaNomeiaRelatorioGerencial = True
                Exit Function
            ElseIf iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaNomeiaRelatorioGerencial = True
                    Exit Function
                Else
                    DarumaNomeiaRelatorioGerencial = False
                    Exit Function
                End If
            End If

            DarumaNomeiaRelatorioGerencial = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the managerial report called Nome. It returns True either when a report is already in
    ''' the state the query checks for or when the open succeeds, and ErroLeve decides the result on
    ''' failure.
    ''' </summary>
    Public Function DarumaAbreRelatorioGerencialECF(ByVal Nome As String) As Boolean

        frmClear(-1) 'Limpa conteudo do objeto

        Try

            Dim Temp As String = Space(2)

            iRet = 0 'Limpa Erro
            ' Temp holds two characters for the reply to this query. When it reads as 4, opening
            ' is skipped and iRet is forced to 1, so the check below treats it as success.
            iRet = rRetornarInformacao_ECF_Daruma("56", Temp)

            If CDbl2(Temp) = 4 Then
                iRet = 1
            Else

                'Lê o índice no arquivo Ini
                Dim StrIndiceGerencial As String = ComCLS.ReadConfig("ECF Gerencial", Nome, "", "c:\ms\misterchefnet\PDV\ECF.ini")

                ' A name missing from ECF.ini only triggers a warning. The open is still attempted
                ' with Nome.
                If Trim(StrIndiceGerencial) = "" Then
                    MsgBox("O tipo de Relatório Gerencial informado não foi encontrado no ECF: " & vbCrLf & vbCrLf & Nome & vbCrLf & vbCrLf & "Por favor, verifique!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If

                iRet = 0 'Limpa Erro
                iRet = iRGAbrir_ECF_Daruma(Nome)

            End If

            ' VB's Or evaluates both sides, so DarumaRetornoECF(True) runs even when iRet is 1. A
            ' non-empty reply from it counts as failure as well.
            If iRet <> 1 Or DarumaRetornoECF(True) <> "" Then
                If ErroLeve Then
                    DarumaAbreRelatorioGerencialECF = True
                Else
                    DarumaAbreRelatorioGerencialECF = False
                End If
            Else
                DarumaAbreRelatorioGerencialECF = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reads the firmware version into a buffer whose size depends on the model and leaves the
    ''' trimmed text in DarumaRetornoTexto.
    ''' </summary>
    Public Function DarumaVersaoFirmwareECF(ByVal modelo As String) As Boolean
        Dim StrVersaoFirmware As String

        Try

            'Limpa conteudo do objeto
            frmClear(-1)

            ' The model comparison ignores case. "DARUMA 345" gets a 4-character buffer and every
            ' other model gets 6.
            If UCase(modelo) = "DARUMA 345" Then
                StrVersaoFirmware = Space(4)

                iRet = 0 'Limpa Erro
                iRet = rRetornarInformacao_ECF_Daruma("83", StrVersaoFirmware)
            Else
                StrVersaoFirmware = Space(6)

                iRet = 0 'Limpa Erro
                iRet = rRetornarInformacao_ECF_Daruma("83", StrVersaoFirmware)
            End If

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)

                If ErroLeve Then
                    DarumaVersaoFirmwareECF = True
                    Exit Function
                Else
                    DarumaVersaoFirmwareECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(StrVersaoFirmware)
            DarumaVersaoFirmwareECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Generic query: Index is passed straight to the library and Tamanho sets the size cleared by
    ''' frmClear. Tamanho must convert with CInt. The conversion runs before the Try, so a
    ''' non-numeric value throws to the caller.
    ''' </summary>
    Public Function DarumaRetornaInformacaoECF(ByVal Index As String, ByVal Tamanho As String, Optional ByVal MostraErro As Boolean = True) As Boolean

        'Limpa conteudo do objeto
        frmClear(CInt(Tamanho))

        Try

            iRet = 0 'Limpa Erro
            ' The library writes into the shared DarumaRetornoTexto directly, which is why
            ' frmClear is given the expected size first.
            iRet = rRetornarInformacao_ECF_Daruma(Index, DarumaRetornoTexto)
            If iRet <> 1 Then
                ' MostraErro is passed through so the caller can suppress the error display.
                DarumaRetornoErro = DarumaRetornoECF(MostraErro)
                If ErroLeve Then
                    DarumaRetornaInformacaoECF = True
                    Exit Function
                Else
                    DarumaRetornaInformacaoECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaRetornaInformacaoECF = True

        Catch ex As Exception
            ' KeyBloqueado(False) runs before the message on any exception, here and in
            ' DarumaUltimoItemVendido.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The queries from here to DarumaNumeroCreditoDebitoECF share one pattern. frmClear sizes the
    ''' shared buffer, a fixed query index fills DarumaRetornoTexto, and the trimmed text is the
    ''' result. Only the index and the size differ.
    ''' </summary>
    Public Function DarumaUltimoItemVendido() As Boolean

        'Limpa conteudo do objeto
        frmClear(4)

        Try

            iRet = 0 'Limpa Erro
            iRet = rRetornarInformacao_ECF_Daruma("58", DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaUltimoItemVendido = True
                    Exit Function
                Else
                    DarumaUltimoItemVendido = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaUltimoItemVendido = True

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaCupomSubtotal() As Boolean

        'Limpa conteudo do objeto
        frmClear(14)

        Try

            iRet = 0 'Limpa Erro
            ' The subtotal text is trimmed and then passed through ComCLS.VirgulaColoca before it
            ' is left in DarumaRetornoTexto.
            iRet = rCFSubTotal_ECF_Daruma(DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaCupomSubtotal = True
                    Exit Function
                Else
                    DarumaCupomSubtotal = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = ComCLS.VirgulaColoca(Trim(DarumaRetornoTexto))
            DarumaCupomSubtotal = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaNumeroOperacoesNaoFiscalECF() As Boolean

        'Limpa conteudo do objeto
        frmClear(6)

        Try

            iRet = 0 'Limpa Erro
            iRet = rRetornarInformacao_ECF_Daruma("28", DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaNumeroOperacoesNaoFiscalECF = True
                    Exit Function
                Else
                    DarumaNumeroOperacoesNaoFiscalECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaNumeroOperacoesNaoFiscalECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaNumeroRelatorioGerencialECF() As Boolean

        'Limpa conteudo do objeto
        frmClear(6)

        Try

            iRet = 0 'Limpa Erro
            iRet = rRetornarInformacao_ECF_Daruma("33", DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaNumeroRelatorioGerencialECF = True
                    Exit Function
                Else
                    DarumaNumeroRelatorioGerencialECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaNumeroRelatorioGerencialECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaNumeroCreditoDebitoECF() As Boolean

        'Limpa conteudo do objeto
        frmClear(4)

        Try

            iRet = 0 'Limpa Erro
            iRet = rRetornarInformacao_ECF_Daruma("45", DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaNumeroCreditoDebitoECF = True
                    Exit Function
                Else
                    DarumaNumeroCreditoDebitoECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaNumeroCreditoDebitoECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks the library to generate a report file for a date range ("D") or a COO range ("C"). It
    ''' then hands the file found at C:\ to ComCLF.trataCOTEPE1704 with TipoLayout and the formatted
    ''' range.
    ''' </summary>
    Public Function DarumaLeituraArquivoMFDECF(ByVal DadoInicial As String, _
                                               ByVal DadoFinal As String, _
                                               ByVal TipoDownload As String, _
                                               Optional ByVal TipoLayout As Integer = 0) As Boolean

        Dim TDM As String
        Dim TDM2 As String
        Dim arquivoMFD As String

        frmClear(-1)

        Try

            TDM = "TDM"

            ' For "D", CDate parses the inputs with the current culture and they are re-emitted as
            ' ddMMyyyy. The file name becomes "ATO_TDM_DATA.txt".
            If TipoDownload = "D" Then 'Download por data
                TipoDownload = "DATAM"

                TDM2 = "DATA"

                DadoInicial = Format(CDate(DadoInicial), "ddMMyyyy") 'Data Inicial no Formato DDMMAAAA
                DadoFinal = Format(CDate(DadoFinal), "ddMMyyyy") 'Data Final no Formato DDMMAAAA

            ElseIf TipoDownload = "C" Then 'Download por coo
                TipoDownload = "COO"

                TDM2 = "COO"

                DadoInicial = Format(CInt(DadoInicial), "000000") 'Coo Inicial
                DadoFinal = Format(CInt(DadoFinal), "000000") 'Coo Final

            End If

            ' With any other TipoDownload, TDM2 stays Nothing, the name becomes "ATO_TDM_.txt" and
            ' TipoDownload is sent unchanged.
            arquivoMFD = "ATO_" & TDM & "_" & TDM2 & ".txt"

            iRet = 0 'Limpa Erro

            iRet = rGerarRelatorio_ECF_Daruma(TDM, TipoDownload, DadoInicial, DadoFinal)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)

                ' Only these five codes get a specific message. Any other failure code shows
                ' nothing extra before the ErroLeve decision.
                Select Case Trim(CStr(iRet))
                    Case "-2" : MsgBox("Parâmetro Inválido!", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Configuracoes.Config.paf_aplicativo)
                    Case "-100" : MsgBox("Arquivo .MFD Corrompido", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Configuracoes.Config.paf_aplicativo)
                    Case "-110" : MsgBox("Período sem movimento", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Configuracoes.Config.paf_aplicativo)
                    Case "-109" : MsgBox("Data final é maior que a data do movimento da última Redução Z emitida", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Configuracoes.Config.paf_aplicativo)
                    Case "-108" : MsgBox("Data inicial e data final é menor que o 1º documento emitido", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Configuracoes.Config.paf_aplicativo)
                End Select

                If ErroLeve Then
                    DarumaLeituraArquivoMFDECF = True
                    Exit Function
                Else
                    DarumaLeituraArquivoMFDECF = False
                    Exit Function
                End If
            End If

            ClasseFuncoesGerais.CapturaSerieECF(True)

            'Apaga arquivo caso ele exista na pasta do sistema
            If File.Exists("C:\Ms\MisterChefNet\" & arquivoMFD) Then
                File.Delete("C:\Ms\MisterChefNet\" & arquivoMFD)
            End If

            ' The result is True only if the file exists at C:\ and trataCOTEPE1704 returns True.
            ' Otherwise the unset return value gives False.
            If File.Exists("C:\" & arquivoMFD) Then

                If ComCLF.trataCOTEPE1704("C:\" & arquivoMFD, TipoLayout, DadoInicial, DadoFinal) = True Then
                    DarumaLeituraArquivoMFDECF = True

                    'Apaga arquivo caso ele exista na pasta do sistema
                    If File.Exists("C:\Ms\MisterChefNet\" & arquivoMFD) Then
                        File.Delete("C:\Ms\MisterChefNet\" & arquivoMFD)
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the caller's arzRetorno, passed ByRef, with the model code. The 7-character buffer is
    ''' set before the call, so the caller gets spaces if the library writes nothing.
    ''' </summary>
    Public Function DarumaMarcaModeloTipoVersaoSBImpressora(ByRef arzRetorno As String) As Boolean

        arzRetorno = Space(7)

        Try
            iRet = 0 'Limpa Erro
            iRet = rCodigoModeloFiscal_ECF_Daruma(arzRetorno)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaMarcaModeloTipoVersaoSBImpressora = True
                    Exit Function
                Else
                    DarumaMarcaModeloTipoVersaoSBImpressora = False
                    Exit Function
                End If
            End If

            DarumaMarcaModeloTipoVersaoSBImpressora = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when bit 3 of the status byte is clear. Any failed status read returns False
    ''' without calling DarumaRetornoECF.
    ''' </summary>
    Public Function DarumaValidaZEmitidaECF() As Boolean

        Try

            frmClear(-1) 'Limpa conteudo do objeto


            Dim status As Integer = 0

            iRet = 0 'Limpa Erro
            iRet = rStatusImpressora_ECF_Daruma(status)

            If iRet <> 1 Then
                DarumaValidaZEmitidaECF = False
                Exit Function
            End If


            ' The four subtractions strip bits 7 to 4, so status < 8 tests bit 3. Example: 200 =
            ' 128 + 64 + 8 leaves 8 and returns False, while 96 = 64 + 32 leaves 0 and returns
            ' True.
            If (status >= 128) Then '128 => 10000000
                status = status - 128
            End If

            If (status >= 64) Then '064 => 01000000
                status = status - 64
            End If

            If (status >= 32) Then '032 => 00100000
                status = status - 32
            End If

            If (status >= 16) Then '016 => 00010000
                status = status - 16
            End If

            '*** Se impressora fechada
            If status < 8 Then
                DarumaValidaZEmitidaECF = True
                Exit Function
            End If

            DarumaValidaZEmitidaECF = False
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues a non-fiscal receipt in five ordered calls: open, receive Valor under the credit
    ''' index, totalize, pay with formaPagamento, close. The first failing step reported by
    ''' TratarRetorno stops the sequence, and later calls do not run.
    ''' </summary>
    Public Function DarumaRecebimentoNaoFiscal(ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        Dim CodigoIndice As String

        'Limpa conteudo do objeto
        frmClear(-1)

        Try

            'Lê o índice no arquivo Ini
            CodigoIndice = ComCLS.ReadConfig("ECF", "IndiceCredito", "01", "C:\ms\misterchefnet\misterchefnet.ini")

            iRet = 0 'Limpa Erro
            iRet = iCNFAbrirPadrao_ECF_Daruma()

            If Not TratarRetorno() Then
                DarumaRecebimentoNaoFiscal = False
                Exit Function
            End If

            iRet = 0 'Limpa Erro
            ' Valor is converted by ComCLS.C_moneyCampo here and again for the payment, so both
            ' calls get the same formatted amount.
            iRet = iCNFReceberSemDesc_ECF_Daruma(CodigoIndice, ComCLS.C_moneyCampo(Valor).ToString())

            If Not TratarRetorno() Then
                DarumaRecebimentoNaoFiscal = False
                Exit Function
            End If


            iRet = 0 'Limpa Erro
            iRet = iCNFTotalizarComprovante_ECF_Daruma("D$", "0")

            If Not TratarRetorno() Then
                DarumaRecebimentoNaoFiscal = False
                Exit Function
            End If

            iRet = 0 'Limpa Erro
            iRet = iCNFEfetuarPagamentoFormatado_ECF_Daruma(formaPagamento, ComCLS.C_moneyCampo(Valor).ToString())

            If Not TratarRetorno() Then
                DarumaRecebimentoNaoFiscal = False
                Exit Function
            End If


            iRet = 0 'Limpa Erro
            ' Only the closing step uses the ErroLeve decision. The earlier steps return False on
            ' any failure TratarRetorno reports.
            iRet = iCNFEncerrarPadrao_ECF_Daruma()
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaRecebimentoNaoFiscal = True
                    Exit Function
                Else
                    DarumaRecebimentoNaoFiscal = False
                    Exit Function
                End If
            End If

            DarumaRecebimentoNaoFiscal = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records a cash supply in one library call, passing Valor and formaPagamento unchanged. Its
    ''' result is handled with the same ErroLeve pattern as the queries.
    ''' </summary>
    Public Function DarumaRecebimentoNaoFiscalSuprimento(ByVal Valor As String, ByVal formaPagamento As String) As Boolean

        'Limpa conteudo do objeto
        frmClear(-1)

        Try

            iRet = 0 'Limpa Erro
            iRet = iSuprimento_ECF_Daruma(Valor, formaPagamento)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaRecebimentoNaoFiscalSuprimento = True
                    Exit Function
                Else
                    DarumaRecebimentoNaoFiscalSuprimento = False
                    Exit Function
                End If
            End If

            DarumaRecebimentoNaoFiscalSuprimento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Module
