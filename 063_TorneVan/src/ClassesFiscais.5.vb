' Reads counters from several fiscal printer (ECF) drivers, chosen by model name: the CCF, the
' non-fiscal operation count, the credit/debit voucher count and the management report count. Each
' of the four query functions first calls frmClear and logFile. It then picks a driver by the
' exact ModeloECF string and calls that driver's query. On success it copies the driver's
' ExibeRetorno into RetornoTexto; on failure it copies ExibeErro into RetornoErro. Emitido chooses
' between the last issued number as read and the next number, which is computed through CDbl2 plus
' one, so callers read RetornoTexto or RetornoErro after the Boolean result.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Converts text to Double and returns 0 for Nothing or for text that is blank after trimming,
    ''' so an empty device reply counts as zero. If the conversion fails, it calls
    ''' KeyBloqueado(False) and shows the exception message. It then returns 0, because the result
    ''' variable was never assigned; "12a", for example, gives 0 after the message box. Being
    ''' Shared, it needs no instance.
    ''' </summary>
    Public Shared Function CDbl2(Texto As String) As Double
        Try
            If Texto Is Nothing Then
                CDbl2 = 0
            Else
                ' Trim is used only for the blank test; CDbl receives the text untrimmed.
                If Texto.Trim = "" Then
                    CDbl2 = 0
                Else
                    ' CDbl parses with the current culture's number separators.
                    CDbl2 = CDbl(Texto)
                End If
            End If
        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Follows the same rules as CDbl2 but returns a Decimal and is an instance member, so it needs
    ''' a ClassesFiscais object. A failed conversion is written to the log through GravaLogErro
    ''' instead of a message box, and 0 is returned because the result is never assigned.
    ''' </summary>
    Public Function CDec2(Texto As String) As Decimal
        Try
            If Texto Is Nothing Then
                CDec2 = 0
            Else
                If Texto.Trim = "" Then
                    CDec2 = 0
                Else
                    CDec2 = CDec(Texto)
                End If
            End If
        Catch ex As Exception
            KeyBloqueado(False)
            ' The rejected input is added to the log entry so that it can be seen later.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Parametro = " & Texto, True)
        End Try
    End Function


    ''' <summary>
    ''' FUNCAO PARA RETORNAR O CCF
    ''' </summary>
    ''' <param name="ModeloECF">
    ''' Modelo da impressora fiscal que está sendo usada;
    ''' </param>
    Public Function ChecaCCFECF(ModeloECF As String, Emitido As Boolean, Optional ByVal G_ECF As Boolean = False, Optional MostraErro As Boolean = True) As Boolean

        ' Set to False first so that an exception caught below, or an unknown model, leaves the
        ' result False.
        ChecaCCFECF = False

        frmClear("")

        Try
            ' The entry is logged before the device is queried, so this log line appears even when
            ' the query later fails.
            logFile("ChecaCCFECF", True, "com SUCESSO")

            ' Model names must match exactly. Visual Basic Case clauses do not fall through, so a
            ' model with an empty clause leaves the Select and reaches the True at the end with no
            ' device query and RetornoTexto unchanged. Here that applies to "AFRAC",
            ' "DARUMA318"/"DARUMA 345", "BEMATECH MP20"/"BEMATECH RESTAURANTE" and "ZPM".
            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                    ' For G-ECF the result is only that of ValidaGECF; no counter is read and
                    ' RetornoTexto is not set.
                    If ClasseGECF.ValidaGECF(True) Then
                        ChecaCCFECF = True
                    Else
                        ChecaCCFECF = False
                    End If
                    Exit Function

                Case "DARUMA318", "DARUMA 345"
                Case "DARUMA 600"

                    ' Daruma is queried through its general information call with fixed arguments.
                    ' On failure the driver's error text is passed on and the function returns
                    ' False.
                    If DARUMA32.DarumaRetornaInformacaoECF("30", "6", MostraErro) = False Then
                        ChecaCCFECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    End If
                    ' When Emitido is True, the counter is returned as the printer reports it.
                    ' When False, the next number is returned: a reply of "000123" gives 123 + 1 =
                    ' 124, without the leading zeros, and a blank reply gives 0 + 1 = 1.
                    If Emitido Then
                        ChecaCCFECF = True
                        RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                    Else
                        ChecaCCFECF = True
                        RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                    End If

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE"
                Case "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                    ' G_ECF is passed only to this Bematech driver; no other driver in this file
                    ' receives it.
                    If _ecfBema.BematechChecaCCFECF(G_ECF, MostraErro) = False Then
                        ChecaCCFECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        If Emitido Then
                            ChecaCCFECF = True
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                        Else
                            ChecaCCFECF = True
                            ' The next number is computed as in the Daruma branch, so a blank
                            ' Bematech reply also gives 1.
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                        End If

                    End If

                    Exit Function

                Case "EPSON"
                    ' Epson and Sweda are called through their class names, while Bematech and
                    ' Elgin are used through the _ecfBema and _ecfElgin members.
                    If ClassesEpson.EpsonChecaCCFECF(MostraErro) = False Then
                        ChecaCCFECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        If Emitido Then
                            ChecaCCFECF = True
                            RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                        Else
                            ChecaCCFECF = True
                            RetornoTexto = CDbl2(Trim(ClassesEpson.ExibeRetorno)) + 1
                        End If
                    End If
                    Exit Function
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaCCFECF(MostraErro) = False Then
                        ChecaCCFECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        If Emitido Then
                            ChecaCCFECF = True
                            RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                        Else
                            ChecaCCFECF = True
                            RetornoTexto = CDbl2(Trim(ClassesSweda.ExibeRetorno)) + 1
                        End If
                    End If
                    Exit Function
                Case "ZPM"
                Case "ELGIN LOGGER"
                    ' Only "ELGIN LOGGER" reaches this driver; "ZPM" stops at its own empty
                    ' clause.
                    If _ecfElgin.ElginChecaCCFECF(MostraErro) = False Then
                        ChecaCCFECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        If Emitido Then
                            ChecaCCFECF = True
                            RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                        Else
                            ChecaCCFECF = True
                            RetornoTexto = CDbl2(Trim(_ecfElgin.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case Else
                    ' An unlisted model returns False, as set at entry, and leaves this text in
                    ' RetornoErro.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Exit Function
            End Select

            ' Reached only by models with an empty Case clause, since every branch that queries a
            ' driver exits earlier.
            ChecaCCFECF = True

        Catch ex As Exception
            ' A driver exception is shown to the user after KeyBloqueado(False) is called, and the
            ' result stays False. Of the four query functions, only this one calls KeyBloqueado in
            ' its handler.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' FUNCAO PARA RETORNAR O NÚMERO DE CUPOM NÃO FISCAIS 
    ''' EMITIDOS OU POR EMITIR  - PARA ECF 
    ''' </summary>
    ''' <param name="ModeloECF">
    ''' Modelo da impressora fiscal que está sendo usada;
    ''' </param>
    Public Function OperacoesNaoFiscalNumeroECF(ModeloECF As String, Emitido As Boolean, Optional MostraErro As Boolean = True) As Boolean

        ' MostraErro is passed only to the Bematech driver here; the Daruma, Epson, Sweda and
        ' Elgin calls do not receive it.
        OperacoesNaoFiscalNumeroECF = False

        frmClear("")

        Try
            logFile("OperacoesNaoFiscalNumeroECF", True, "com SUCESSO")

            ' The model groups differ from ChecaCCFECF. "DARUMA 345" and "DARUMA 600" both query
            ' the device here. Every Bematech name shares one branch, including "BEMATECH MP4000",
            ' which the other three functions send to Case Else.
            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                    If ClasseGECF.ValidaGECF(True) Then
                        OperacoesNaoFiscalNumeroECF = True
                    Else
                        OperacoesNaoFiscalNumeroECF = False
                    End If
                    Exit Function

                Case "DARUMA 345", "DARUMA 600"

                    ' The Daruma non-fiscal counter call takes no arguments, so no error display
                    ' option reaches it.
                    If DARUMA32.DarumaNumeroOperacoesNaoFiscalECF() = False Then
                        OperacoesNaoFiscalNumeroECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If Emitido Then
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                        Else
                            OperacoesNaoFiscalNumeroECF = True
                            ' The next number is computed as CDbl2 of the reply plus one, so
                            ' "000045" gives 46.
                            RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                        End If
                    End If

                    Exit Function

                Case "DARUMA318"
                    OperacoesNaoFiscalNumeroECF = False

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechNumeroOperacoesNaoFiscalECF(MostraErro) = False Then
                        OperacoesNaoFiscalNumeroECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        If Emitido Then
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                        Else
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "EPSON"

                    ' The Epson and Sweda counter queries are called with no arguments.
                    If ClassesEpson.EpsonNumeroOperacoesNaoFiscalECF = False Then
                        OperacoesNaoFiscalNumeroECF = False
                        RetornoErro = ClassesEpson.ExibeErro

                    Else
                        If Emitido Then
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                        Else
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesEpson.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaNumeroOperacoesNaoFiscalECF = False Then
                        OperacoesNaoFiscalNumeroECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        If Emitido Then
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                        Else
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesSweda.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "ZPM"
                Case "ELGIN LOGGER"

                    ' As in ChecaCCFECF, only "ELGIN LOGGER" reaches the Elgin driver.
                    If _ecfElgin.ElginNumeroOperacoesNaoFiscalECF = False Then
                        OperacoesNaoFiscalNumeroECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        If Emitido Then
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                        Else
                            OperacoesNaoFiscalNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfElgin.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case Else
                    ' An unknown model leaves the result False and sets this message.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Exit Function
            End Select

            ' Reached by models whose branch does not exit, such as "AFRAC" and "ZPM".
            OperacoesNaoFiscalNumeroECF = True

        Catch ex As Exception
            ' Only a message box is shown here; KeyBloqueado is not called, and the result keeps
            ' its last assigned value.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' FUNCAO PARA RETORNAR RETORNAR O NÚMERO DE CUPONS DE CREDITO-DEBITO 
    ''' EMITIDOS OU POR EMITIR  - PARA ECF 
    ''' </summary>
    ''' <param name="ModeloECF">
    ''' Modelo da impressora fiscal que está sendo usada;
    ''' </param>
    Public Function CreditoDebitoNumeroECF(ModeloECF As String, Emitido As Boolean) As Boolean

        ' This function takes no MostraErro, so none of the drivers below receives that option.
        CreditoDebitoNumeroECF = False

        frmClear("")

        Try
            logFile("CreditoDebitoNumeroECF", True, "com SUCESSO")

            ' Daruma 345 and 600 query the device, as in the non-fiscal count. The Bematech names
            ' are split as in ChecaCCFECF, so "BEMATECH MP20" and "BEMATECH RESTAURANTE" return
            ' True without a query, and "BEMATECH MP4000" reaches Case Else.
            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                    If ClasseGECF.ValidaGECF(True) Then
                        CreditoDebitoNumeroECF = True
                    Else
                        CreditoDebitoNumeroECF = False
                    End If
                    Exit Function

                Case "DARUMA 345", "DARUMA 600"

                    ' On a driver failure, ExibeErro is copied to RetornoErro and RetornoTexto is
                    ' left as it was.
                    If DARUMA32.DarumaNumeroCreditoDebitoECF() = False Then
                        CreditoDebitoNumeroECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If Emitido Then
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                        Else
                            CreditoDebitoNumeroECF = True
                            ' The next voucher number is the parsed reply plus one; a reply of "7"
                            ' gives 8.
                            RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                        End If
                    End If

                    Exit Function

                Case "DARUMA318"
                    CreditoDebitoNumeroECF = False

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE"
                Case "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                    If _ecfBema.BematechNumeroCreditoDebitoECF() = False Then
                        CreditoDebitoNumeroECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        If Emitido Then
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                        Else
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "EPSON"

                    ' Epson is queried with no arguments; its error text becomes RetornoErro on
                    ' failure.
                    If ClassesEpson.EpsonNumeroCreditoDebitoECF() = False Then
                        CreditoDebitoNumeroECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        If Emitido Then
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                        Else
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesEpson.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaNumeroCreditoDebitoECF = False Then
                        CreditoDebitoNumeroECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        If Emitido Then
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                        Else
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesSweda.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "ZPM"
                Case "ELGIN LOGGER"

                    ' Only "ELGIN LOGGER" queries the Elgin driver; "ZPM" reaches the final True
                    ' without a query.
                    If _ecfElgin.ElginNumeroCreditoDebitoECF = False Then
                        CreditoDebitoNumeroECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        If Emitido Then
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                        Else
                            CreditoDebitoNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfElgin.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case Else
                    ' An unknown model returns False with this message.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Exit Function
            End Select

            ' Reached only by models with an empty clause, which therefore report success with no
            ' counter read.
            CreditoDebitoNumeroECF = True

        Catch ex As Exception
            ' An exception is shown in a message box, and the result keeps its last assigned
            ' value.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' FUNCAO PARA RETORNAR RETORNAR O NÚMERO DE RELATÓRIO GERENCIAL
    ''' EMITIDOS OU POR EMITIR  - PARA ECF 
    ''' </summary>
    ''' <param name="ModeloECF">
    ''' Modelo da impressora fiscal que está sendo usada;
    ''' </param>
    Public Function RelatorioGerencialNumeroECF(ModeloECF As String, Emitido As Boolean) As Boolean

        ' Starts False so that an exception or an unknown model returns False.
        RelatorioGerencialNumeroECF = False

        frmClear("")

        Try
            logFile("RelatorioGerencialNumeroECF", True, "com SUCESSO")

            ' As in ChecaCCFECF, "DARUMA318" and "DARUMA 345" share an empty clause and return
            ' True without a query, so only "DARUMA 600" reaches the Daruma driver here.
            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                    If ClasseGECF.ValidaGECF(True) Then
                        RelatorioGerencialNumeroECF = True
                    Else
                        RelatorioGerencialNumeroECF = False
                    End If
                    Exit Function

                Case "DARUMA318", "DARUMA 345"
                Case "DARUMA 600"

                    ' Daruma's report counter call takes no arguments; on failure its ExibeErro
                    ' becomes RetornoErro.
                    If DARUMA32.DarumaNumeroRelatorioGerencialECF() = False Then
                        RelatorioGerencialNumeroECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If Emitido Then
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                        Else
                            RelatorioGerencialNumeroECF = True
                            ' The next report number is the parsed reply plus one, so a blank
                            ' reply gives 1.
                            RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                        End If
                    End If

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE"
                Case "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                    ' Only the MP25, MP2000 and MP4200 names reach this call; MP20 and RESTAURANTE
                    ' stop at the empty clause above.
                    If _ecfBema.BematechNumeroRelatorioGerencialECF() = False Then
                        RelatorioGerencialNumeroECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        If Emitido Then
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                        Else
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "EPSON"

                    If ClassesEpson.EpsonNumeroRelatorioGerencialECF() = False Then
                        RelatorioGerencialNumeroECF = False
                        RetornoErro = ClassesEpson.ExibeErro

                    Else
                        If Emitido Then
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                        Else
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesEpson.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaNumeroRelatorioGerencialECF = False Then
                        RelatorioGerencialNumeroECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        If Emitido Then
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                        Else
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = CDbl2(Trim(ClassesSweda.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case "ZPM"
                Case "ELGIN LOGGER"

                    ' Only "ELGIN LOGGER" queries the Elgin report counter.
                    If _ecfElgin.ElginNumeroRelatorioGerencialECF = False Then
                        RelatorioGerencialNumeroECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        If Emitido Then
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                        Else
                            RelatorioGerencialNumeroECF = True
                            RetornoTexto = CDbl2(Trim(_ecfElgin.ExibeRetorno)) + 1
                        End If

                    End If
                    Exit Function

                Case Else
                    ' An unlisted model returns False and sets this message for the caller.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Exit Function
            End Select

            ' Reached only by models whose Case clause has no body.
            RelatorioGerencialNumeroECF = True

        Catch ex As Exception
            ' A driver exception is shown to the user, and the result keeps its last assigned
            ' value.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
