' Sends non-fiscal output to an ECF printer by choosing a driver object from an exact model
' string: linked text, managerial reports, sangria and paper cutting. Each public method returns a
' Boolean and also reports through the shared fields RetornoErro and RetornoTexto, which any later
' driver call overwrites. After a successful print, the report and sangria paths read counters
' from the printer through ChecaCOOECF and related queries. Each query leaves its value in
' RetornoTexto, so each value is copied before the next query, and then ComCLS.logECF writes a
' record. ComTHC reads a Bematech ini setting that decides whether a Bematech report is opened
' explicitly before it is printed.
Imports System.ServiceProcess

Imports System.IO.Ports
Imports ClassesSelleRioNet.Configuracoes
Imports SegurancaSelleRio
Imports System.Net.Sockets

Partial Public Class ClassesFiscais

#Region " DECLARAÇÕES DE VARIAVEIS "
#Region " ECF BEMATC "
#End Region
#Region " ECF ELGIN "
#End Region
#End Region

#Region "IMPRIME TEXTO NAO FISCAL "

    ''' <summary>
    ''' Prints TextoVinculado through the driver for ModeloECF. Success is taken only from the
    ''' driver's Boolean result; the printer's return text is not checked here as it is in the
    ''' report and sangria paths.
    ''' </summary>
    Public Function ImprimeTextoVinculadoECF(ByVal ModeloECF As String, ByVal TextoVinculado As String) As Boolean
        ' The result starts False, so the empty AFRAC, G-ECF, DARUMA318 and EPSON cases return
        ' False without printing anything.
        ImprimeTextoVinculadoECF = False

        frmClear("")

        Try


            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    ' On failure the driver's error text is copied to RetornoErro; on success its
                    ' return text goes to RetornoTexto. The Bematech, Sweda and Elgin branches
                    ' below follow the same pattern.
                    If Not DARUMA32.DarumaImprimeTextoVinculadoECF(TextoVinculado) Then
                        ImprimeTextoVinculadoECF = False

                        RetornoErro = DARUMA32.ExibeErro

                        Exit Function
                    Else
                        ImprimeTextoVinculadoECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Exit Function
                    End If
                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechImprimeTextoVinculadoECF(TextoVinculado) Then
                        ImprimeTextoVinculadoECF = False

                        RetornoErro = _ecfBema.ExibeErro

                        Exit Function
                    Else
                        ImprimeTextoVinculadoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If
                Case "EPSON"

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaImprimeTextoVinculadoECF(TextoVinculado) Then
                        ImprimeTextoVinculadoECF = False

                        RetornoErro = ClassesSweda.ExibeErro

                        Exit Function
                    Else
                        ImprimeTextoVinculadoECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                ' ZPM calls no driver and reports success, leaving RetornoErro and RetornoTexto as
                ' they were.
                Case "ZPM"
                    ImprimeTextoVinculadoECF = True

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginImprimeTextoVinculadoECF(TextoVinculado) Then
                        ImprimeTextoVinculadoECF = False

                        RetornoErro = _ecfElgin.ExibeErro

                        Exit Function
                    Else
                        ImprimeTextoVinculadoECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Exit Function
                    End If

                Case Else
                    ' An unknown model string sets this message so the caller can show why nothing
                    ' printed.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    ImprimeTextoVinculadoECF = False
                    Exit Function
            End Select


        Catch ex As Exception
            ' An exception from a driver call is shown in a message box, and the result keeps its
            ' last value, which is False unless a True was already assigned.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Trims the report text and strips every leading CRLF pair. Example: "  " &amp; vbCrLf &amp;
    ''' vbCrLf &amp; "TOTAL" becomes vbCrLf &amp; vbCrLf &amp; "TOTAL" after Trim, which removes
    ''' only spaces, and then "TOTAL" after the loop.
    ''' </summary>
    Private Function LimpaTextoRG(strTextoECF As String) As String
        Try
            strTextoECF = Trim(strTextoECF)
            ' The loop removes only complete CRLF pairs at the start; a lone CR or LF and any
            ' trailing line breaks stay in the text.
            Do While Mid(strTextoECF, 1, 2) = vbCrLf
                strTextoECF = Mid(strTextoECF, 3)
            Loop
            Return strTextoECF
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

