' Prints non-fiscal receipts on several fiscal printer (ECF) models, writes the matching ECF log
' row, and keeps table-account counters and daily stock movement in step with the printer. Both
' receipt functions branch on the model name to a per-brand driver. They judge success from the
' driver's return text and its ErroLeve flag, and copy driver errors into RetornoErro. Logging
' runs only when comTempECF is set: COO and then the non-fiscal operation number are read through
' the shared RetornoTexto, so those two reads must stay in that order with nothing between them.
' AtualizaCOOCERConta reads COO, CER and ECF number into Config fields and saves them against a
' table; the private subs lower stock once per day and load report and tax-rate data when an ini
' file is missing.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes.Converters

Partial Public Class ClassesFiscais

    ''' <summary>IMPRIME CUPOM DE RECEBIMENTOS NÃO FISCAIS PADRÃO.</summary>
    Public Function CupomRecebimentoNaoFiscal(ByVal ModeloECF As String, _
                                              ByVal ValorECF As String, _
                                              ByVal FormaECF As String, _
                                              ByVal SerieECF As String, _
                                              ByVal comTempECF As Boolean, _
                                              ByVal ConnL As String, _
                                              ByVal ConfigDiaECF As String, _
                                              ByVal arzCaixa As String, _
                                              ByVal arzLoja As String, _
                                              ByVal NumeroECF As String, _
                                              ByVal UF As String) As Boolean
        frmClear("")
        Try
            ' A failure to put the ECF in use only shows a message; execution still continues into
            ' the model branches and the receipt is attempted.
            If Not ComCLS.ColocaECFemUso_PADRAO() Then
                MsgBox("Erro ao colocar ECF em uso !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
            ' The model string must match a Case label exactly, including spaces and letter case;
            ' any other value sets RetornoErro to "Modelo não existente." and returns False.
            Select Case ModeloECF
                ' AFRAC, G-ECF, DARUMA318 and ZPM leave at once through Exit Function without
                ' printing or logging, so the caller gets the Boolean default, False.
                Case "AFRAC"
                    Exit Function
                Case "G-ECF"
                    Exit Function
                Case "DARUMA 345", "DARUMA 600"
                    ' A True from the driver only means the command was accepted. Success is then
                    ' decided from the return text, where blank means no error, or from the
                    ' ErroLeve flag. The result is assigned rather than returned, so execution
                    ' falls through to the logging step after the Select.
                    If DARUMA32.DarumaRecebimentoNaoFiscal(ValorECF, FormaECF) = True Then
                        If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then
                            CupomRecebimentoNaoFiscal = True
                        ElseIf DARUMA32.ErroLeve = True Then
                            CupomRecebimentoNaoFiscal = True
                        Else
                            'Cancelar Cupom
                            '--------------
                            DARUMA32.DarumaCancelaCupomECF()
                            ' The Daruma branch is the only one that cancels the open coupon when
                            ' the return text holds a non-light error; the other brands just
                            ' return False.
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = DARUMA32.ExibeErro
                        ' RetornoErro is set only when the driver call itself fails; a bad return
                        ' text after an accepted command leaves RetornoErro unchanged.
                        Return False
                    End If
                Case "DARUMA318"
                    Exit Function
                Case "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP20", "BEMATECH MP4200"
                    ' All five Bematech model names share this branch. It has the same three
                    ' outcomes: blank return text or ErroLeve gives True, any other return text
                    ' gives False, and a failed driver call copies ExibeErro into RetornoErro.
                    If _ecfBema.BematechRecebimentoNaoFiscal(ValorECF, FormaECF) = True Then
                        If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then
                            CupomRecebimentoNaoFiscal = True
                        ElseIf _ecfBema.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            CupomRecebimentoNaoFiscal = True
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    End If
                Case "EPSON"
                    ' Epson and, below, Sweda MFD repeat the Bematech outcome rules with their own
                    ' drivers and without cancelling the coupon.
                    If ClassesEpson.EpsonRecebimentoNaoFiscal(ValorECF, FormaECF) = True Then
                        If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then
                            CupomRecebimentoNaoFiscal = True
                        ElseIf ClassesEpson.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            CupomRecebimentoNaoFiscal = True
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaRecebimentoNaoFiscal(ValorECF, FormaECF) = True Then
                        If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then
                            CupomRecebimentoNaoFiscal = True
                        ElseIf ClassesSweda.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            CupomRecebimentoNaoFiscal = True
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    End If
                Case "ZPM"
                    Exit Function
                Case "ELGIN LOGGER"
                    ' Elgin follows the same outcome rules, but its return-text call passes a
                    ' second True argument that the other brands' calls do not.
                    If _ecfElgin.ElginRecebimentoNaoFiscal(ValorECF, FormaECF) = True Then
                        If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then
                            CupomRecebimentoNaoFiscal = True
                        ElseIf _ecfElgin.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            CupomRecebimentoNaoFiscal = True
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    End If
                Case Else
                    RetornoErro = "Modelo não existente."
                    Return False
            End Select

            ' When comTempECF is False the function ends here and returns the True set in the
            ' model branch. When it is True, the result becomes the outcome of the log write
            ' instead.
            If comTempECF Then
                Dim COOECF As String, NumeroOperECF As String

                ' These are the same steps as LogECF. A failed COO or operation-number read
                ' returns False even though the receipt has already been printed.
                If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                    COOECF = RetornoTexto
                Else
                    Return False
                End If
                If OperacoesNaoFiscalNumeroECF(ModeloECF, True, True) = True Then
                    NumeroOperECF = RetornoTexto
                Else
                    Return False
                End If
                ' Only the series, COO, the current time, ValorECF (passed twice), the day
                ' configuration, caixa, loja, ECF number and operation number vary here; all other
                ' arguments are fixed, including the "N" flag and the "CN" code.
                If ComCLS.logECF(ConnL, False, SerieECF, 0, COOECF, Now(), ValorECF, 0, "", 0, "", _
                             ValorECF, "N", 0, "", "", "", False, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, _
                             NumeroOperECF, 0, 0, "CN", False, True, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, _
                             "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = True Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch Err As Exception
            ' The exception message is shown and the exception is swallowed. The function returns
            ' whatever result was assigned before it, or False if none was.
            MsgBox(Err.Message, 0)
        End Try

    End Function

    ''' <summary>IMPRIME CUPOM DE RECEBIMENTOS NÃO FISCAIS PADRÃO.</summary>
    Public Function CupomRecebimentoNaoFiscalAssinadas(ByVal indice As String,
                                                       ByVal ModeloECF As String, _
                                              ByVal ValorECF As String, _
                                              ByVal FormaECF As String, _
                                              ByVal SerieECF As String, _
                                              ByVal comTempECF As Boolean, _
                                              ByVal ConnL As String, _
                                              ByVal ConfigDiaECF As String, _
                                              ByVal arzCaixa As String, _
                                              ByVal arzLoja As String, _
                                              ByVal NumeroECF As String, _
                                              ByVal UF As String) As Boolean
        frmClear("")
        Try
            If Not ComCLS.ColocaECFemUso_PADRAO() Then
                MsgBox("Erro ao colocar ECF em uso !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
            ' Unlike CupomRecebimentoNaoFiscal, each supported branch returns LogECF's result
            ' directly, so logging happens inside the branch and nothing runs after the Select.
            Select Case ModeloECF
                ' The empty Case bodies for AFRAC, G-ECF, DARUMA318 and ZPM drop out of the Select
                ' and reach End Function with the default False, and nothing is printed.
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma uses the Suprimento form of the receipt command with only value and
                    ' payment form. The other brands below pass Config.NumOutrosRecebimentos as an
                    ' extra first argument.
                    If DARUMA32.DarumaRecebimentoNaoFiscalSuprimento(ValorECF, FormaECF) = True Then
                        If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then
                            ' A blank return text and a light error both count as printed, so the
                            ' log step runs. The caller gets LogECF's result, not the print
                            ' result.
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        ElseIf DARUMA32.ErroLeve = True Then
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        Else
                            'Cancelar Cupom
                            '--------------
                            DARUMA32.DarumaCancelaCupomECF()
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = DARUMA32.ExibeErro
                        Return False
                    End If
                Case "DARUMA318"
                Case "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP20", "BEMATECH MP4200"
                    ' On a bad return text this branch returns False without cancelling and
                    ' without setting RetornoErro, exactly like Epson, Sweda and Elgin.
                    If _ecfBema.BematechRecebimentoNaoFiscal(Config.NumOutrosRecebimentos, ValorECF, FormaECF) = True Then
                        If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        ElseIf _ecfBema.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonRecebimentoNaoFiscal(Config.NumOutrosRecebimentos, ValorECF, FormaECF) = True Then
                        If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        ElseIf ClassesEpson.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaRecebimentoNaoFiscal(Config.NumOutrosRecebimentos, ValorECF, FormaECF) = True Then
                        If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        ElseIf ClassesSweda.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    End If
                Case "ZPM"
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginRecebimentoNaoFiscal(Config.NumOutrosRecebimentos, ValorECF, FormaECF) = True Then
                        If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        ElseIf _ecfElgin.ErroLeve = True Then
                            'Se o erro for leve, retorna o comando já que passou da ação
                            '--------------
                            Return LogECF(ModeloECF, comTempECF, ValorECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        Else
                            Return False
                        End If
                    Else
                        'Jogar na tabela erro (caso tenha acontecido)
                        '----------------------------------------------------
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    End If
                Case Else
                    RetornoErro = "Modelo não existente."
                    Return False
            End Select

        Catch Err As Exception
            ' Any exception here means no Return was reached, so the caller gets False and
            ' RetornoErro is left as it was.
            MsgBox(Err.Message, 0)
        End Try

    End Function
    ''' <summary>
    ''' Logs the receipt only when comTempECF is set. Without it, nothing is written and the
    ''' function returns True. COO must be read before the operation number,
    ''' because each result is taken from RetornoTexto straight after its call.
    ''' </summary>
    Public Function LogECF(ByVal ModeloECF As String, _
                           ByVal comTempECF As Boolean, _
                           ByVal ValorECF As String, _
                           ByVal SerieECF As String, _
                           ByVal ConnL As String, _
                           ByVal ConfigDiaECF As String, _
                           ByVal arzCaixa As String, _
                           ByVal arzLoja As String, _
                           ByVal NumeroECF As String) As Boolean
        If comTempECF Then
            Dim COOECF As String, NumeroOperECF As String

            If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                COOECF = RetornoTexto
            Else
                ' A failed COO read stops before the operation-number read and before any row is
                ' written.
                Return False
            End If
            If OperacoesNaoFiscalNumeroECF(ModeloECF, True, True) = True Then
                NumeroOperECF = RetornoTexto
            Else
                Return False
            End If
            ' A False from ComCLS.logECF becomes False here. The receipt already printed is not
            ' undone.
            If ComCLS.logECF(ConnL, False, SerieECF, 0, COOECF, Now(), ValorECF, 0, "", 0, "", _
                         ValorECF, "N", 0, "", "", "", False, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, _
                         NumeroOperECF, 0, 0, "CN", False, True, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, _
                         "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = True Then
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Fills Config.NumeroConta_COO, _CER and _ECF from the printer for table mEsa, saves them with
    ''' ContaUpdateCOOCER, then copies the COO onto that table's movement rows. ECF_OK is ByRef:
    ''' passing False skips every printer read, and a read failure under ComBNF clears it for the
    ''' caller. Returns True on success or accepted emergency mode, and False on refusal, on a
    ''' failed read without ComBNF, on a failed save, or on an exception.
    ''' </summary>
    Public Function AtualizaCOOCERConta(ByVal Conn As String, _
                                         ByVal mEsa As String, _
                                         ByVal aqrIni As String, _
                                         ByVal UF As String, _
                                         ByRef ECF_OK As Boolean, _
                                         ByVal ComBNF As Boolean) As Boolean

        Dim cECF As ClassesFiscais

        Try
            ' VB's And evaluates every operand. The printer block needs printing enabled, an ini
            ' path containing MISTERCHEFNET.INI in any letter case, state SC or comTempECF, and a
            ' table number above zero. For example, mEsa "0" skips straight to the movement
            ' update.
            If ComCLS.VerificaImprimirECF(True) And InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 And (UF = "SC" Or ComCLS.comTempECF) And CDbl2(mEsa) > 0 Then
                cECF = New ClassesFiscais

                'Se o ECF estiver OK com "OK" para imprimir recebimento não fiscal
                '------------------------------------------------------------------
                If ECF_OK = True Then
                    If cECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = True Then
                        ECF_OK = True
                        ' The returned text is read as a double and padded to six digits; for
                        ' example, "123" becomes "000123".
                        Config.NumeroConta_COO = C_dblCampo(cECF.RetornoTexto).ToString("000000")
                    Else
                        ' Without ComBNF a failed read returns False at once with no prompt. With
                        ' it, ECF_OK is cleared and the operator is asked about emergency mode.
                        If ComBNF = True Then
                            ECF_OK = False
                        Else
                            Return False
                        End If
                        'Perguntar se deseja trabalhar no modo emergencia
                        '------------------------------------------------
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" + vbCr + vbCr + _
                               "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                               MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                            Return False
                        End If
                        ' After the operator accepts emergency mode, the three counters go to
                        ' EmBranco. Because ECF_OK is now False, the CER and ECF reads below are
                        ' skipped, but ContaUpdateCOOCER still runs.
                        ComCLS.EmBranco(Config.NumeroConta_CER)
                        ComCLS.EmBranco(Config.NumeroConta_COO)
                        ComCLS.EmBranco(Config.NumeroConta_ECF)
                        'Continua se for possível gravar neste campo
                        '-------------------------------------------
                    End If
                Else
                    ' An incoming ECF_OK of False skips all three reads and passes the counters
                    ' straight to EmBranco and then to the save.
                    ComCLS.EmBranco(Config.NumeroConta_CER)
                    ComCLS.EmBranco(Config.NumeroConta_COO)
                    ComCLS.EmBranco(Config.NumeroConta_ECF)
                End If

                If ECF_OK = True Then
                    ' CER is read for the report named "CONFER. DE MESA" and padded to four
                    ' digits; for example, 7 becomes "0007".
                    If cECF.ChecaCERECF(Config.Config_Perifericos_Modelo_ECF, "CONFER. DE MESA", False) Then
                        Config.NumeroConta_CER = C_dblCampo(cECF.RetornoTexto).ToString("0000")
                    Else
                        If ComBNF = True Then
                            ECF_OK = False
                        Else
                            Return False
                        End If
                        'Perguntar se deseja trabalhar no modo emergencia
                        '------------------------------------------------
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" + vbCr + vbCr + _
                               "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                               MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                            Return False
                        End If
                        ComCLS.EmBranco(Config.NumeroConta_CER)
                        ComCLS.EmBranco(Config.NumeroConta_COO)
                        ComCLS.EmBranco(Config.NumeroConta_ECF)
                        'Continua se for possível gravar neste campo
                        '-------------------------------------------
                    End If
                End If

                If ECF_OK = True Then
                    If cECF.CapturaNumeroECF(Config.Config_Perifericos_Modelo_ECF) Then
                        ' The ECF number is padded to three digits; for example, 2 becomes "002".
                        Config.NumeroConta_ECF = C_dblCampo(cECF.RetornoTexto).ToString("000")
                    Else
                        If ComBNF = True Then
                            ECF_OK = False
                        Else
                            Return False
                        End If
                        'Perguntar se deseja trabalhar no modo emergencia
                        '------------------------------------------------
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" + vbCr + vbCr + _
                               "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                               MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                            Return False
                        End If
                        'Continua se for possível gravar neste campo
                        '-------------------------------------------
                        ComCLS.EmBranco(Config.NumeroConta_CER)
                        ComCLS.EmBranco(Config.NumeroConta_COO)
                        ComCLS.EmBranco(Config.NumeroConta_ECF)
                    End If
                End If

                ' The save receives whatever the three fields hold at this point, whether read
                ' from the printer or passed through EmBranco.
                If ComCLS.ContaUpdateCOOCER(Conn, False, mEsa, Config.NumeroConta_COO, Config.NumeroConta_CER, Config.NumeroConta_ECF) = False Then
                    Return False
                End If
            End If
            'Atualiza a tabela de movimentação
            '---------------------------------
            If Not String.IsNullOrEmpty(Config.NumeroConta_COO) AndAlso IsNumeric(Config.NumeroConta_COO) AndAlso IsNumeric(mEsa) Then
                Dim sSQL As String = String.Empty

                sSQL = "UPDATE [Movimentação] SET [CooConferenciaConta] = " & Config.NumeroConta_COO & " WHERE Mesa = " & mEsa
                Call DBUtil.QueryExecuteBD(Config.ConexaoDados, sSQL, False, True, False)
            End If

            Return True

        Catch Err As Exception
            ' The error is logged and the function then returns the Boolean default, False.
            Call ComCLS.cErro.GravaLogErro(Err, Me, "", False)
        End Try

    End Function
    Private Sub MovimentaEstoquePAF()
        ' Runs only with local stock lowering enabled and the terminal online, and only when
        ' today's midnight is later than ConfigEstoqueECF. For example, a run stamped yesterday at
        ' 23:00 allows a run now, but one stamped today at 10:00 does not.
        Try
            'Verifica se deve movimentar estoque aqui
            If Config.Config_Caixa_Baixar_Estoque_Local AndAlso ComCLS.TerminalOffLine = False Then
                'Verifica se baixou hoje já
                '----------------------------

                If Now.Date > Config.ConfigEstoqueECF Then
                    'Verifica se deve baixar o estoque diariamente
                    If ComCLS.ReadConfig("Caixa", "BaixarEstoqueDiarimente", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then

                        ' Reached only when the ini key BaixarEstoqueDiarimente reads "1". With
                        ' any other value the date is still stamped below without lowering any
                        ' stock.
                        Call ComCLS.VerificaInventarioSPED()

                        'Preenche, varre e baixa estoque utilizando uma transação
                        '--------------------------------------------------------
                        If ComCLS.SelectProdutosParaBaixarEstoque(Config.ConexaoDadosLocal, Config.ConexaoDados, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, False, True) = False Then
                            ' The product pass runs before the composition pass. A False from
                            ' either exits before the date stamp, so the next call tries again.
                            Exit Sub
                        End If
                        'Preenche, varre e baixa compo utilizando uma transação
                        '------------------------------------------------------
                        If ComCLS.SelectProdutosParaBaixarEstoqueCompo(Config.ConexaoDadosLocal, Config.ConexaoDados, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, False, True) = False Then
                            Exit Sub
                        End If
                    End If
                    'Atualiza a data de movimentação do banco com a data e hora atuais
                    '-----------------------------------------------------------------
                    If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE ECFs SET [Data/Hora Estoque] = " & crtdtHora(Now) & _
                                                 " WHERE [Serie ECF] = '" & Replace(Config.ConfigSerieECF, "'", "''") & "'", False) Then
                        ' The in-memory date moves only after the ECFs row update succeeds, which
                        ' blocks later runs the same day; the series is quoted with its single
                        ' quotes doubled.
                        Config.ConfigEstoqueECF = Now()
                    Else
                        Exit Sub
                    End If
                End If
            End If

        Catch Err As Exception
            ' Exceptions are logged and not rethrown, so the caller cannot tell whether stock was
            ' lowered.
            Call ComCLS.cErro.GravaLogErro(Err, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Loads management-report data and then tax-rate data from the configured ECF, but only when
    ''' PDV\ECF.ini is absent at that fixed path; if the file exists, nothing happens.
    ''' </summary>
    Private Sub checaExisteECF_INI()
        Try
            If Not System.IO.File.Exists("c:\ms\misterchefnet\PDV\ECF.ini") Then
                Call CarregaRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF)
                ' The tax-rate load takes its state, comTempECF, series, local connection,
                ' movement date, caixa, loja and ECF number from Config.
                Call CarregaAliquotasECF(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF)
            End If
        Catch Err As Exception
            Call ComCLS.cErro.GravaLogErro(Err, Me, "", False)
        End Try
    End Sub

End Class
