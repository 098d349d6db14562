' Runs the daily Z reduction on the store's fiscal printer: it checks that one is pending or
' forced, issues it through the driver for the configured model, then runs the follow-up summary
' steps. EmiteValidaZ is the entry point; for each supported model it runs a pending check, then
' the reduction, then EmiteConjuntoZ, ComCLS.SomaECFemUso and, on the on-command path,
' ComCLS.TranfereMapaResumoLocal. EmitirZAutomaticaAposMeiaNoite forces a reduction when the
' printer's movement date is earlier than today, and logs each forced case through
' GravarLogEmitirZAutomaticaAposMeiaNoite. Results reach callers through the shared RetornoErro,
' RetornoTexto and Z_EmComando, and the Finally block may replace the return value with
' DadosUltimaReducaoECF's result.
Imports ClassesSelleRioNet
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports Util
Imports System.IO

Partial Public Class ClassesFiscais

    Public Function EmiteValidaZ(ByVal ModeloECF As String, ByVal UF As String, ByVal HoraECF As String, ByVal StringConnR As String, ByVal Computador As String, ByVal itemLoja As String, ByVal SerieECF As String, ByVal ComGTL As Boolean, ByVal ImpConferencia As Boolean, ByVal RegEspecial As Boolean, ByVal HighCusto As Boolean, ByVal StringConnL As String, ByVal EmComando As Boolean, ByVal Terminal As String, ByVal NumeroCaixa As String, ByVal comTempECF As Boolean, ByVal DayECF As String, ByVal NumeroECF As String, ByVal Operador As String, Optional ByVal ModoBackGround As Boolean = False, Optional ByVal EmitirZFechamento As Boolean = False) As Boolean
        ' Starts as failure, so every early Exit Function returns False unless the branch set True
        ' first or the Finally block overrides it.
        EmiteValidaZ = False
        frmClear("")
        Try
            ' Background mode returns True at once, with no printer checks. The Finally block also
            ' skips DadosUltimaReducaoECF here because it requires Not ModoBackGround.
            If ModoBackGround = True Then
                EmiteValidaZ = True
                Exit Function
            End If

            ' Both guards run before any printer command. serieCompara always runs; totalCompara
            ' runs only when comTempECF is set, and failure of either ends the call with False.
            If Not serieCompara(ModeloECF, True, UF, True) Then
                EmiteValidaZ = False
                Exit Function
            End If

            If comTempECF = True Then
                If Not totalCompara(ModeloECF, True) Then
                    EmiteValidaZ = False
                    Exit Function
                End If
            End If

            ' Written to shared configuration before any driver call in the branches below, so the
            ' caller's choice is in place for the whole run.
            Configuracoes.Config.Config_Z_EmComando = EmComando

            ' Only whether a value exists under HORARIO_VERAO in the current user's registry root
            ' matters. Its content is never read, and only the Daruma and Bematech branches use
            ' it.
            Dim chaveHV As Object = CType(Registry.CurrentUser.GetValue("HORARIO_VERAO"), Object)

            ' A False result forces the automatic path in the Daruma and Bematech branches, even
            ' when the printer reports nothing pending.
            Dim daItrucaoExecutada As Boolean = ChecaDiferencaCOOReducaoZ(ModeloECF)

            ' Keeps the reply of the first pending check. The second check inside the automatic
            ' path overwrites ExibeRetorno, and EmiteConjuntoZ must still be decided by this first
            ' reply.
            Dim EstadoDaImpressora As String = "0"

            Dim EmitirZAuto As Boolean = False

            ' The AFRAC, G-ECF and DARUMA318 cases have no body. They leave EmiteValidaZ False and
            ' RetornoErro unchanged, then still reach the Z_EmComando update and the Finally
            ' block.
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"

                    ' The driver's reply, read through ExibeRetorno, marks a pending reduction
                    ' when its first character is "1".
                    If DARUMA32.DarumaChecaZPendenteECF() = False Then
                        EmiteValidaZ = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    End If

                    EstadoDaImpressora = DARUMA32.ExibeRetorno.Trim

                    EmitirZAuto = EmitirZAutomaticaAposMeiaNoite(ModeloECF)
                    ' The automatic path runs only when the caller did not give the command, and
                    ' at least one of these holds: the reply starts with "1", the registry key
                    ' exists, or the COO check returned False. Example: reply "0", no key, check
                    ' True, EmComando False falls to the Else, which does nothing, and the method
                    ' returns True.
                    If (Left(DARUMA32.ExibeRetorno.Trim, 1) = "1" Or Not chaveHV Is Nothing Or daItrucaoExecutada = False) And EmComando = False Then
                        'verifica se esta no periodo de h. de ver. se ta ativo emite a Z automatica.
                        If HorarioVerao.VerificaSeHVEstaAtivo(HorarioVerao.RecuperaInfosHV(), HorarioVerao.TipoExecucao.AplicativoPDV) Then
                            HorarioVerao.IniciaHorarioVerao(HorarioVerao.TipoExecucao.AplicativoPDV)
                        Else
                            ' Asks the printer again right before reducing, so the decision uses
                            ' its current state rather than the earlier reply.
                            If DARUMA32.DarumaChecaZPendenteECF() = False Then
                                EmiteValidaZ = False
                                RetornoErro = DARUMA32.ExibeErro
                                Exit Function
                            End If

                            ' Reduces when the printer still reports pending or when the
                            ' after-midnight rule forces it. Otherwise this path only runs the
                            ' summary steps below.
                            If Left(DARUMA32.ExibeRetorno.Trim, 1) = "1" Or EmitirZAuto Then
                                If DARUMA32.DarumaReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                    RetornoErro = DARUMA32.ExibeErro
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If

                        ' Tests the saved first reply, not the fresh one. EmiteConjuntoZ therefore
                        ' runs whenever the printer was pending on entry, and gets False as its
                        ' last argument on this automatic path.
                        If Left(EstadoDaImpressora.Trim, 1) = "1" Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, False) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If
                        End If

                        ' Runs on every automatic path, even when no reduction or summary was
                        ' issued.
                        If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                            EmiteValidaZ = False
                            Exit Function
                        End If
                    Else
                        ' The on-command path works in a different order from the automatic one.
                        ' EmiteConjuntoZ runs first with True as its last argument, then the
                        ' reduction, then SomaECFemUso, and finally the transfer of the summary
                        ' map keyed by the last Z.
                        If EmComando Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, True) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If

                            If DARUMA32.DarumaReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                RetornoErro = DARUMA32.ExibeErro
                                EmiteValidaZ = False
                                Exit Function
                            End If

                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                ' Both strings start empty and go to RetornaChavesUltimaZ.
                                ' ChaveRRegistro, as it stands after that call, keys the local
                                ' transfer of the summary map.
                                Dim ChaveRRegistro As String = "", numSerieCaixa As String = ""
                                RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, ChaveRRegistro, numSerieCaixa)

                                If ComCLS.TranfereMapaResumoLocal(StringConnL, False, NumeroCaixa, SerieECF, ChaveRRegistro) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    EmiteValidaZ = True
                    ' Exposes the printer's latest reply to callers. That is the second pending
                    ' check's reply when the automatic path ran it.
                    RetornoTexto = DARUMA32.ExibeRetorno.Trim

                Case "DARUMA318"

                ' Follows the same flow as the Daruma branch, but through the _ecfBema instance.
                ' The model name is also passed into the pending check.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechChecaZPendenteECF(ModeloECF) = False Then
                        EmiteValidaZ = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If

                    EstadoDaImpressora = _ecfBema.ExibeRetorno.Trim

                    EmitirZAuto = EmitirZAutomaticaAposMeiaNoite(ModeloECF)

                    If (Left(_ecfBema.ExibeRetorno.Trim, 1) = "1" Or Not chaveHV Is Nothing Or daItrucaoExecutada = False) And EmComando = False Then
                        'verifica se esta no periodo de h. de ver. se ta ativo emite a Z automatica.
                        If HorarioVerao.VerificaSeHVEstaAtivo(HorarioVerao.RecuperaInfosHV(), HorarioVerao.TipoExecucao.AplicativoPDV) Then
                            HorarioVerao.IniciaHorarioVerao(HorarioVerao.TipoExecucao.AplicativoPDV)
                        Else
                            If _ecfBema.BematechChecaZPendenteECF(ModeloECF) = False Then
                                EmiteValidaZ = False
                                RetornoErro = _ecfBema.ExibeErro
                                Exit Function
                            End If

                            If Left(_ecfBema.ExibeRetorno.Trim, 1) = "1" Or EmitirZAuto Then
                                If _ecfBema.BematechReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                    EmiteValidaZ = False
                                    RetornoErro = _ecfBema.ExibeErro
                                    Exit Function
                                End If
                            End If
                        End If

                        If Left(EstadoDaImpressora.Trim, 1) = "1" Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, False) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If
                        End If

                        If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                            EmiteValidaZ = False
                            Exit Function
                        End If
                    Else
                        If EmComando Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, True) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If
                            If _ecfBema.BematechReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                EmiteValidaZ = False
                                RetornoErro = _ecfBema.ExibeErro
                                Exit Function
                            End If

                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                Dim ChaveRRegistro As String = "", numSerieCaixa As String = ""
                                RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, ChaveRRegistro, numSerieCaixa)

                                If ComCLS.TranfereMapaResumoLocal(StringConnL, False, NumeroCaixa, SerieECF, ChaveRRegistro) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    EmiteValidaZ = True
                    RetornoTexto = _ecfBema.ExibeRetorno.Trim

                ' Unlike Daruma and Bematech, this branch ignores the registry key, daylight
                ' saving time and the COO check. It reduces whenever the reply starts with "1" or
                ' the after-midnight rule forces it, whatever EmComando is.
                Case "EPSON"

                    If ClassesEpson.EpsonChecaZPendenteECF() = False Then
                        EmiteValidaZ = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    End If

                    EmitirZAuto = EmitirZAutomaticaAposMeiaNoite(ModeloECF)

                    ' On this automatic path the reduction comes first. EmiteConjuntoZ (last
                    ' argument False) and SomaECFemUso run only after it succeeds.
                    If Left(ClassesEpson.ExibeRetorno.Trim, 1) = "1" Or EmitirZAuto Then
                        If ClassesEpson.EpsonReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                            EmiteValidaZ = False
                            RetornoErro = ClassesEpson.ExibeErro
                            Exit Function
                        Else
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, False) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    Else
                        ' With nothing pending and no command, neither inner block runs, and the
                        ' branch still reports success with the printer's reply.
                        If EmComando Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, True) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If

                            If ClassesEpson.EpsonReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                EmiteValidaZ = False
                                RetornoErro = ClassesEpson.ExibeErro
                                Exit Function
                            End If

                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                Dim ChaveRRegistro As String = "", numSerieCaixa As String = ""
                                RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, ChaveRRegistro, numSerieCaixa)

                                If ComCLS.TranfereMapaResumoLocal(StringConnL, False, NumeroCaixa, SerieECF, ChaveRRegistro) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    EmiteValidaZ = True
                    RetornoTexto = ClassesEpson.ExibeRetorno.Trim

                Case "ZPM"

                    ' ModoBackGround is always False at this point, because background mode
                    ' already returned, so only the EmiteZFechamento setting decides whether
                    ' pending tables are closed first.
                    If ModoBackGround = False And Configuracoes.Config.EmiteZFechamento = True Then
                        ComCLS.FechaMesaPendentes(ComCLS.VerificaModeloECF(), DateTime.Now.ToShortDateString, Configuracoes.Config.Config_Perifericos_Serie_ECF)
                    End If

                    ' The ZPM branch only checks for a pending reduction and never issues one. Its
                    ' Exit Function skips the Z_EmComando update, but the Finally block still
                    ' runs.
                    If ClassesZPM.ZPMChecaZPendenteECF() = False Then
                        EmiteValidaZ = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    End If

                    EmiteValidaZ = True
                    RetornoTexto = ClassesZPM.ExibeRetorno.Trim
                    Exit Function

                Case "ELGIN LOGGER"

                    If _ecfElgin.ElginChecaZPendenteECF() = False Then
                        EmiteValidaZ = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    End If

                    EmitirZAuto = EmitirZAutomaticaAposMeiaNoite(ModeloECF)

                    If Left(_ecfElgin.ExibeRetorno.Trim, 1) = "1" Or EmitirZAuto Then
                        ' Writes a TimeOutRedZ of 200 into Elgin.ini in the current directory
                        ' before every automatic reduction on this model.
                        ConfigFile.Gravar("Sistema", "TimeOutRedZ", "200", Environment.CurrentDirectory & "\Elgin.ini")

                        ' Same order as Epson: reduce, then run EmiteConjuntoZ with False, then
                        ' SomaECFemUso. Each step runs only if the one before it succeeded.
                        If _ecfElgin.ElginReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                            EmiteValidaZ = False
                            RetornoErro = _ecfElgin.ExibeErro
                            Exit Function
                        End If

                        If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, False) = False Then
                            EmiteValidaZ = False
                            Exit Function
                        Else
                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If
                        End If
                    Else
                        If EmComando Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, True) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If

                            If _ecfElgin.ElginReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                EmiteValidaZ = False
                                RetornoErro = _ecfElgin.ExibeErro
                                Exit Function
                            End If

                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                Dim ChaveRRegistro As String = "", numSerieCaixa As String = ""
                                RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, ChaveRRegistro, numSerieCaixa)

                                If ComCLS.TranfereMapaResumoLocal(StringConnL, False, NumeroCaixa, SerieECF, ChaveRRegistro) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    EmiteValidaZ = True
                    RetornoTexto = _ecfElgin.ExibeRetorno.Trim

                ' Follows the Epson flow exactly, through ClassesSweda.
                Case "SWEDA MFD"

                    If ClassesSweda.SwedaChecaZPendenteECF() = False Then
                        EmiteValidaZ = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    End If

                    EmitirZAuto = EmitirZAutomaticaAposMeiaNoite(ModeloECF)

                    If Left(ClassesSweda.ExibeRetorno.Trim, 1) = "1" Or EmitirZAuto Then
                        If ClassesSweda.SwedaReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                            EmiteValidaZ = False
                            RetornoErro = ClassesSweda.ExibeErro
                            Exit Function
                        Else
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, False) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    Else
                        If EmComando Then
                            If EmiteConjuntoZ(StringConnR, ModeloECF, UF, comTempECF, SerieECF, StringConnL, NumeroCaixa, itemLoja, NumeroECF, DayECF, Computador, ComGTL, ImpConferencia, RegEspecial, HighCusto, Terminal, EmComando, ModoBackGround, True) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            End If

                            If ClassesSweda.SwedaReducaoZECF(NumeroCaixa, itemLoja, StringConnR, StringConnL, SerieECF, NumeroECF, comTempECF, ModeloECF, UF, ModoBackGround) = False Then
                                EmiteValidaZ = False
                                RetornoErro = ClassesSweda.ExibeErro
                                Exit Function
                            End If

                            If ComCLS.SomaECFemUso(StringConnR, Computador) = False Then
                                EmiteValidaZ = False
                                Exit Function
                            Else
                                Dim ChaveRRegistro As String = "", numSerieCaixa As String = ""
                                RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, ChaveRRegistro, numSerieCaixa)

                                If ComCLS.TranfereMapaResumoLocal(StringConnL, False, NumeroCaixa, SerieECF, ChaveRRegistro) = False Then
                                    EmiteValidaZ = False
                                    Exit Function
                                End If
                            End If
                        End If
                    End If

                    EmiteValidaZ = True
                    RetornoTexto = ClassesSweda.ExibeRetorno.Trim

                Case Else
                    ' Any model not listed ends here. This exact text is what later keeps
                    ' Z_EmComando from being updated.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    EmiteValidaZ = False

            End Select

            ' Records the caller's command flag for the rest of the class, except when the model
            ' was unknown.
            If Not RetornoErro = "MODELO NAO EXISTENTE" Then
                Z_EmComando = EmComando
            End If

        Catch ex As Exception
            ' Any exception is only shown to the user. The function value stays as it was when the
            ' exception occurred, which is False unless a branch had already set True.
            MsgBox(ex.Message)
        Finally
            ' Runs after every path, including early exits, unless RetornoErro is "SEM ERRO" in
            ' any letter case or the call is in background mode. The function then returns
            ' DadosUltimaReducaoECF's result, replacing whatever the branch had set.
            If Not UCase(RetornoErro) = "SEM ERRO" And Not ModoBackGround Then
                EmiteValidaZ = DadosUltimaReducaoECF(ModeloECF, NumeroCaixa, itemLoja, SerieECF, Operador, EmComando, ModoBackGround)
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the ini flag is enabled and the printer's movement date is a real
    ''' date earlier than today. It never sends a command to the printer itself; it only reads dates
    ''' and times and writes a log entry.
    ''' </summary>
    Public Function EmitirZAutomaticaAposMeiaNoite(modeloECF As String) As Boolean

        Dim retorno As Boolean = False
        Dim dataMovimentoECF As String
        Dim horaAtualECF As String
        Dim dataAtualECF As String

        Try

            ' Reads the flag from the fixed Sellerionet.ini path with a default of 0, so a missing
            ' key or file leaves the rule off and only the value 1 turns it on.
            If Configuracoes.Config.LeDadoArquivoIni("ECF", "EmitirZAutomaticaAposMeiaNoite", 0, "C:\Ms\Sellerionet\Sellerionet.ini") = 1 Then

                dataMovimentoECF = String.Empty
                dataAtualECF = String.Empty
                horaAtualECF = String.Empty

                ' The three strings start empty and are passed to the two lookups, and their
                ' values after those calls drive the checks below.
                BuscaDataHoraECF(modeloECF, dataAtualECF, horaAtualECF)

                BuscaDataMovimentoECF(modeloECF, dataMovimentoECF)

                ' Strips NUL characters from the driver's reply; otherwise they would reach
                ' Convert.ToDateTime and the "000000" comparison.
                dataMovimentoECF = dataMovimentoECF.Replace(Chr(0), "")

                ' "000000" and "01/01/00" count as no movement date. AndAlso skips the conversion
                ' in those cases, and a date the current culture cannot parse throws. Example: a
                ' movement date of yesterday is before DateTime.Today, so it passes.
                If (Not dataMovimentoECF = "000000") And (Not dataMovimentoECF = "01/01/00") AndAlso Convert.ToDateTime(dataMovimentoECF) < DateTime.Today Then

                    ' The two times are compared as text in the current culture's short time
                    ' format, not as times. With a 24-hour format, every time compares at or above
                    ' midnight's "00:00", so the log is written and True returned.
                    If Convert.ToDateTime(horaAtualECF).ToShortTimeString >= Convert.ToDateTime("00:00:00").ToShortTimeString Then
                        GravarLogEmitirZAutomaticaAposMeiaNoite(dataMovimentoECF, dataAtualECF, horaAtualECF)
                        retorno = True
                    End If

                End If

            End If

        Catch ex As Exception

            ' Failures propagate to the caller. From EmiteValidaZ they land in its Catch, which
            ' shows the message and skips the reduction for that branch.
            Throw ex

        End Try


        Return retorno
    End Function

    ''' <summary>
    ''' Appends one entry per forced reduction to Logs\LogEmitirZAutomaticaAposMeiaNoite.log under
    ''' the current directory, creating the folder when it does not exist.
    ''' </summary>
    Private Sub GravarLogEmitirZAutomaticaAposMeiaNoite(dataMovimentoECF As String, dataAtualECF As String, horaAtualECF As String)
        Try
            Dim vDiretorioLOGECF = System.Environment.CurrentDirectory & "\Logs"
            Dim vArquivoLOGECF As String
            Dim vPathCompleto As String

            If (Not System.IO.Directory.Exists(vDiretorioLOGECF)) Then
                System.IO.Directory.CreateDirectory(vDiretorioLOGECF)
            End If

            vArquivoLOGECF = "LogEmitirZAutomaticaAposMeiaNoite.log"
            vPathCompleto = Path.Combine(vDiretorioLOGECF, vArquivoLOGECF)

            ' Append mode creates the file if needed and positions writes at its end.
            ' FileShare.ReadWrite lets other processes read or write the log while it is open.
            Using retornoECFFile As FileStream = New FileStream(vPathCompleto, System.IO.FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                Using sw As StreamWriter = New StreamWriter(retornoECFFile)

                    ' Each entry opens with a line of 100 "=" characters, then the PC's own time,
                    ' followed by the ECF movement date, date and time as received.
                    sw.WriteLine(New String("="c, 100))
                    sw.WriteLine("Data/Hora: " + System.DateTime.Now.ToString())
                    sw.WriteLine("Data Movimento ECF: " + dataMovimentoECF)
                    sw.WriteLine("Data Atual ECF: " + dataAtualECF)
                    sw.WriteLine("Hora Atual ECF: " + horaAtualECF)

                End Using
            End Using


        Catch ex As Exception
            ' A failure to write the log is rethrown. EmitirZAutomaticaAposMeiaNoite then rethrows
            ' it too, so a log error stops the forced reduction.
            Throw ex

        End Try

    End Sub

End Class
