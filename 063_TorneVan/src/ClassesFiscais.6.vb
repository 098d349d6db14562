' Sends fiscal-printer (ECF) commands through one Select Case per operation. Each single-command
' function matches the model name to a driver object for that printer family. On success it copies
' the driver's trimmed ExibeRetorno into RetornoTexto, and on failure it copies ExibeErro into
' RetornoErro. Callers read these shared fields after the Boolean result, so each call overwrites
' what the previous one left, and the order of calls matters. ValidaCupomPendenteXZ chains the
' other checks into a start-up routine: it cancels any open, non-linked or linked receipt, then
' runs the Z and X checks and programs truncation.
Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Asks the printer for the last item sold and leaves its trimmed text in RetornoTexto. There
    ''' are three ways out. A failed driver call or an unknown model returns False with RetornoErro set, G-ECF returns
    ''' the ValidaGECF result, and every other branch returns True.
    ''' </summary>
    Public Function UltimoItemVendidoECF(ByVal ModeloECF As String) As Boolean
        ' Retorno starts False and the Catch never changes it, so an exception from any driver
        ' call makes the function return False after the message box.
        Dim Retorno As Boolean = False
        ' frmClear runs before the Try, so an exception it throws reaches the caller instead of
        ' the message box.
        Call frmClear("")
        Try
            ' The entry is logged as a success before any printer call is made, so it records
            ' entry into the function rather than its outcome.
            Call logFile("UltimoItemVendidoECF", True, "com SUCESSO")
            Select Case ModeloECF
                Case "AFRAC"
                    Retorno = False
                Case "G-ECF"
                    ' G-ECF makes no driver call and leaves RetornoTexto untouched; the result
                    ' depends only on ValidaGECF(True).
                    If Not ClasseGECF.ValidaGECF(True) Then
                        Return False
                    Else
                        Return True
                    End If
                Case "DARUMA 345", "DARUMA 600"
                    If Not DARUMA32.DarumaUltimoItemVendido() Then
                        Retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                        ' Exit Function returns the function's implicit return variable, which is
                        ' never assigned, so this yields False just as Return False would.
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                    End If
                Case "DARUMA318"
                    Retorno = False
                ' All six Bematech model names share the single _ecfBema driver instance.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechUltimoItemVendido() Then
                        Retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                    End If
                Case "EPSON"
                    If Not ClassesEpson.EpsonUltimoItemVendido() Then
                        Retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                    End If
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaUltimoItemVendido() Then
                        Retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                    End If
                ' The ZPM branch is empty, so it falls through to the assignment after the Select
                ' without contacting the printer.
                Case "ZPM"
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginUltimoItemVendido Then
                        Retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
            ' Only branches that did not exit reach this line, and they keep whatever RetornoTexto
            ' an earlier call left.
            Retorno = True
        Catch ex As Exception
            ' KeyBloqueado(False) is called before the message, as in the ChecaGrandeTotal Catch.
            Call ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Same contract as UltimoItemVendidoECF. A driver failure or an unknown model gives False with RetornoErro, G-ECF
    ''' returns ValidaGECF, and everything else ends as True. Its Catch has no KeyBloqueado call.
    ''' </summary>
    Public Function CupomSubtotalECF(ByVal ModeloECF As String) As Boolean
        Dim Retorno As Boolean = False
        ' frmClear runs outside the Try here as well.
        Call frmClear("")
        Try
            Call logFile("CupomSubtotalECF", True, "com SUCESSO")
            Select Case ModeloECF
                Case "AFRAC"
                    Retorno = False
                Case "G-ECF"
                    ' As above, G-ECF bypasses the subtotal command and returns only the
                    ' validation result.
                    If Not ClasseGECF.ValidaGECF(True) Then
                        Return False
                    Else
                        Return True
                    End If
                Case "DARUMA 345", "DARUMA 600"
                    If Not DARUMA32.DarumaCupomSubtotal() Then
                        Retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                        ' Returns False through the unassigned implicit return variable.
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                    End If
                Case "DARUMA318"
                    Retorno = False
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"     '''Emissão de CupomFiscal no Subtotal
                    If Not _ecfBema.BematechCupomSubtotal() Then
                        Retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                    End If
                Case "EPSON"
                    If Not ClassesEpson.EpsonCupomSubtotal() Then
                        Retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                    End If
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaCupomSubtotal() Then
                        Retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                    End If
                ' ZPM performs no subtotal call and ends as True below.
                Case "ZPM"
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginCupomSubtotal Then
                        Retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        Retorno = True
                        RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
            Retorno = True
        Catch ex As Exception
            ' Without the KeyBloqueado call, an exception here only shows the message and returns
            ' False.
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    Public Function ChecaGrandeTotal(ByVal ModeloECF As String) As Boolean
        ' Nothing sets True after the Select. AFRAC, G-ECF and DARUMA318, whose branches hold only
        ' comments, therefore return False and leave RetornoErro untouched.
        Dim Retorno As Boolean = False
        Call frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"
                    '"Grande Total"
                Case "G-ECF"
                    '"Grande Total"
                Case "DARUMA 345", "DARUMA 600"
                    '"Grande Total"
                    If Not DARUMA32.DarumaChecaGrandeTotal() Then
                        Retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                        ' Exit Select, not Exit Function, so control reaches the final Return with
                        ' Retorno False.
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                    End If
                Case "DARUMA318"
                    '"Grande Total"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE" '''Grande Total
                    ' The Bematech check is called with an empty string and True.
                    If Not _ecfBema.BematechChecaGrandeTotal("", True) Then
                        Retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        ' Bematech and Elgin replies pass through ComCLS.VirgulaColoca after
                        ' trimming. Daruma, Epson, Sweda and ZPM replies are only trimmed, so the
                        ' format of RetornoTexto depends on the model.
                        RetornoTexto = ComCLS.VirgulaColoca(Trim(_ecfBema.ExibeRetorno))
                    End If
                Case "EPSON"
                    '"Grande Total"
                    If Not ClassesEpson.EpsonChecaGrandeTotal() Then
                        Retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = ClassesEpson.ExibeRetorno.Trim
                    End If
                Case "SWEDA MFD"
                    '"Grande Total"
                    If Not ClassesSweda.SwedaChecaGrandeTotal() Then
                        Retorno = False
                        ' Among the branches here, only the Sweda error text is trimmed before it
                        ' is stored.
                        RetornoErro = Trim(ClassesSweda.ExibeErro)
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                    End If
                Case "ZPM"
                    ' For ZPM the grand total comes from ZPMChecaVendaBruta.
                    If Not ClassesZPM.ZPMChecaVendaBruta() Then
                        Retorno = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = ClassesZPM.ExibeRetorno.Trim
                    End If
                Case "ELGIN LOGGER"
                    '"Grande Total"
                    If Not _ecfElgin.ElginChecaGrandeTotal() Then
                        Retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = ComCLS.VirgulaColoca(Trim(_ecfElgin.ExibeRetorno))
                    End If
                    Exit Select
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Retorno = False
            End Select
        Catch ex As Exception
            ' KeyBloqueado(False) runs before the message, as in UltimoItemVendidoECF.
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    Public Function ChecaCancelamentos(ByVal ModeloECF As String) As Boolean
        ' AFRAC, G-ECF, DARUMA318 and EPSON have empty branches, so they return False without
        ' setting RetornoErro.
        Dim Retorno As Boolean = False
        Call frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    If Not DARUMA32.DarumaChecaCancelamentos() Then
                        Retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                        ' Exit Select leaves Retorno False and goes straight to the final Return.
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechChecaCancelamentos() Then
                        Retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim
                    End If
                Case "EPSON"

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaChecaCancelamentos() Then
                        Retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim
                    End If
                Case "ZPM"
                    ' ZPM reports True without a printer call, so RetornoTexto keeps its previous
                    ' content.
                    Retorno = True
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginChecaCancelamentos() Then
                        Retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Select
                    Else
                        Retorno = True
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Retorno = False
            End Select
        Catch ex As Exception
            ' An exception leaves Retorno at its last assigned value, which is False unless a
            ' branch had already set True.
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    Public Function EmiteValidaX(ByVal ModeloECF As String) As Boolean
        ' Each supported family works in two steps: it asks whether an X reading is pending, then
        ' issues it only when the trimmed reply starts with "1". AFRAC, G-ECF and DARUMA318 have
        ' empty branches and return False.
        Dim Retorno As Boolean = False
        Call frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma returns True without querying the printer.
                    Retorno = True
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    '"Checa Estado X"
                    If Not _ecfBema.BematechChecaXPendenteECF() Then
                        Retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Select
                    End If

                    '"Emite Leitura X"
                    If Not Left(_ecfBema.ExibeRetorno.Trim, 1) = "1" Then
                        Retorno = True
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim
                        Exit Select
                    Else
                        ' The leitura X result replaces the status reply in RetornoTexto.
                        If Not _ecfBema.BematechLeituraXECF() Then
                            Retorno = False
                            RetornoErro = _ecfBema.ExibeErro
                            Exit Select
                        Else
                            Retorno = True
                            RetornoTexto = _ecfBema.ExibeRetorno.Trim
                        End If
                    End If
                Case "EPSON"
                    '"Checa Estado X"
                    If Not ClassesEpson.EpsonChecaXPendenteECF() Then
                        Retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Select
                    End If

                    '"Emite Leitura X"
                    If Not Left(ClassesEpson.ExibeRetorno.Trim, 1) = "1" Then
                        Retorno = True
                        RetornoTexto = ClassesEpson.ExibeRetorno.Trim
                        Exit Select
                    Else
                        ' In the Epson branch the second step calls EpsonAbreDia instead of a
                        ' leitura X command.
                        If Not ClassesEpson.EpsonAbreDia() Then
                            Retorno = False
                            RetornoErro = ClassesEpson.ExibeErro
                            Exit Select
                        Else
                            Retorno = True
                            RetornoTexto = ClassesEpson.ExibeRetorno.Trim
                        End If
                    End If
                Case "SWEDA MFD"
                    '"Checa Estado X"
                    If Not ClassesSweda.SwedaChecaXPendenteECF() Then
                        Retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Select
                    End If

                    '"Emite Leitura X"
                    If Not Left(ClassesSweda.ExibeRetorno.Trim, 1) = "1" Then
                        Retorno = True
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim
                        Exit Select
                    Else
                        ' Sweda follows the same pattern as Bematech, with its own leitura X call.
                        If Not ClassesSweda.SwedaLeituraXECF() Then
                            Retorno = False
                            RetornoErro = ClassesSweda.ExibeErro
                            Exit Select
                        Else
                            Retorno = True
                            RetornoTexto = ClassesSweda.ExibeRetorno.Trim
                        End If
                    End If
                Case "ELGIN LOGGER"
                    '"Checa Estado X"
                    If Not _ecfElgin.ElginChecaXPendenteECF() Then
                        Retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Select
                    End If

                    '"Emite Leitura X"
                    If Not Left(_ecfElgin.ExibeRetorno.Trim, 1) = "1" Then
                        Retorno = True
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim
                        Exit Select
                    Else
                        ' Elgin tests for success directly and has no Exit Select, but it ends
                        ' with the same values as the other branches.
                        If _ecfElgin.ElginLeituraXECF() Then
                            Retorno = True
                            RetornoTexto = _ecfElgin.ExibeRetorno.Trim
                        Else
                            Retorno = False
                            RetornoErro = _ecfElgin.ExibeErro
                        End If
                    End If
                Case "ZPM"
                    ' ZPM reports True with no status query.
                    Retorno = True
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Retorno = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    Public Function ValidaCupomPendenteXZ(ByVal ModeloECF As String, ByVal UF As String, ByVal HoraECF As String, ByVal ConnR As String, ByVal Computador As String, ByVal arzLoja As String, ByVal SerieECF As String, ByVal VendaBruta As Boolean, ByVal ConferenciaImprime As Boolean, ByVal RegimeEspecial As Boolean, ByVal MaiorPreco As Boolean, ByVal ConnL As String, ByVal Terminal As String, ByVal Versao As String, ByVal Release As String, ByVal arzCaixa As String, ByVal comTempECF As Boolean, ByVal ConfigDiaECF As String, ByVal NumeroECF As String, Optional ByVal G_ECF As Boolean = False, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ' Retorno becomes True only on the last line of the Try. Every GoTo SAIR and any exception
        ' therefore return False.
        Dim Retorno As Boolean = False
        Call frmClear("")

        ' VERFICA mem MOVIMENTACAO SE EXISTE CUPOM ABERTO PARA ESTE TERMINAL EXCLUI O MESMO E CANCELA O PAGAMENTO NO ECF
        ' VERIFICA SE HA ALGUM CUPOM NAO FINALIZADO ABERTO NO MOMENTO NO ECF CASO SEJA CONFIRMADO SENDO ABERTO NA CERTEZA SEM VENDEDOR PARA O TERMINAL, EXLUI ABERTURA DE COMANDA E CANCELA EM SEGUIDA
        ' VERIFICA SE HA ALGUM CUPOM NAO VINCULADO OU PARA FINALIZAR NO ECF CASO EXISTA USARIO DEVERA CONFIRMAR PARA CANCELAMENTO
        ' FAZ ULTIMA REDUÇÃO NO ECF.
        Dim CupomNCV As String = ""

        Try
            Dim Cupom_Cpf As String = ""
            Dim GuidVenda As String
            Dim Cupom_Nome As String = ""
            ' GuidVenda stays Nothing when no movement row is found, and that Nothing is what
            ' CancelaCupomECF receives.
            GuidVenda = Nothing
            logFile("ValidaCupomPendenteXZ", True, "com SUCESSO")
            ' A failed query stops the routine. On success RetornoTexto holds the printer's
            ' answer, which the next line reads before any later call overwrites it.
            If ChecaCupomFiscalAbertoECF(ModeloECF, G_ECF, True) = False Then
                Retorno = False
                GoTo SAIR
            Else
                ' A first character of "1" means a cupom is open on the printer.
                If Left(RetornoTexto, 1) = "1" Then
                    'tem cupom aberto no ecf
                    Dim tabela As DataTable = ComCLS.GetDataTable(ConnL, "SELECT TOP 1 cpfCnpj, nomeCliente, GuidVenda FROM [Movimentação] WHERE [Terminal] = " & Util.Conversoes.Converters.C_numCampo(Terminal, False) & " AND [Mesa] = " & Util.Conversoes.Converters.C_numCampo(Terminal * -1, False), True)
                    If tabela.Rows.Count > 0 Then
                        ' Dots, dashes and slashes are stripped from the CPF/CNPJ, and the name is
                        ' upper-cased before both go to the cancellation.
                        Cupom_Cpf = tabela.Rows(0)("cpfCnpj").ToString.Replace(".", "").Replace("-", "").Replace("/", "")
                        Cupom_Nome = tabela.Rows(0)("nomeCliente").ToString.ToUpper
                        GuidVenda = tabela.Rows(0)("GuidVenda").ToString
                    End If
                    If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, arzLoja, UF, Cupom_Cpf, Cupom_Nome, GuidVenda) Then
                        Retorno = False
                        GoTo SAIR
                    End If
                    ' The client data is cleared after the first cancellation, so the later
                    ' non-linked and linked cancellations receive an empty CPF and name.
                    Cupom_Cpf = ""
                    Cupom_Nome = ""
                    ' The COO read after the cancellation becomes CupomNCV, the key passed to
                    ' CuponsRecebidoDelete. If the read fails, the routine ends with False.
                    If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                        CupomNCV = RetornoTexto
                    Else
                        GoTo SAIR
                    End If
                    If Not ComCLS.CuponsRecebidoDelete(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "0", "", ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome, HoraECF, ConfigDiaECF, arzLoja, arzCaixa, "Caixa Local", "Produto Local", True, arzCaixa, False, CupomNCV, Nothing, Nothing, "", False, "") Then
                        Retorno = False
                        GoTo SAIR
                    End If
                    Dim NCV As String = ""
                    Dim NCI As String = ""
                    ' The COO is read a second time. If this read fails, NCV stays empty and
                    ' VendaExcluiProduto still runs.
                    If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                        NCV = RetornoTexto
                    End If
                    ' NCI comes from the configured ECF serial number, not from the SerieECF
                    ' parameter.
                    NCI = ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Serie_ECF
                    ' Removes the balcão sale lines stored under the negated terminal number,
                    ' following the same sign convention as the Mesa lookup above.
                    If Not ComCLS.VendaExcluiProduto(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, ClassesSelleRioNet.Configuracoes.Config.TerminalNumero * -1, 0, "CANCEL. COMPLETO BALCÃO RE-INICIO DO CAIXA", True, ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja, Now(), ClassesSelleRioNet.Configuracoes.Config.ConfigDataCaixa, 0, ClassesSelleRioNet.Configuracoes.Config.ConfigEstado, "Balcão", False, False, True, False, False, Nothing, NCI, NCV) Then
                        Retorno = False
                        GoTo SAIR
                    End If
                End If
            End If

            ' CHECA SE TEM CUPOM SEM VICULAR
            If Not ChecaCupomNaoVinculadoFiscalECF(ModeloECF) Then
                Retorno = False
                GoTo SAIR
            Else
                If Left(RetornoTexto, 1) = "1" Then
                    If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, arzLoja, UF, Cupom_Cpf, Cupom_Nome, GuidVenda) Then
                        Retorno = False
                        GoTo SAIR
                    End If
                End If
            End If

            ' A failure of the linked-cupom check is ignored and the routine continues. Only a
            ' successful check whose reply starts with "1" triggers a cancellation.
            If Not ChecaCupomVinculadoFiscalECF(ModeloECF, False, False) Then
            Else
                If Left(RetornoTexto, 1) = "1" Then
                    If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, arzLoja, UF, Cupom_Cpf, Cupom_Nome, GuidVenda) Then
                        Retorno = False
                        GoTo SAIR
                    End If
                End If
            End If

            ' The result of RetornaDadosUltimaZ is not tested. It runs here before the Z check and
            ' again after the X check.
            Call RetornaDadosUltimaZ(ModeloECF, arzCaixa, arzLoja, ConnR, ConnL, Now(), True, SerieECF, NumeroECF)

            '' EMITE LEITURA Z TOTALIZADORES ECF
            If Not EmiteValidaZ(ModeloECF, UF, HoraECF, ConnR, Computador, arzLoja, SerieECF, VendaBruta, ConferenciaImprime, RegimeEspecial, MaiorPreco, ConnL, False, Terminal, arzCaixa, comTempECF, ConfigDiaECF, NumeroECF, "CHECAGEM INICIAL ECF", ModoBackGround, False) Then
                Retorno = False
                GoTo SAIR
            End If

            ' EMITE LEITURA X ATE HOJE
            If Not EmiteValidaX(ModeloECF) Then
                Retorno = False
                GoTo SAIR
            End If

            Call RetornaDadosUltimaZ(ModeloECF, arzCaixa, arzLoja, ConnR, ConnL, Now(), True, SerieECF, NumeroECF)

            ' Exceptions from ProgramaTruncamento are swallowed, so a truncation problem never
            ' changes the result.
            Try
                Call ProgramaTruncamento(ModeloECF)
            Catch ex As Exception

            End Try
            ' The success entry is written only when logOn is set, under the name
            ' ChecagemInicialECF.
            If logOn Then Call logFile("ChecagemInicialECF", False, "com SUCESSO")
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
' All early exits meet here, so the function has one return point.
SAIR:
        Return Retorno
    End Function

End Class