#Region "IMPRIME RELATORIO GERENCIAL"
    ''' <summary>
    ''' Prints a managerial report in this order: validation checks, stock and ini housekeeping,
    ''' text cleanup, an optional per-model open, the print, a check of the printer's return, then
    ''' mapping of the report name, counter reads and a log record. The Finally block closes the
    ''' report or cuts the paper on every exit.
    ''' </summary>
    Public Overloads Function ImprimeRelatorioGerencialECF(ByVal ModeloECF As String, ByRef TextoECF As String, ByVal RelCampo As String, ByVal UF As String,
                                                  ByVal comTempECF As Boolean, ByVal SerieECF As String, ByVal ConnL As String,
                                                  ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal arzLoja As String,
                                                  ByVal NumeroECF As String, Optional ByVal FechaGerencial As Boolean = True, Optional Remoto As Boolean = False,
                                                  Optional MostraErro As Boolean = True, Optional ByVal docCliente As String = "") As Boolean


        ImprimeRelatorioGerencialECF = False

        Try
            frmClear("")
            ' Aberto records that this call opened the report. A failed print then still goes to
            ' FechadoRG for counters and logging instead of leaving at once.
            Dim Aberto As Boolean = False
            logFile("ImprimeRelatorioGerencialECF", True, "com SUCESSO")

            ' The date, serial and totals checks must all pass before anything prints. A failure
            ' returns False, but the Finally block below still closes the report or cuts the
            ' paper.
            If Not dataCompara(ModeloECF) Then
                ImprimeRelatorioGerencialECF = False
                Exit Function
            End If

            If Not serieCompara(ModeloECF, True, UF, MostraErro) Then
                ImprimeRelatorioGerencialECF = False
                Exit Function
            End If

            If Not totalCompara(ModeloECF, True) Then
                ImprimeRelatorioGerencialECF = False
                Exit Function
            End If

            ' These run before the text is examined, so they happen even when the report text
            ' turns out to be blank.
            MovimentaEstoquePAF()
            checaExisteECF_INI()

            ' TextoECF is ByRef, so the cleaned text is written back to the caller's variable.
            TextoECF = LimpaTextoRG(TextoECF)

            ' Blank text skips printing, counters and logging and returns True from the Else
            ' branch at the end.
            If Not String.IsNullOrEmpty(TextoECF.Trim) Then
                Select Case ModeloECF
                    ' AFRAC returns False without printing; the Finally block still runs.
                    Case "AFRAC"
                        Exit Function

                    Case "G-ECF"
                        ' G-ECF returns directly with the driver's result, so no counters are read
                        ' and no log record is written.
                        If ClasseGECF.GECFImprimeRelatorioGerencial(TextoECF, RelCampo, Remoto) Then
                            ImprimeRelatorioGerencialECF = True
                        Else
                            ImprimeRelatorioGerencialECF = False
                        End If
                        Exit Function

                    Case "DARUMA 345", "DARUMA 600"
                        ' Because the condition includes Or True, UF plays no part. The explicit
                        ' open happens only for DARUMA 600, and DARUMA 345 prints without it.
                        If (UF = "AL" Or True) And ModeloECF = "DARUMA 600" Then
                            If Not DARUMA32.DarumaAbreRelatorioGerencialECF(RelCampo) Then
                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            Else

                                Aberto = True
                            End If
                        End If

                        ' If the print fails after an explicit open, control still goes to
                        ' FechadoRG with the result False, so counters are read and a record is
                        ' logged even though the function returns False.
                        If Not DARUMA32.DarumaImprimeRelatorioGerencialECF(TextoECF, MostraErro) Then
                            If Aberto Then
                                GoTo FechadoRG
                            End If

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        Else

                            ' An empty printer return or a light error (ErroLeve) counts as
                            ' success. Any other return fails and either jumps to FechadoRG, when
                            ' the report was opened, or exits. The Bematech, Epson, Sweda and
                            ' Elgin branches repeat this rule.
                            If Trim(DARUMA32.DarumaRetornoECF(MostraErro)) = "" Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            ElseIf DARUMA32.ErroLeve Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            Else
                                If Aberto Then
                                    GoTo FechadoRG
                                End If

                                ImprimeRelatorioGerencialECF = False
                                Exit Function
                            End If

                        End If

                    Case "DARUMA318"
                        Exit Function

                    Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                        ' Bematech opens the report explicitly only when ComTHC is True. Unlike
                        ' the other open steps, a failed open here copies the driver error into
                        ' RetornoErro.
                        If ComTHC() Then
                            If Not _ecfBema.BematechAbreRelatorioGerencialECF(RelCampo, ModeloECF, MostraErro) Then
                                RetornoErro = _ecfBema.ExibeErro

                                ImprimeRelatorioGerencialECF = False
                                Exit Function
                            Else
                                Aberto = True
                            End If
                        End If

                        If Not _ecfBema.BematechImprimeRelatorioGerencialECF(TextoECF, MostraErro) Then
                            If Aberto Then
                                GoTo FechadoRG
                            End If

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        Else
                            If Trim(_ecfBema.BematechRetornoECF(MostraErro)) = "" Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            ElseIf _ecfBema.ErroLeve Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            Else
                                If Aberto Then
                                    GoTo FechadoRG
                                End If

                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            End If

                        End If

                    Case "EPSON"
                        ' The Or True makes this condition hold for every UF, so Epson always
                        ' opens the report before printing.
                        If UF = "AL" Or True Then
                            If Not ClassesEpson.EpsonAbreRelatorioGerencial(RelCampo) Then
                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            Else

                                Aberto = True
                            End If
                        End If
                        ' The firmware version is stored in RetornoTexto with dots removed, for
                        ' example "01.02.03" becomes "010203", or 0 when the query fails.
                        ' ChecaCOOECF overwrites it later at FechadoRG.
                        If Not ClassesEpson.EpsonRetornaFirmwareECF() Then
                            RetornoTexto = 0
                        Else
                            RetornoTexto = Replace(ClassesEpson.ExibeRetorno, ".", "")
                        End If

                        ' The Epson print call takes RelCampo as well as the text, unlike the
                        ' other drivers.
                        If Not ClassesEpson.EpsonImprimeRelatorioGerencialECF(TextoECF, RelCampo, MostraErro) Then
                            If Aberto Then
                                GoTo FechadoRG
                            End If

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        Else

                            If Trim(ClassesEpson.EpsonRetornoECF(MostraErro)) = "" Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG

                            ElseIf ClassesEpson.ErroLeve Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            Else
                                If Aberto Then
                                    GoTo FechadoRG
                                End If

                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            End If

                        End If
                    Case "SWEDA MFD"
                        ' As with Epson, the open step always runs for Sweda whatever the UF.
                        If UF = "AL" Or True Then
                            If Not ClassesSweda.SwedaAbreRelatorioGerencial(RelCampo) Then
                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            Else

                                Aberto = True
                            End If
                        End If


                        If Not ClassesSweda.SwedaImprimeRelatorioGerencialECF(TextoECF, MostraErro) Then
                            If Aberto Then
                                GoTo FechadoRG
                            End If

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        Else

                            If Trim(ClassesSweda.SwedaRetornoECF(MostraErro)) = "" Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG

                            ElseIf ClassesSweda.ErroLeve Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            Else
                                If Aberto Then
                                    GoTo FechadoRG
                                End If

                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            End If

                        End If
                    Case "ZPM"
                        ' ZPM has no open step. It prints and then closes with ZPMFechaCupomECF,
                        ' passing a single space, and returns without counters or logging; the
                        ' Finally block still calls FechaRelatorioGerencialECF.
                        If Not ClassesZPM.ZPMImprimeRelatorioGerencialECF(TextoECF) Then
                            RetornoErro = ClassesZPM.ExibeErro

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        End If

                        If ClassesZPM.ZPMFechaCupomECF(Space(1)) Then
                            ImprimeRelatorioGerencialECF = True
                            Exit Function
                        Else
                            RetornoErro = ClassesZPM.ExibeErro

                            ImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    Case "ELGIN LOGGER"
                        ' Elgin always opens the report first, and its return query passes a
                        ' second True argument that the other drivers' queries lack.
                        If UF = "AL" Or True Then
                            If Not _ecfElgin.ElginAbreRelatorioGerencialECF(RelCampo, MostraErro) Then
                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            Else

                                Aberto = True
                            End If
                        End If

                        If Not _ecfElgin.ElginImprimeRelatorioGerencialECF(TextoECF, MostraErro) Then
                            If Aberto Then
                                GoTo FechadoRG
                            End If

                            ImprimeRelatorioGerencialECF = False

                            Exit Function
                        Else

                            If Trim(_ecfElgin.ElginRetornoECF(MostraErro, True)) = "" Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG

                            ElseIf _ecfElgin.ErroLeve Then
                                ImprimeRelatorioGerencialECF = True
                                GoTo FechadoRG
                            Else
                                If Aberto Then
                                    GoTo FechadoRG
                                End If

                                ImprimeRelatorioGerencialECF = False

                                Exit Function
                            End If

                        End If

                    Case Else
                        ' An unknown model string returns False with this message; the Finally
                        ' block still runs for that model.
                        RetornoErro = "Modelo não existente."
                        ImprimeRelatorioGerencialECF = False
                        Exit Function
                End Select

