' Sends fiscal printer (ECF) operations to the driver wrapper that matches the ModeloECF string:
' printing a counter-voucher, registering payment forms and non-fiscal documents on ZPM printers,
' switching daylight-saving time, and storing Daruma automatic daylight-saving settings. Each
' printer-facing method first calls frmClear, then reports through a Boolean result plus the
' shared RetornoTexto and RetornoErro fields, which are copied from the chosen wrapper's
' ExibeRetorno or ExibeErro. Counter queries such as ChecaCOOECF leave their value in
' RetornoTexto, so each value is read right after its call, before the next call replaces it.
' Exceptions are shown in a message box instead of being rethrown.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports Util
Imports ClassesSelleRioNet
Imports Util.Conteudo
Imports System.Data.Common
Imports Util.ConfiguracoesWindows
Imports Util.ExtensaoTexto.Extensoes
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.Configuracoes
Imports DECLARACOESZPM

Partial Public Class ClassesFiscais


    ''' <summary>
    ''' Prints a counter-voucher for the given values. With comTempECF set, it takes the text path
    ''' through a management report, built around the COO of the last sale. Otherwise it calls the
    ''' model's own voucher routine. Models with an empty branch end with the preset False result.
    ''' </summary>
    Public Function ContraValeImprimeECF(ByVal ModeloECF As String, ByVal TipoContraVale As String, ByVal ValorECF As String, ByVal ValorTicket As String,
                                         ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal SerieECF As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal arzLoja As String,
                                         ByVal NumeroECF As String, ByVal UF As String, ByVal Exibe As Boolean) As Boolean

        ' Holds the COO read from the printer. It is copied from RetornoTexto only after a
        ' successful ChecaCOOECF call.
        Dim cooEcf As String
        Dim NumeroOperacoesNFiscais As String
        Dim NumeroCredDeb As String

        ' Presets the result to False. Any path that leaves without assigning a result, including
        ' an exception caught below, therefore returns False.
        ContraValeImprimeECF = False

        Call frmClear("")

        Try

            'SENTENCA MODIFICADA PARA OBTER O COO DA ULTIMA VENDA PARA A INSERCAO
            If comTempECF = True Then
                ' G-ECF returns True at once in this mode, without reading a COO or printing
                ' anything.
                Select Case ModeloECF
                    Case "G-ECF"

                        Return True

                    Case Else

                        ' The COO must be read first because the voucher text embeds it. If the
                        ' read fails, nothing is printed.
                        If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                            cooEcf = RetornoTexto
                        Else
                            Return False
                        End If

                        ' Formats the voucher text with ComCLS.ContraValeTexto from the COO,
                        ' ticket value and ECF value. It then prints that text as a management
                        ' report titled CONTRA-VALE. Success and error text are taken from
                        ' _ecfBema whatever the model.
                        If Not ImprimeRelatorioGerencialECF(ModeloECF, ComCLS.ContraValeTexto(ModeloECF, cooEcf, ValorTicket, ValorECF), "CONTRA-VALE", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                            RetornoErro = _ecfBema.ExibeErro
                            Return False
                        Else
                            ContraValeImprimeECF = True
                            RetornoTexto = _ecfBema.ExibeRetorno
                            ' Exit Function keeps a printed voucher from reaching the model switch
                            ' below, so the voucher is printed once.
                            Exit Function
                        End If

                End Select
            End If

            Select Case ModeloECF

                ' AFRAC and DARUMA318 have empty branches. Execution passes the switch with the
                ' result still False.
                Case "AFRAC"



                Case "G-ECF"

                    ' For G-ECF, the result is whatever ValidaGECF returns. No voucher is printed
                    ' in this branch.
                    If ClasseGECF.ValidaGECF(True) Then

                        Return True
                    Else
                        Return False
                    End If

                Case "DARUMA 345", "DARUMA 600"

                    ' Daruma takes the Exibe flag, but its error and return text are read from
                    ' _ecfBema.
                    If Not DARUMA32.DarumaImprimeValeECF(TipoContraVale, ValorECF, Exibe) Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        ContraValeImprimeECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno

                    End If

                Case "DARUMA318"


                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                    If Not _ecfBema.BematechImprimeValeECF(TipoContraVale, ValorECF) Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        ContraValeImprimeECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case "EPSON"
                    ' Epson is the only driver here that also receives ValorTicket and Exibe,
                    ' besides the Elgin call that takes ValorTicket.
                    If Not ClassesEpson.EpsonImprimeValeECF(TipoContraVale, ValorECF, ValorTicket, Exibe) Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else
                        ContraValeImprimeECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If
                Case "SWEDA MFD"

                    If Not ClassesSweda.SwedaImprimeValeECF(TipoContraVale, ValorECF) Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    Else
                        ContraValeImprimeECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                Case "ZPM"
                    ' ZPM returns directly on both outcomes. It never reaches the counter-logging
                    ' block after the switch, unlike the other successful branches.
                    If ClassesZPM.ZPMImprimeValeECF(TipoContraVale, ValorECF) Then
                        ContraValeImprimeECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno

                        Return True
                    Else

                        RetornoErro = ClassesZPM.ExibeErro

                        Return False
                    End If
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginImprimeValeECF(TipoContraVale, ValorECF, ValorTicket) Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else
                        ContraValeImprimeECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                Case Else

                    ' Unknown model names fail with a fixed message in RetornoErro.
                    RetornoErro = "Modelo não existente."
                    Return False

            End Select

            'SENTENCA MODIFICADA PARA OBTER O COO e OS NUM OP NFI E NUM CRE DEB DA ULTIMA VENDA PARA A INSERCAO
            If comTempECF = True Then


                ' Reads three printer counters in order: the COO, the non-fiscal operations count
                ' and the credit/debit count. Each is copied from RetornoTexto right after its own
                ' query. Any failed read returns False before anything is logged.
                If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                    cooEcf = RetornoTexto
                Else
                    Return False
                End If

                If OperacoesNaoFiscalNumeroECF(ModeloECF, True, True) = True Then
                    NumeroOperacoesNFiscais = RetornoTexto
                Else
                    Return False
                End If

                If CreditoDebitoNumeroECF(ModeloECF, True) = True Then
                    NumeroCredDeb = RetornoTexto
                Else
                    Return False
                End If

                ' Writes an ECF log entry through ComCLS.logECF. The values that change per call
                ' are the series, COO, the current time, day configuration, till, store, ECF
                ' number and the two counters. The remaining arguments are fixed literals. The
                ' method's result equals the log call's result.
                If ComCLS.logECF(ConnL, False, SerieECF, "0", cooEcf, Now(), "0", "0", "",
                                 "0", "", "0", "N", "0", "", "", "",
                                 False, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, NumeroOperacoesNFiscais, 0, NumeroCredDeb,
                                 "CC", False, False, "0", "0", "0", "0", "0", "0", "0",
                                 False, False, False, False, "", "", "", "", "", "", "", "", "", "",
                                 0D, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0D) Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception

            ' After an exception the message is shown and the function returns its current value.
            ' That value is False unless a branch had already set True.
            MsgBox(ex.Message)

        End Try

    End Function

    ' Grava formas de pagamento
    Public Function GravaFormasPagamento(ModeloECF As String,
                                         CodigoForma As String,
                                         NomeForma As String,
                                         TipoVinculado As String) As Boolean

        ' Left at its default False for models whose branch is empty (G-ECF, Bematech, Sweda,
        ' Elgin) and for exceptions.
        Dim QueRetornar As Boolean

        Call frmClear("")

        Try

            ' Only ZPM actually programs a payment form. AFRAC, the Daruma models and Epson report
            ' True without contacting the printer.
            Select Case ModeloECF

                Case "AFRAC"

                    QueRetornar = True
                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"

                    QueRetornar = True
                Case "DARUMA318"

                    QueRetornar = True
                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                Case "EPSON"
                    QueRetornar = True
                Case "SWEDA MFD"
                Case "ZPM"

                    ' ZPM sets QueRetornar to True on both outcomes. A failure shows up only as
                    ' ExibeErro text copied into RetornoErro.
                    If ClassesZPM.ZPMGravaFormaPagamento(CodigoForma, NomeForma, TipoVinculado) Then
                        QueRetornar = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                    Else
                        QueRetornar = True
                        RetornoErro = ClassesZPM.ExibeErro
                    End If

                Case "ELGIN LOGGER"

                Case Else

                    ' Unlisted models return False with an error message. This differs from
                    ' GravaDOCNaoFiscal, whose fallback leaves RetornoErro untouched.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    QueRetornar = False

            End Select

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        Return QueRetornar


    End Function
    ''' <summary>
    ''' Grava DOC Não Fiscal na Impressora Fiscal ZPM
    ''' </summary>
    Public Function GravaDOCNaoFiscal(ModeloECF As String,
                                      CodigoForma As String,
                                      NomeForma As String,
                                      TipoVinculado As String) As Boolean

        ' Same branch layout as GravaFormasPagamento. Empty branches and exceptions leave False.
        Dim QueRetornar As Boolean

        Call frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                    QueRetornar = True
                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"

                    QueRetornar = True
                Case "DARUMA318"

                    QueRetornar = True
                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                Case "EPSON"
                    QueRetornar = True
                Case "SWEDA MFD"
                Case "ZPM"

                    ' Registers a non-fiscal document on the ZPM printer, passing the same code,
                    ' name and linked-type arguments as the payment form call. As above, a failure
                    ' still yields True, with the text in RetornoErro.
                    If ClassesZPM.ZPMGravaDocNaoFiscal(CodigoForma, NomeForma, TipoVinculado) Then
                        QueRetornar = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                    Else
                        QueRetornar = True
                        RetornoErro = ClassesZPM.ExibeErro
                    End If

                Case "ELGIN LOGGER"

                Case Else

                    ' The fallback returns False without setting an error message.
                    QueRetornar = False

            End Select

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        Return QueRetornar


    End Function

    ' Ativa ou desativa o horario de verao no ECF
    Public Function AlteraHoraVeraoECF(ByVal ModeloECF As String, ByVal PortaECF As String, Optional ByVal ExibeMensagemConfirmacao As Boolean = True) As Boolean

        ' Holds the 1/0 flag sent to the convenio-based Bematech call. It stays 0 when the
        ' configuration query returns no rows.
        Dim ProgramaHorario As Integer
        Dim dsConfig As DataSet
        Dim Retorno As Integer
        Dim AtivaHorario As Boolean
        Dim strInformacao As String
        Dim RetornoDaruma As Integer
        Dim RetornoSweda As Integer
        Dim RetornoElgin As Integer

        ' Presets False. The G-ECF branch and any caught exception therefore return False.
        AlteraHoraVeraoECF = False

        Call frmClear("")

        Try

            Select Case ModeloECF

                Case "G-ECF"

                Case "BEMATECH", "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH RESTAURANTE", "BEMATECH MP4200"

                    Retorno = 0

                    ' With the V7 convenio check passing, the Bematech setting comes from the
                    ' first row of Configuracoes_Convenio09_Select. For example, a True value in
                    ' ProgramarHorarioVeraoImpressoraFiscal sends 1. Otherwise the parameterless
                    ' programming call is used.
                    If Config.ValidaVersaoV7_CV0909() Then
                        dsConfig = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)
                        If dsConfig.Tables(0).Rows.Count > 0 Then
                            ProgramaHorario = CInt(IIf(Booleano.c_boolean(CStr(dsConfig.Tables(0).Rows(0)("ProgramarHorarioVeraoImpressoraFiscal"))), 1, 0))
                        End If
                        Retorno = DeclaracoesBematech.Bematech_FI_ProgramaHorarioVeraoCV0909(ProgramaHorario)
                    Else
                        Retorno = DeclaracoesBematech.Bematech_FI_ProgramaHorarioVerao()
                    End If

                    ' Bematech, Sweda and Elgin share one return convention: 1 means success, 0
                    ' means a communication error, and any other value means the adjustment
                    ' failed. Error boxes appear even when ExibeMensagemConfirmacao is False.
                    If Retorno = 1 Then
                        If ExibeMensagemConfirmacao Then
                            MsgBox("Horário de verão ajustado no ECF Bematech.", MsgBoxStyle.Information, "ECF")
                        End If
                        Return True
                    ElseIf Retorno = 0 Then
                        MsgBox("Erro de comunicação com o ECF Bematech!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    Else
                        MsgBox("Erro ao ajustar horário de verão no ECF Bematech!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                Case "DARUMA 345", "DARUMA 600"

                    ' The Daruma query writes into a preallocated two-character buffer for
                    ' information item 108. A return other than 1 is treated as a communication
                    ' failure.
                    strInformacao = Space(2)
                    RetornoDaruma = DeclaracoesDaruma.rRetornarInformacao_ECF_Daruma("108", strInformacao)

                    If RetornoDaruma <> 1 Then
                        MsgBox("Erro de comunicação com o ECF Daruma!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                    ' A reading of 1 is taken as daylight saving being active, so the target state
                    ' becomes its opposite. Reading 1 programs False, and anything else programs
                    ' True. Without confirmation the toggle happens without asking.
                    If Util.Conversoes.Converters.CDbl2(strInformacao) = 1 Then
                        AtivaHorario = False
                        If ExibeMensagemConfirmacao Then
                            ' Answering No, or keeping the default second button, cancels and
                            ' returns False before the printer is changed.
                            If MsgBox("Horário de verão ativado, desativar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    Else
                        AtivaHorario = True
                        If ExibeMensagemConfirmacao AndAlso MsgBox("Horário de verão desativado, ativar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "ECF") = MsgBoxResult.No Then
                            Return False
                        End If
                    End If

                    If DARUMA32.DarumaProgramaHorarioVerao(AtivaHorario) Then
                        If ExibeMensagemConfirmacao Then
                            MsgBox("Horário de verão ajustado no ECF Daruma.", MsgBoxStyle.Information, "ECF")
                        End If
                        Return True
                    Else
                        ' This assignment repeats the preset False. Exit Function then returns
                        ' that value after the error box.
                        AlteraHoraVeraoECF = False
                        MsgBox("Erro ao ajustar horário de verão no ECF Daruma!", MsgBoxStyle.Critical, "ECF")
                        Exit Function
                    End If

                Case "EPSON"

                    ' Epson needs its port opened before the state query. If opening fails, the
                    ' Epson error text is returned.
                    If Not AbrePortaECF("EPSON", PortaECF) Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    End If

                    If Not ClassesEpson.EpsonObterEstadoHorarioVerao() Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    End If

                    If ExibeMensagemConfirmacao Then
                        ' ExibeRetorno "1" from the state query is read as daylight saving being
                        ' active. The reading only chooses the question wording, and when
                        ' confirmation is off the question is skipped.
                        If ClassesEpson.ExibeRetorno = "1" Then
                            If MsgBox("O horário de verão está ativado, deseja desativar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                        Else
                            If MsgBox("O horário de verão está desativado, deseja ativar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    End If

                    ' The Epson configure call receives no target state, unlike the Daruma call.
                    If ClassesEpson.EpsonConfiguraHorarioVerao() Then
                        If ExibeMensagemConfirmacao Then
                            MsgBox("Horário de verão ajustado no ECF Epson.", MsgBoxStyle.Information, "ECF")
                        End If
                        Return True
                    Else
                        MsgBox("Erro ao ajustar horário de verão no ECF Epson!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                Case "SWEDA MFD"

                    ' Sweda is called without opening a port first, unlike Epson and Elgin.
                    RetornoSweda = DeclaracoesSweda.ECF_ProgramaHorarioVerao()

                    If RetornoSweda = 1 Then
                        If ExibeMensagemConfirmacao Then
                            MsgBox("Horário de verão ajustado no ECF Sweda.", MsgBoxStyle.Information, "ECF")
                        End If
                        Return True
                    ElseIf RetornoSweda = 0 Then
                        MsgBox("Erro de comunicação com o ECF Sweda!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    Else
                        MsgBox("Erro ao ajustar horário de verão no ECF Sweda!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                Case "ELGIN LOGGER"

                    ' Elgin opens the port through the model name passed in, then uses the same
                    ' 1/0/other return convention.
                    If Not AbrePortaECF(ModeloECF, PortaECF) Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    End If

                    RetornoElgin = DeclaracoesElgin.Elgin_ProgramaHorarioVerao()

                    If RetornoElgin = 1 Then
                        If ExibeMensagemConfirmacao Then
                            MsgBox("Horário de verão ajustado no ECF Elgin.", MsgBoxStyle.Information, "ECF")
                        End If
                        Return True
                    ElseIf RetornoElgin = 0 Then
                        MsgBox("Erro de comunicação com o ECF Elgin!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    Else
                        MsgBox("Erro ao ajustar horário de verão no ECF Elgin!", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

            End Select

        Catch ex As Exception

            ' Exceptions show the message under the Config.paf_nome title. The function then
            ' returns the preset False.
            MsgBox("Ocorreu um erro ao alterar o horário de verão." & vbCrLf & "Erro: " & ex.Message, MsgBoxStyle.Critical, Config.paf_nome)

        End Try

    End Function

    ' Grava no registro da Daruma o controle automatico do horario de verao
    Public Function AjustaHoraVeraoAutomaticoDARUMA(ByVal ControlaHorario As String, ByVal DataEntrada As String, ByVal DataSaida As String) As Boolean

        ' Writes Daruma registry values for automatic daylight-saving control. It returns True
        ' only when every write completed without an exception.
        AjustaHoraVeraoAutomaticoDARUMA = False

        Try

            ' ControlaHorarioVerao is written before any conversion. A non-numeric value is
            ' therefore already stored when CDbl throws, and the empty Catch then returns False.
            DeclaracoesDaruma.regAlterarValor_Daruma("ControlaHorarioVerao", ControlaHorario)

            ' Entry and exit dates are stored only when control is enabled with value 1. Any other
            ' number leaves the stored dates untouched.
            If CDbl(ControlaHorario) = 1 Then
                DeclaracoesDaruma.regAlterarValor_Daruma("DataEntradaHorarioVerao", DataEntrada)
                DeclaracoesDaruma.regAlterarValor_Daruma("DataSaidaHorarioVerao", DataSaida)
            End If

            AjustaHoraVeraoAutomaticoDARUMA = True

        Catch ex As Exception

        End Try

    End Function
End Class
