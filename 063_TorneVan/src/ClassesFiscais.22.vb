' Routes fiscal printer (ECF) operations to the vendor helper that matches a model string. The
' operations are reading the printer number, setting port speed, downloading the printer memory,
' generating type-E and Cotepe files, setting line feed, and printing then cancelling a coupon for
' a table's items. Each public function takes the model name, runs a Select Case on it, mostly
' calls the vendor's helper object, and turns the result into a Boolean. In most routines outcome
' text travels through shared members: on failure RetornoErro receives the helper's ExibeErro, and
' on success RetornoTexto receives ExibeRetorno, so callers read them right after the call.
' Exceptions are caught, shown in a message box, and end the function with whatever value it held
' at that point.
Option Strict Off
Option Explicit On

Imports Util.Conversoes.Converters
Imports System.IO.Ports
Imports MisterNetECF.Persistencia.Tabelas
Imports MisterNetECF.Persistencia
Imports MisterNetECF.Persistencia.Leitura
Imports MisterNetECF.Persistencia.Gravacao

Partial Public Class ClassesFiscais

#Region "MisterECF_MisterECFDLL"

    'Comunicação com a ComCLS

    Public Function CapturaNumeroECF(ByVal ModeloECF As String) As Boolean
        'Quando passar por aqui tira o modal do ReportPreview
        frmClear("")

        Try

            ' Model strings are compared exactly as written, with no trimming or case
            ' normalization, so a value that differs in spacing or case falls to Case Else.
            Select Case ModeloECF

                ' AFRAC matches but runs nothing, so control leaves the Select with the return
                ' value never set, and the function yields its default False without setting any
                ' RetornoErro text.
                Case "AFRAC"
                Case "G-ECF"

                    ' G-ECF reports success without querying the device, so RetornoTexto keeps
                    ' whatever value an earlier call left in it.
                    CapturaNumeroECF = True

                Case "DARUMA 345", "DARUMA 600"

                    ' Every vendor branch follows the same pattern. On failure the helper's call
                    ' returns False and the error text is copied from its ExibeErro. On success
                    ' the number is copied, trimmed, from ExibeRetorno.
                    If Not DARUMA32.DarumaRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim
                        Exit Function
                    End If

                ' DARUMA318 has no branch body and returns False in the same way as AFRAC.
                Case "DARUMA318"

                ' Six Bematech model strings share one helper call. A new Bematech model must be
                ' added to this list by its exact name, or it reaches Case Else.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim
                        Exit Function
                    End If

                Case "EPSON"
                    If Not ClassesEpson.EpsonRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = ClassesEpson.ExibeRetorno.Trim
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim
                        Exit Function
                    End If

                Case "ZPM"
                    If Not ClassesZPM.ZPMRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = ClassesZPM.ExibeRetorno.Trim
                        Exit Function
                    End If

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginRetornaNumeroECF Then
                        CapturaNumeroECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        CapturaNumeroECF = True
                        'Não pode ter a Serie, deve retornar somente o número
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim
                        Exit Function
                    End If

                ' Unknown models set the fixed error text and return False; this is the only path
                ' in this routine that sets RetornoErro without calling a helper.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select

        Catch ex As Exception
            ' The exception is only shown to the user. On most paths the return value was not yet
            ' assigned, so the caller sees False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sets the serial speed only on the DARUMA 600. The other listed models return True without
    ''' touching the device, except AFRAC, G-ECF and DARUMA318, which leave the Select with the
    ''' False assigned at the start.
    ''' </summary>
    Public Function ConfiguraVelocidadeECF(ByVal ModeloECF As String, ByVal Velocidade As String) As Boolean

        ConfiguraVelocidadeECF = False
        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                    'Não suporta alteração de velocidade

                Case "G-ECF"

                    'Não suporta alteração de velocidade

                Case "DARUMA 345"

                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "DARUMA 600"

                    ' The helper's result is not checked; True is returned once the call returns
                    ' without throwing.
                    DARUMA32.DarumaAlteraVelocidade(Velocidade)
                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "DARUMA318"

                    'Não implementado na versão 6

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    'Não implementado na versão 6

                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "EPSON"

                    'Não suporta alteração de velocidade

                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "SWEDA MFD"

                    'Não suporta alteração de velocidade

                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "ZPM"

                    'Não suporta alteração de velocidade

                    ConfiguraVelocidadeECF = True
                    Exit Function

                Case "ELGIN LOGGER"

                    'Não suporta alteração de velocidade

                    ConfiguraVelocidadeECF = True
                    Exit Function


                ' Unknown models return False with the fixed message; this is the only path in
                ' this routine that sets RetornoErro.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Downloads the printer memory for the range dayOne to dayTwo into nomeArquivo through the
    ''' vendor helper's DownloadMFD call. The serial check, and optionally the totals check, run
    ''' first; tipo and mostrarMensagemConclusao are forwarded to the helper.
    ''' </summary>
    Public Function DownloadMemoriaECF(ByVal tipo As String, ByVal modelo As String, ByVal dayOne As String,
                                       ByVal dayTwo As String, ByVal ecfSerie As String, ByVal comTempECF As Boolean,
                                       ByVal uf As String, ByVal nomeArquivo As String,
                                       ByVal mostrarMensagemConclusao As Boolean, Optional ByVal Convenio As String = "") As Boolean
        DownloadMemoriaECF = False
        frmClear("")

        Try

            ' serieCompara gates everything: if it fails, the function returns False before the
            ' model is examined. Even an unknown model string returns here without the 'MODELO NAO
            ' EXISTENTE' message.
            If Not serieCompara(modelo, True, uf, True) Then
                DownloadMemoriaECF = False
                Exit Function
            End If

            ' totalCompara runs only when comTempECF is True, and only after the serial check has
            ' passed.
            If comTempECF Then
                If Not totalCompara(modelo, True) Then
                    DownloadMemoriaECF = False
                    Exit Function
                End If
            End If

            Select Case modelo

                ' AFRAC and ZPM have empty branches and reach the final assignment, so they return
                ' True without downloading anything.
                Case "AFRAC"

                Case "G-ECF"
                    ' G-ECF maps the helper's result straight to the return value and sets neither
                    ' RetornoErro nor RetornoTexto.
                    If ClasseGECF.GECFDownloadMFD(dayOne, dayTwo) Then
                        DownloadMemoriaECF = True
                        Exit Function
                    Else
                        DownloadMemoriaECF = False
                        Exit Function
                    End If

                Case "DARUMA 600"
                    If Not DARUMA32.DarumaDownloadMFD(tipo, dayOne, dayTwo, modelo, nomeArquivo, mostrarMensagemConclusao) Then
                        DownloadMemoriaECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        DownloadMemoriaECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Exit Function
                    End If

                ' Unsupported models show a warning but still fall through to the end and return
                ' True, so the Boolean alone does not reveal that nothing was downloaded.
                Case "DARUMA 345", "DARUMA318"

                    MsgBox("Função não suportada pelo modelo de ECF utilizado !", vbExclamation, "PAF-ECF")

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE"

                    MsgBox("Função não suportada pelo modelo de ECF utilizado !", vbExclamation, "PAF-ECF")

                ' BEMATECH MP4000 is absent from every case list in this routine, so that model
                ' string ends in Case Else with 'MODELO NAO EXISTENTE'.
                Case "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                    ' Bematech receives the optional Convenio and a fixed False flag in addition
                    ' to the shared arguments; the Sweda branch below also passes a fixed False,
                    ' in its fourth position.
                    If Not _ecfBema.BematechDownloadMFD(tipo, dayOne, dayTwo, nomeArquivo, mostrarMensagemConclusao, False, Convenio) Then
                        DownloadMemoriaECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        DownloadMemoriaECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If

                Case "EPSON"
                    If Not ClassesEpson.EpsonDownloadMFD(tipo, dayOne, dayTwo, nomeArquivo, mostrarMensagemConclusao) Then
                        DownloadMemoriaECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        DownloadMemoriaECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaDownloadMFD(tipo, dayOne, dayTwo, False, nomeArquivo, mostrarMensagemConclusao) Then
                        DownloadMemoriaECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        DownloadMemoriaECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                Case "ZPM"

                Case "ELGIN LOGGER"

                    If Not _ecfElgin.ElginDownloadMFD(tipo, dayOne, dayTwo, nomeArquivo, mostrarMensagemConclusao) Then
                        DownloadMemoriaECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        DownloadMemoriaECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Exit Function
                    End If


                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select

            ' Reached only by branches that did not exit: the empty ones and the warning-only
            ' ones.
            DownloadMemoriaECF = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Generates the type-E file for the date range through the vendor helper, behind the same
    ''' serial and totals checks as the memory download. razao, endereco, numSerie and StringConexao
    ''' are forwarded only to the helpers whose calls take them.
    ''' </summary>
    Public Function GeraArquivoTipoE(ByVal modelo As String, ByVal dayOne As String, ByVal dayTwo As String,
                                     ByVal numSerie As String, ByVal comTempECF As Boolean, ByVal razao As String,
                                     ByVal endereco As String, ByVal uf As String, ByVal tipo As String,
                                     ByVal StringConexao As String, ByVal Teste As Boolean) As Boolean

        GeraArquivoTipoE = False
        frmClear("")

        Try

            If Not serieCompara(modelo, True, uf, True) Then
                GeraArquivoTipoE = False
                Exit Function
            End If

            If comTempECF Then
                If Not totalCompara(modelo, True) Then
                    GeraArquivoTipoE = False
                    Exit Function
                End If
            End If

            Select Case modelo

                ' AFRAC, G-ECF and ZPM have no body and end with True at the bottom without
                ' generating a file.
                Case "AFRAC"

                Case "G-ECF"

                ' The Daruma 345 and 318 warning directs the user to Udecoder, then the branch
                ' also falls through to True.
                Case "DARUMA 345", "DARUMA318"
                    MsgBox("Função não suportada pelo modelo de ECF utilizado, gerar pelo aplicativo Udecoder !", vbExclamation, "PAF-ECF")

                Case "DARUMA 600"

                    If Not DARUMA32.DarumaArquivoTipoE(dayOne, dayTwo, tipo) Then
                        GeraArquivoTipoE = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        GeraArquivoTipoE = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Exit Function
                    End If

                ' Bematech is the only helper given numSerie and StringConexao. Unlike the memory
                ' download, MP20 and RESTAURANTE are included here.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE", "BEMATECH MP2000", "BEMATECH MP4200"

                    If Not _ecfBema.BematechArquivoTipoE(dayOne, dayTwo, razao, endereco, tipo, numSerie, StringConexao) Then
                        GeraArquivoTipoE = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        GeraArquivoTipoE = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If

                Case "EPSON"
                    ' For Epson, and for Elgin below, tipo '2' is refused with a warning but
                    ' returns True at once, before the helper is called.
                    If tipo = "2" Then
                        ' Não implementado ou riscado na MF
                        MsgBox("Função não suportada pelo modelo de ECF utilizado !", vbExclamation, "PAF-ECF")
                        Return True
                    ElseIf Not ClassesEpson.EpsonArquivoTipoE(dayOne, dayTwo, razao, endereco, tipo) Then
                        GeraArquivoTipoE = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        GeraArquivoTipoE = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaArquivoTipoE(dayOne, dayTwo, razao, endereco, tipo) Then
                        GeraArquivoTipoE = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        GeraArquivoTipoE = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                Case "ZPM"

                Case "ELGIN LOGGER"
                    If tipo = "2" Then
                        ' Não implementado ou riscado na MF
                        MsgBox("Função não suportada pelo modelo de ECF utilizado !", vbExclamation, "PAF-ECF")
                        Return True
                    ElseIf Not _ecfElgin.ElginArquivoTipoE(dayOne, dayTwo, razao, endereco, tipo) Then
                        GeraArquivoTipoE = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        GeraArquivoTipoE = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Exit Function
                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select

            ' Reached by the empty and warning-only branches, which therefore report success.
            GeraArquivoTipoE = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Generates the Cotepe file for the model. Unlike the routines above, it runs no serial or
    ''' totals check and has no Case Else, so an unrecognized model reaches the end and returns
    ''' True.
    ''' </summary>
    Public Function CotepeArquivoECF(ByVal ModeloECF As String, ByVal Data1ECF As String, ByVal Data2ECF As String) As Boolean
        ' RetornoErro is cleared first, and no branch here sets it again, so after this call it
        ' holds Nothing.
        RetornoErro = Nothing  'esta fora da classe aqui
        CotepeArquivoECF = False
        Try

            Select Case ModeloECF
                '30/10/2009 - gera arquivo Cotepe conforme orientação da Secretaria da Fazenda SP
                Case "AFRAC"

                Case "G-ECF"
                    ' Helper results are mapped straight to the return value; the helpers' error
                    ' and return texts are not copied into RetornoErro or RetornoTexto.
                    If ClasseGECF.GECFArquivoCotepe(Data1ECF, Data2ECF, False) Then
                        CotepeArquivoECF = True
                    Else
                        CotepeArquivoECF = False
                    End If
                    Exit Function

                Case "DARUMA 345", "DARUMA318"

                Case "DARUMA 600"

                    If Not DARUMA32.DarumaArquivoCotepeECF(Data1ECF, Data2ECF, False) Then
                        CotepeArquivoECF = False
                    Else
                        CotepeArquivoECF = True
                    End If
                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE"

                Case "BEMATECH MP2000", "BEMATECH MP4200"

                    ' Bematech, Epson and Elgin receive an empty first argument and only Data1ECF,
                    ' while G-ECF and DARUMA 600 receive both dates.
                    If Not _ecfBema.BematechArquivoCotepeECF("", Data1ECF, False) Then
                        CotepeArquivoECF = False
                    Else
                        CotepeArquivoECF = True
                    End If
                    Exit Function

                Case "EPSON"
                    If Not ClassesEpson.EpsonArquivoCotepeECF("", Data1ECF, False) Then
                        CotepeArquivoECF = False
                    Else
                        CotepeArquivoECF = True
                    End If
                    Exit Function

                ' Sweda, ZPM, DARUMA 345 and 318, AFRAC, and BEMATECH MP20, MP25 and RESTAURANTE
                ' do nothing here and return True at the end.
                Case "SWEDA MFD"

                Case "ZPM"

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginArquivoCotepeECF("", Data1ECF, False) Then
                        CotepeArquivoECF = False
                    Else
                        CotepeArquivoECF = True
                    End If
                    Exit Function

            End Select

            CotepeArquivoECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the line feed count nLinha. Only Bematech and Elgin call the device; every other path,
    ''' including unknown models, returns True.
    ''' </summary>
    Public Function ConfiguraAvancoLinha(ByVal ModeloECF As String, ByVal nLinha As Integer) As Boolean
        RetornoErro = Nothing  'esta fora da classe aqui
        ConfiguraAvancoLinha = False
        Try

            ' This Select uses the family names 'DARUMA' and 'BEMATECH' rather than the full model
            ' strings used elsewhere. A value like 'BEMATECH MP4200' falls into Case Else and
            ' returns True without calling the Bematech helper.
            Select Case ModeloECF
                Case "AFRAC"
                    ConfiguraAvancoLinha = True

                ' G-ECF has no body and is set True at the end, like the other models that make no
                ' call.
                Case "G-ECF"

                Case "DARUMA"
                    ConfiguraAvancoLinha = True

                Case "BEMATECH"
                    ' Bematech and Elgin copy the helper's error or return text, as the other
                    ' routines do, and exit right away.
                    If Not _ecfBema.BematechAvancoLinhaECF(nLinha) Then
                        ConfiguraAvancoLinha = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        ConfiguraAvancoLinha = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                    Exit Function

                Case "EPSON"
                    ConfiguraAvancoLinha = True

                Case "SWEDA MFD"
                    ConfiguraAvancoLinha = True

                Case "ZPM"
                    ConfiguraAvancoLinha = True

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginAvancoLinhaECF(nLinha) Then
                        ConfiguraAvancoLinha = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        ConfiguraAvancoLinha = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If
                    Exit Function


                Case Else
                    ConfiguraAvancoLinha = True
            End Select

            ConfiguraAvancoLinha = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Registers every item of table arzMesa on the printer, then cancels the coupon, leaving a
    ''' printed and cancelled record of the table's consumption. The order is fixed: the opening
    ''' validation, then items from Movimentação, then items from Pedidos Cancelados ECF, then the
    ''' cancel. Any item failure stops the run with False before the cancel.
    ''' </summary>
    Public Function CupomImprimeCancelaECF(ByVal ModeloECF As String, ByVal LojaECF As String, ByVal arzMesa As String,
                                           ByVal UF As String, ByVal SerieECF As String, ByVal VendaBruta As Boolean,
                                           ByVal Terminal As String, ByVal ConferenciaImprime As Boolean,
                                           ByVal RegimeEspecial As Boolean, Optional ByVal arzCancelado As Boolean = False,
                                           Optional ByVal comTempECF As Boolean = False, Optional ByVal ConnR As String = "", Optional ByVal NumeroECF As String = "",
                                           Optional ByVal ConfigDiaECF As String = "", Optional ByVal arzCaixa As String = "", Optional ByVal ConnL As String = "",
                                           Optional ByVal BalcaoPendente As Boolean = False
                                           ) As Boolean
        ' Starts from False and an empty RetornoErro, so every early exit and every caught
        ' exception reports failure.
        CupomImprimeCancelaECF = False
        RetornoErro = ""
        Try
            Dim UltimaGuid As String
            Dim DtSet As DataSet
            Dim sql As String
            Dim i As Integer : Dim j As Integer
            i = 0 : j = 0

            'Para abrir é preciso verificar se o Caixa esta Aberto
            If ModeloECF <> "BEMATECH RESTAURANTE" Then
                ' BEMATECH RESTAURANTE skips this opening validation and later uses its own
                ' restaurant cancel. All other models must pass CupomFiscalAbreValida, or the
                ' function returns False before any query runs.
                If Not CupomFiscalAbreValida(ModeloECF, "", UF, SerieECF, VendaBruta, "", "", "", comTempECF, ConnL, NumeroECF, ConfigDiaECF, arzCaixa, LojaECF, True, False, True, 0) Then
                    CupomImprimeCancelaECF = False
                    Exit Function
                End If
            End If

            DtSet = New System.Data.DataSet

            'passando os itens da mesa
            sql = ""
            '09/04/2009 - busca o valor do item pelo preço de venda, assim o cupom fiscal esta idêntico ao valor pago
            sql = "SELECT "
            sql = sql & "    [Código Produto], "
            sql = sql & "    [Nome Produto], "
            sql = sql & "    [Preço], "
            sql = sql & "    [Quantidade], "
            sql = sql & "    [guidVenda] "
            sql = sql & "FROM "
            sql = sql & "    [Movimentação] "
            sql = sql & "WHERE "
            ' Only this table's rows with a positive price are sent; zero-price rows never reach
            ' the printer.
            sql = sql & "    [Mesa] = " & C_numCampo(arzMesa, False) & " AND [Preço] > 0 "
            ' When BalcaoPendente is False, rows already tied to a counter coupon are excluded,
            ' keeping only those whose [Nº Cupom Balcão] is null or empty; when it is True, every
            ' row of the table is taken.
            If Not BalcaoPendente = True Then
                sql = sql & "    AND ([Nº Cupom Balcão] Is null or [Nº Cupom Balcão]='')   "
            End If
            ' Ordering by product code fixes the print order and also decides which guidVenda ends
            ' up in UltimaGuid.
            sql = sql & "ORDER BY "
            sql = sql & "    [Código Produto]"
            DtSet.Dispose()
            DtSet = ComCLS.RetornaDataSet(ConnR, sql, False, True)
            UltimaGuid = Nothing
            For i = 0 To DtSet.Tables(0).Rows.Count - 1
                ' UltimaGuid keeps the last non-null guidVenda in product-code order. Example:
                ' rows with guids A, null, B give B; rows A, null give A; if every row is null, it
                ' stays Nothing.
                If Not IsDBNull(DtSet.Tables(0).Rows(i).Item("guidVenda")) Then UltimaGuid = DtSet.Tables(0).Rows(i).Item("guidVenda").ToString
                ' The same long argument list goes to PreparaItemECF for every row; only the
                ' product code, quantity, price and guid change. A False result returns False at
                ' once, skipping the remaining items and the cancellation.
                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, DtSet.Tables(0).Rows(i).Item("Código Produto"), DtSet.Tables(0).Rows(i).Item("Quantidade"), DtSet.Tables(0).Rows(i).Item("Preço"), 0,
                                  Nullo, UF, SerieECF, True, VendaBruta, ConferenciaImprime, RegimeEspecial, Nullo, Nullo, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, 0, 0, 0, False, True, True, UltimaGuid) = True Then
                    j += 1
                Else
                    Exit Function
                End If
            Next

            ' Second pass: items already cancelled for this table are registered too, so the
            ' cancelled coupon covers them. This query has no BalcaoPendente filter.
            sql = "SELECT "
            sql = sql & "    [Código Produto], "
            sql = sql & "    [Nome Produto], "
            sql = sql & "    [Preço], "
            sql = sql & "    [Quantidade], "
            sql = sql & "    [guidVenda] "
            sql = sql & "FROM "
            sql = sql & "    [Pedidos Cancelados ECF] "
            sql = sql & "WHERE "
            sql = sql & "    [Mesa] = " & C_numCampo(arzMesa, False) & " AND [Preço] > 0 "
            sql = sql & "ORDER BY "
            sql = sql & "    [Código Produto]"
            ' The previous query's DataSet is disposed before the variable is replaced.
            DtSet.Dispose()
            DtSet = ComCLS.RetornaDataSet(ConnR, sql, False, True)
            For i = 0 To DtSet.Tables(0).Rows.Count - 1
                ' Cancelled items pass their own guidVenda, and UltimaGuid is not updated from
                ' this table. ToString on a DBNull value gives an empty string.
                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, DtSet.Tables(0).Rows(i).Item("Código Produto"), DtSet.Tables(0).Rows(i).Item("Quantidade"), DtSet.Tables(0).Rows(i).Item("Preço"), 0,
                                  Nullo, UF, SerieECF, True, VendaBruta, ConferenciaImprime, RegimeEspecial, Nullo, Nullo, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, 0, 0, 0, False, True, True, DtSet.Tables(0).Rows(i).Item("guidVenda").ToString) = True Then
                    j += 1
                Else
                    Exit Function
                End If
            Next

            ' The cancel receives the UltimaGuid from the Movimentação pass; if that pass had no
            ' rows with a guid, it receives Nothing.
            If ModeloECF <> "BEMATECH RESTAURANTE" Then
                'Cancela o Cupom Fiscal
                If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, LojaECF, UF, "", "", UltimaGuid) Then
                    CupomImprimeCancelaECF = False
                    Exit Function
                End If
            Else
                ' BEMATECH RESTAURANTE cancels through the restaurant-specific routine, which
                ' takes the table and both connection strings instead of the coupon identifiers.
                If Not CancelaCupomRestauranteECF(ModeloECF, arzMesa, comTempECF, ConnR, ConnL) Then
                    CupomImprimeCancelaECF = False
                    Exit Function
                End If
            End If
            ' Set only after every item was sent and the cancel succeeded.
            CupomImprimeCancelaECF = True

        Catch ex As Exception
            ' Exceptions from the queries, item preparation or the cancel are only shown; the
            ' result stays False as set at the start.
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

End Class