' Reached only by GoTo from a branch that printed successfully or that opened the report. The
' result here may therefore already be True or still False.
FechadoRG:
                ' Maps the report name to a short code for the log: "Reg. de Venda" becomes "RV",
                ' "Confer. de Mesa" becomes "CM", and any other name, including an empty one,
                ' becomes "RG". The comparisons use UCase, so case in RelCampo does not matter.
                If Not UCase(RelCampo) = "REG. DE VENDA" And Not UCase(RelCampo) = "CONFER. DE MESA" Then
                    RelCampo = "RG"
                End If

                If UCase(RelCampo) = "REG. DE VENDA" Then
                    RelCampo = "RV"
                End If
                If UCase(RelCampo) = "CONFER. DE MESA" Then
                    RelCampo = "CM"
                End If

                Dim RCOORG As String
                Dim RONFRG As String
                Dim RERG As String

                ' Each query leaves its answer in RetornoTexto, which is why the value is copied
                ' straight after each call. Any failed query returns False even though the report
                ' already printed.
                If ChecaCOOECF(ModeloECF, True, False, MostraErro) Then
                    RCOORG = RetornoTexto
                Else
                    ImprimeRelatorioGerencialECF = False

                    Exit Function
                End If

                If OperacoesNaoFiscalNumeroECF(ModeloECF, True, MostraErro) Then
                    RONFRG = RetornoTexto
                Else
                    ImprimeRelatorioGerencialECF = False

                    Exit Function
                End If

                If RelatorioGerencialNumeroECF(ModeloECF, True) Then
                    RERG = RetornoTexto
                Else
                    ImprimeRelatorioGerencialECF = False

                    Exit Function
                End If

                ' When FechaGerencial is False no record is written here, and the Finally block
                ' only cuts the paper instead of closing the report.
                If FechaGerencial Then
                    ' A failed log write turns the result False; a successful one leaves the
                    ' result set by the print branch.
                    If Not ComCLS.logECF(ConnL,
                                         False,
                                         SerieECF,
                                         0,
                                         RCOORG,
                                         Now,
                                         0,
                                         0,
                                         "",
                                         0,
                                         "",
                                         0,
                                         "",
                                         0,
                                         "",
                                         "",
                                         docCliente,
                                         False,
                                         ConfigDiaECF,
                                         arzCaixa,
                                         arzLoja,
                                         NumeroECF,
                                         RONFRG,
                                         RERG,
                                         0,
                                         RelCampo,
                                         False,
                                         False,
                                         0,
                                         0,
                                         0,
                                         0,
                                         0,
                                         0,
                                         0,
                                         False,
                                         False,
                                         False,
                                         False,
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         "",
                                         0,
                                         "",
                                         Nothing,
                                         0,
                                         Nothing,
                                         False,
                                         Nothing,
                                         Nothing,
                                         Nothing,
                                         0
                                         ) Then
                        ImprimeRelatorioGerencialECF = False
                        Exit Function
                    End If
                End If


            Else
                ImprimeRelatorioGerencialECF = True
            End If
        Catch ex As Exception
            ' The exception is logged together with its full text, and the result keeps whatever
            ' value it held when the exception was raised.
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        Finally
            ' Finally runs on every Exit Function inside the Try, including the early exits after
            ' failed checks, so closing or cutting happens even when nothing was printed.
            If FechaGerencial Then
                FechaRelatorioGerencialECF(ModeloECF, False)
                ' Clears the caller's ByRef text once the report is closed.
                TextoECF = ""
            Else
                AcionaGuilhotinaECF(ModeloECF)
            End If

        End Try


    End Function
#End Region

#Region "ACIONA GUILHOTINA "

    ''' <summary>
    ''' Cuts the paper on models whose driver call is wired here. The models with empty cases return
    ''' True without cutting, and a model string not listed, such as BEMATECH MP4000, falls to Case
    ''' Else and returns False.
    ''' </summary>
    Public Function AcionaGuilhotinaECF(ByVal ModeloECF As String) As Boolean

        AcionaGuilhotinaECF = False

        frmClear("")

        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                ' Only DARUMA 600 among the Daruma models has a cut call.
                Case "DARUMA 600"
                    DARUMA32.DarumaAcionaGuilhotina()
                Case "DARUMA 345", "DARUMA318"

                ' Only MP2000 and MP4200 among the Bematech models have a cut call; the next case
                ' lists the ones that succeed without cutting.
                Case "BEMATECH MP2000", "BEMATECH MP4200"
                    _ecfBema.BematechAcionaGuilhotina()
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE"
                Case "EPSON"
                    ClassesEpson.EpsonAcionaGuilhotina()
                Case "SWEDA MFD"
                    ClassesSweda.SwedaAcionaGuilhotina()
                Case "ZPM"

                Case "ELGIN LOGGER"
                    _ecfElgin.ElginAcionaGuilhotina()
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    AcionaGuilhotinaECF = False
                    Exit Function
            End Select
            ' The driver cut calls' own results are ignored; reaching this line is enough to
            ' return True.
            AcionaGuilhotinaECF = True
        Catch ex As Exception
            ' Exceptions are shown in a message box and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "SANGRIA "

    ''' <summary>
    ''' Prints a sangria of ValorECF and, when comTempECF is True, reads the COO and non-fiscal
    ''' operation counters and writes a log record. It has no open step and no Finally block, unlike
    ''' the report path.
    ''' </summary>
    Public Function SangriaImprimeECF(ByVal ModeloECF As String, ByVal ValorECF As String, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal arzLoja As String, ByVal NumeroECF As String, ByVal UF As String, Comentario As String) As Boolean

        SangriaImprimeECF = False

        frmClear("")
        Dim COOSG As String
        Dim RONFSG As String

        Try

            ' The serial check always shows its errors here. The totals check runs only when
            ' comTempECF is True.
            If Not serieCompara(ModeloECF, True, UF, True) Then
                SangriaImprimeECF = False
                Exit Function
            End If

            If comTempECF Then
                If Not totalCompara(ModeloECF, True) Then
                    SangriaImprimeECF = False
                    Exit Function
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"
                    ' AFRAC returns False without printing.
                    Exit Function

                Case "G-ECF"
                    ' G-ECF returns directly with the driver's result, with no counters or log.
                    If ClasseGECF.GECFImprimeSangria(ValorECF) Then
                        SangriaImprimeECF = True
                        Exit Function
                    Else
                        SangriaImprimeECF = False
                        Exit Function
                    End If


                Case "DARUMA 345", "DARUMA 600"
                    ' A driver failure returns False with its error text. After a successful call,
                    ' an empty printer return or a light error counts as success and goes to
                    ' FechadoSG, and any other return fails at once.
                    If Not DARUMA32.DarumaImprimeSangriaECF(ValorECF) Then
                        SangriaImprimeECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else

                        If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        ElseIf DARUMA32.ErroLeve Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        Else
                            SangriaImprimeECF = False
                            Exit Function
                        End If

                    End If

                Case "DARUMA318"
                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' Only the Bematech driver receives Comentario.
                    If Not _ecfBema.BematechImprimeSangriaECF(ValorECF, Comentario) Then
                        SangriaImprimeECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        ElseIf _ecfBema.ErroLeve Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        Else
                            SangriaImprimeECF = False
                            Exit Function
                        End If
                    End If

                Case "EPSON"
                    ' The Epson driver is given the configured version and release values from
                    ' Config.
                    If Not ClassesEpson.EpsonImprimeSangriaECF(ValorECF, ClassesSelleRioNet.Configuracoes.Config.ConfigVersao, ClassesSelleRioNet.Configuracoes.Config.ConfigRelease) Then
                        SangriaImprimeECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        ElseIf ClassesEpson.ErroLeve Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        Else
                            SangriaImprimeECF = False
                            Exit Function
                        End If
                    End If


                Case "ZPM"
                    ' ZPM takes the driver's Boolean as final, keeps its return text in
                    ' RetornoTexto and returns without counters or logging.
                    If Not ClassesZPM.ZPMImprimeSangriaECF(ValorECF) Then
                        SangriaImprimeECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        SangriaImprimeECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Exit Function
                    End If

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginImprimeSangriaECF(ValorECF) Then
                        SangriaImprimeECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        ' The Elgin return query passes a second True argument, as in the report
                        ' path.
                        If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        ElseIf _ecfElgin.ErroLeve Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        Else
                            SangriaImprimeECF = False
                            Exit Function
                        End If
                    End If
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaImprimeSangriaECF(ValorECF) Then
                        SangriaImprimeECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        ElseIf ClassesSweda.ErroLeve Then
                            SangriaImprimeECF = True
                            GoTo FechadoSG
                        Else
                            SangriaImprimeECF = False
                            Exit Function
                        End If
                    End If

                Case Else
                    ' An unknown model string returns False with this message.
                    RetornoErro = "Modelo não existente."
                    SangriaImprimeECF = False
                    Exit Function
            End Select

' When comTempECF is False nothing follows, and the True set by the model branch is the result.
FechadoSG:
            If comTempECF Then
                ' As in the report path, each counter is copied from RetornoTexto straight after
                ' its query. A failed query returns False after the sangria has already printed.
                If ChecaCOOECF(ModeloECF, True, False, True) Then
                    COOSG = RetornoTexto
                Else
                    SangriaImprimeECF = False

                    Exit Function
                End If

                If OperacoesNaoFiscalNumeroECF(ModeloECF, True, True) Then
                    RONFSG = RetornoTexto
                Else
                    SangriaImprimeECF = False

                    Exit Function
                End If

                ' ValorECF is passed in two positions, together with the flag "N" and the code
                ' "CN"; the result of the log write becomes the function's result.
                If ComCLS.logECF(ConnL,
                                 False,
                                 SerieECF,
                                 0,
                                 COOSG,
                                 Now,
                                 ValorECF,
                                 0,
                                 "",
                                 0,
                                 "",
                                 ValorECF,
                                 "N",
                                 0,
                                 "",
                                 "",
                                 "",
                                 False,
                                 ConfigDiaECF,
                                 arzCaixa,
                                 arzLoja,
                                 NumeroECF,
                                 RONFSG,
                                 0,
                                 0,
                                 "CN",
                                 True,
                                 False,
                                 0,
                                 0,
                                 0,
                                 0,
                                 0,
                                 0,
                                 0,
                                 False,
                                 False,
                                 False,
                                 False,
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 "",
                                 0,
                                 "",
                                 Nothing,
                                 0,
                                 Nothing,
                                 False,
                                 Nothing,
                                 Nothing,
                                 Nothing,
                                 0) Then

                    SangriaImprimeECF = True
                Else
                    SangriaImprimeECF = False
                End If
                Exit Function
            End If

        Catch ex As Exception
            ' Exceptions are shown in a message box and the result keeps its last assigned value.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "THC BEMA"
    ''' <summary>
    ''' Returns True only when ComCLS.ReadConfig gives "1" for the MFD/Impressora setting in
    ''' BemaFI32.ini under the system Windows directory. Any other value, including the "0" passed
    ''' to the call, gives False. ImprimeRelatorioGerencialECF uses this to decide whether Bematech
    ''' opens the report explicitly.
    ''' </summary>
    Public Function ComTHC() As Boolean
        ComTHC = False
        Try
            If ComCLS.ReadConfig("MFD", "Impressora", "0", ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") = "1" Then
                ComTHC = True
            Else
                ComTHC = False
            End If

        Catch ex As Exception
            ' A read error is shown in a message box and the result stays False, so Bematech then
            ' prints without an explicit open.
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

End Class
