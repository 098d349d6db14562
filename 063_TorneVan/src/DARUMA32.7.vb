' Wraps Daruma fiscal-printer (ECF) library calls: non-fiscal receipts, fiscal coupon open and
' cancel, closing a management report, the paper cutter, driver settings, modem speed, and
' splitting and printing TEF card-slip text. Most printer calls share one pattern: reset the
' module-level iRet, store the call's return code in it, and treat 1 as success. On failure,
' DarumaRetornoECF fills DarumaRetornoErro, and ErroLeve, read after it, decides whether the
' failure still counts as success. frmClear resets DarumaRetornoErro and DarumaRetornoTexto before
' a call, so the functions share that state and must run one at a time.
Imports System.Text
Imports ClassesMisterChefNet

Partial Module DARUMA32

    ''' <summary>
    ''' Prints a non-fiscal receipt for a credited amount. Each failed step cancels the open receipt
    ''' and returns False. A closing failure flagged by ErroLeve is reported as True without
    ''' cancelling.
    ''' </summary>
    Public Function DarumaRecebimentoAssinadasNaoFiscal(total As String, tiposPagamento As List(Of TipoPagamento), uf As String) As Boolean

        ' -1 restores DarumaRetornoTexto to the fixed text instead of a blank buffer.
        Call frmClear(-1)

        ' For "AL", each payment gets its own complete receipt (open, receive, totalize, pay,
        ' close) for that payment's value. The total argument is ignored here.
        If uf = "AL" Then
            For q = 0 To tiposPagamento.Count - 1
                Dim tipoPag = tiposPagamento(q)

                iRet = 0
                iRet = iCNFAbrirPadrao_ECF_Daruma()
                If iRet <> 1 Then
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If

                iRet = 0
                ' The amount is formatted through ComCLS.C_moneyCampo before being sent as a
                ' string. The "D%" mode is passed with a zero value.
                iRet = iCNFReceber_ECF_Daruma(Configuracoes.Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(tipoPag.Valor).ToString(), "D%", "0,00")
                If iRet <> 1 Then
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If

                iRet = 0
                iRet = iCNFTotalizarComprovante_ECF_Daruma("D%", "0,00")
                If iRet <> 1 Then
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If

                iRet = 0
                iRet = iCNFEfetuarPagamentoFormatado_ECF_Daruma(tipoPag.Descricao, ComCLS.C_moneyCampo(tipoPag.Valor).ToString())
                If iRet <> 1 Then
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If

                iRet = 0
                iRet = iCNFEncerrar_ECF_Daruma("Valor Creditado.")
                If iRet <> 1 Then
                    ' Returning here ends the loop, so an ErroLeve closing error on one payment
                    ' skips the receipts for any later payments.
                    DarumaRetornoErro = DarumaRetornoECF(True)
                    If ErroLeve Then
                        Return True
                    End If
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If

            Next

            ' Reached after every payment printed, or at once with no printing when the list is
            ' empty.
            Return True
        Else
            ' Outside "AL", one receipt carries the whole total, and all payments are then
            ' recorded on it before it is closed.
            iRet = 0
            iRet = iCNFAbrirPadrao_ECF_Daruma()
            If iRet <> 1 Then
                iRet = 0
                iRet = iCNFCancelar_ECF_Daruma()
                Return False
            End If

            iRet = 0
            iRet = iCNFReceber_ECF_Daruma(Configuracoes.Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(total).ToString(), "D%", "0,00")
            If iRet <> 1 Then
                iRet = 0
                iRet = iCNFCancelar_ECF_Daruma()
                Return False
            End If

            iRet = 0
            iRet = iCNFTotalizarComprovante_ECF_Daruma("D%", "0,00")
            If iRet <> 1 Then
                iRet = 0
                iRet = iCNFCancelar_ECF_Daruma()
                Return False
            End If

            ' Payments are sent in list order. With an empty list the receipt is totalized and
            ' closed with no payment lines.
            For i = 0 To tiposPagamento.Count - 1
                Dim tipoPag = tiposPagamento(i)

                iRet = 0
                iRet = iCNFEfetuarPagamentoFormatado_ECF_Daruma(tipoPag.Descricao, ComCLS.C_moneyCampo(tipoPag.Valor).ToString())
                If iRet <> 1 Then
                    iRet = 0
                    iRet = iCNFCancelar_ECF_Daruma()
                    Return False
                End If
            Next

            iRet = 0
            iRet = iCNFEncerrar_ECF_Daruma("Valor Creditado.")
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    Return True
                End If
                iRet = 0
                iRet = iCNFCancelar_ECF_Daruma()
                Return False
            End If

            Return True
        End If

    End Function

    ''' <summary>
    ''' Asks the printer for information item 90 and returns it trimmed in DarumaRetornoTexto. An
    ''' exception shows a message box and returns False.
    ''' </summary>
    Public Function DarumaRetornaCNPJMDF() As Boolean
        Dim ret_retornar As Boolean = False

        Call frmClear(4)

        Try

            ' Fixed 18-character buffer the library writes into, so the value read can be no
            ' longer than that.
            Dim strAux1 As String = Space(18)

            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma(90, strAux1)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                ' A tolerated error returns True while DarumaRetornoTexto still holds the four
                ' blanks set by frmClear(4).
                If ErroLeve Then
                    ret_retornar = True
                    GoTo Retornar
                Else
                    ret_retornar = False
                    GoTo Retornar
                End If
            Else
                DarumaRetornoTexto = Trim(strAux1)
                ret_retornar = True
                GoTo Retornar
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function


    ''' <summary>
    ''' Fires the cutter through the shared return check. An exception leaves the result at its
    ''' default, False.
    ''' </summary>
    Public Function DarumaAcionaGuilhotina() As Boolean

        Dim ret_retornar As Boolean

        Try

            iRet = 0
            iRet = eAcionarGuilhotina_ECF_Daruma("1")
            ret_retornar = GetDefaultReturn()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret_retornar

    End Function

    ''' <summary>
    ''' Writes the driver settings, then selects the ECF product. Return codes of the individual
    ''' writes are not checked, so True only means no exception was thrown.
    ''' </summary>
    Public Function DarumaGravaParametroXML(ByRef pErro As String) As Boolean
        Try
            iRet = 0
            iRet = regAlterarValor_Daruma("START\TipoRegistro", "0")

            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\ControleAutomatico", "1")

            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\AguardarImpressao", "1")

            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\RetornarAvisoErro", "1")

            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\AguardarBitmapRZ", "1")

            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\REDUCAOZ\TimeOutReducaoZ", "900")
            iRet = 0
            iRet = eDefinirProduto("ECF")

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Cancels the current fiscal coupon. A failure flagged by ErroLeve is still reported as True.
    ''' </summary>
    Public Function DarumaCancelaCupomECF() As Boolean
        Dim ret_retornar As Boolean = False

        Call frmClear(-1)

        Try
            iRet = 0
            iRet = iCFCancelar_ECF_Daruma()
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve = True Then
                    ret_retornar = True
                    GoTo Retornar
                Else
                    ret_retornar = False
                    GoTo Retornar
                End If
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            ret_retornar = True
            GoTo Retornar

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function


    ''' <summary>
    ''' Closes a management report only when one is open, and returns True when there is nothing to
    ''' close.
    ''' </summary>
    Public Function DarumaFechaRelatorioGerencialECF(ByVal MsgErro As Boolean) As Boolean
        Dim ret_retornar As Boolean = False

        Try
            If Not DarumaChecaCupomNaoVinculadoFiscalECF(MsgErro) Then GoTo Retornar

            ' Depends on DarumaChecaCupomNaoVinculadoFiscalECF having left a status in
            ' DarumaRetornoTexto whose first character "4" marks an open report.
            If Left$(DarumaRetornoTexto, 1) <> "4" Then
                DarumaRetornoTexto = Trim(DarumaRetornoTextoFixo$)
                ret_retornar = True
                GoTo Retornar
            End If

            ' Cleared only after the status has been read, since clearing earlier would overwrite
            ' it.
            Call frmClear(-1)

            iRet = 0
            iRet = iRGFechar_ECF_Daruma()
            ret_retornar = GetDefaultReturn()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function

    ''' <summary>
    ''' Must run right after the printer call, because it reads the shared iRet rather than a
    ''' parameter.
    ''' </summary>
    Private Function GetDefaultReturn() As Boolean
        If iRet <> 1 Then
            DarumaRetornoErro = DarumaRetornoECF(True)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' -1 resets the text to DarumaRetornoTextoFixo. Any other size yields that many blanks as a
    ''' reply buffer. Another negative size makes Space throw, the error is swallowed, and the old
    ''' text stays.
    ''' </summary>
    Private Sub frmClear(Tamanho As Integer)

        Try
            If Tamanho <> -1 Then
                DarumaRetornoErro = ""
                DarumaRetornoTexto = Space(Tamanho)
            Else
                DarumaRetornoErro = ""
                DarumaRetornoTexto = DarumaRetornoTextoFixo
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Function DarumaAbreCupomECF(CNPJ_CPF As String, UF As String, SerieECF As String, GT As String, comTempECF As Boolean, Optional MostraErro As Boolean = True, Optional nomecliente As String = "", Optional enderecocliente As String = "") As Boolean
        Dim ret_retornar As Boolean = False

        Try
            ' A string compared with Nothing by "=" is also true for "", so both cases end up as
            ' "".
            If CNPJ_CPF = Nothing Then
                CNPJ_CPF = ""
            End If

            iRet = 0
            iRet = iCFAbrir_ECF_Daruma(CNPJ_CPF, nomecliente, enderecocliente)
            ' VB's Or evaluates both sides, so DarumaRetornoECF runs even when iRet is 1, and any
            ' returned text counts as a failure.
            If Not (iRet = 1) Or Not (DarumaRetornoECF(MostraErro) = "") Then
                If ErroLeve Then
                    DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                    ret_retornar = True
                    GoTo Retornar
                Else
                    ret_retornar = False
                    GoTo Retornar
                End If
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            ret_retornar = True
            GoTo Retornar

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function

    ''' <summary>
    ''' Sets the modem speed on the device and then records it in the settings. Any failed device
    ''' call returns False.
    ''' </summary>
    Public Function DarumaAlteraVelocidade(Velocidade As String) As Boolean
        Dim ret_retornar As Boolean = False

        Call frmClear(-1)

        Try
            iRet = 0
            iRet = regVelocidade_MODEM_DarumaFramework(Velocidade)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                ret_retornar = False
                GoTo Retornar
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            ' Written only after the device accepted the speed, and its return code is ignored.
            regAlterarValor_Daruma("Velocidade", Velocidade)
            MsgBox("Velocidade alterada para " & Velocidade & ", desligue e ligue a impressora para ter certeza que a velocidade foi alterada !", MsgBoxStyle.Exclamation, "ECF")

            ret_retornar = True
            GoTo Retornar

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function

    ''' <summary>
    ''' Opens a linked voucher for a payment and COO. Unlike the other openers, every error returns
    ''' False without an ErroLeve check.
    ''' </summary>
    Public Function DarumaAbreCupomVinculadoECF(Pagamento As String, ValorECF As String, COOECF As String) As Boolean
        Dim ret_retornar As Boolean = False

        Call frmClear(-1)

        Try
            iRet = 0
            iRet = iCCDAbrirSimplificado_ECF_Daruma(Pagamento, "1", COOECF, ValorECF)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                ret_retornar = False
                GoTo Retornar
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            ret_retornar = True
            GoTo Retornar

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Retornar:
        Return ret_retornar
    End Function

    ''' <summary>
    ''' Rebuilds slip text line by line with CRLF endings. LinhaCorte holds comma-separated
    ''' cumulative line limits. Example: text "A", "B", "C" each ending in CRLF, LinhaCorte "2,3"
    ''' and two copies give lines A and B, then the next limit 3 adds C, and the end of the text
    ''' stops the loop.
    ''' </summary>
    Public Function SeparaVincTEF(LinhaCorte As String, Texto As String) As String
        Dim retorno As String = Nullo
        Dim posTexto, via, linha, linhasCorte As Integer
        Dim linhaTexto As String
        Dim vias As Integer
        Dim posLinha, posCorte As Integer

        Try
            posTexto = 1
            linha = 1
            posLinha = 1
            ' The copy count comes from the INI file and defaults to 1.
            vias = CInt(ComCLS.ReadConfig("TEF Padrao", "Vias", "1", "C:\ms\misterchefnet\misterchefnet.ini"))
            via = 0
            posCorte = 1
            ' LinhaCorte must contain a comma. Otherwise Mid gets a length of -1, throws, and the
            ' message box is shown.
            linhasCorte = CInt(Mid(LinhaCorte, posCorte, InStr(Mid(LinhaCorte, posCorte), ",") - 1))

            Do While via < vias
                If linha <= linhasCorte Then
                    ' Each line read must end in vbCr. The advance of vbCr position plus one also
                    ' skips the following line feed.
                    linhaTexto = Mid(Texto, posLinha, InStr(Mid(Texto, posLinha), vbCr) - 1)
                    posLinha = posLinha + (InStr(Mid(Texto, posLinha), vbCr) + 1)
                    posTexto = posTexto + (InStr(Mid(Texto, posTexto), vbCr) + 1)
                    linha = linha + 1
                    retorno = retorno & linhaTexto & vbCrLf
                Else
                    Select Case Len(Texto)
                        ' Text exhausted: unless two copies are configured, the next copy restarts
                        ' from the first line and the first limit.
                        Case Is <= posTexto
                            If vias <> 2 Then
                                via = via + 1
                                linha = 1
                                posLinha = 1
                                posCorte = 1
                                linhasCorte = CInt(Mid(LinhaCorte, posCorte, InStr(Mid(LinhaCorte, posCorte), ",") - 1))
                            Else
                                Exit Do
                            End If
                        ' Text remains: the next limit is read but linha is not reset, so limits
                        ' are line numbers counted from the start, not per-copy lengths.
                        Case Is > posTexto - 1
                            via = via + 1
                            posCorte = posCorte + (InStr(Mid(LinhaCorte, posCorte), ",") - 1)
                            If InStr(Mid(LinhaCorte, posCorte + 1), ",") = 0 Then
                                linhasCorte = CInt(Mid(LinhaCorte, posCorte + 1))
                            Else
                                linhasCorte = CInt(Mid(LinhaCorte, posCorte + 1, InStr(Mid(LinhaCorte, posCorte + 1), ",") - 1))
                            End If
                    End Select
                End If
            Loop

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Extracts the first and second slip copies from the TEF response and passes them, as lists,
    ''' to the list-based DarumaImprimeTef.
    ''' </summary>
    Private Function DarumaImprimeTef(tipoTef As String, linhas() As String, arqTef As String, viasTef As Integer, formaPagamento As String, coo As String, valor As String) As Boolean
        Dim sb As StringBuilder
        Dim textoTef029 As String
        Dim linhasSitef() As String
        Dim primeiraVia As String
        Dim textoTef711 As String = ""
        primeiraVia = ""
        Dim segundaVia As String = ""
        textoTef029 = ""
        sb = New StringBuilder()
        Dim listaPrimeiraVia, listaSegundaVia As List(Of String)
        Dim idxInicio, idxFim As Integer

        ' Other TEF types take the copies from fields "029", "711", "713" and "715". Sitef and
        ' Auttar split field "029" at marker lines.
        If Not tipoTef.ToUpper().Contains("SITEF") And Not tipoTef.ToUpper().Contains("AUTTAR") Then
            textoTef029 = ComCLS.GetTextoTef("029", linhas, arqTef)
            textoTef711 = ComCLS.GetTextoTef("711", linhas, arqTef) & Environment.NewLine & " " & Environment.NewLine & " " & Environment.NewLine & " " & Environment.NewLine & "  " & Environment.NewLine & " " & Environment.NewLine & " "
            primeiraVia = ComCLS.GetTextoTef("713", linhas, arqTef) & Environment.NewLine & " " & Environment.NewLine & " " & Environment.NewLine & " " & Environment.NewLine & "  " & Environment.NewLine & " " & Environment.NewLine & " "
            segundaVia = ComCLS.GetTextoTef("715", linhas, arqTef)
        Else
            textoTef711 = ""
            linhasSitef = ComCLS.GetTextoTefSitef("029", linhas, arqTef)

            idxInicio = 0
            ' If no marker is found, idxInicio ends at the array length, so the second loop does
            ' not run and the second copy is empty.
            For idxInicio = 0 To linhasSitef.Length - 1
                If Not linhasSitef(idxInicio).ToUpper().Contains("(SITEF)") And Not linhasSitef(idxInicio).ToUpper().Contains("AUTTAR") Then
                    sb.AppendLine(linhasSitef(idxInicio))
                Else
                    sb.AppendLine()
                    Exit For
                End If
            Next
            primeiraVia = sb.ToString()
            sb.Clear()

            ' Starts on the line after the marker. "(Sitef)" is matched case-sensitively here, while
            ' an Auttar marker in any case ends the loop.
            For idxFim = idxInicio + 1 To linhasSitef.Length - 1
                If Not linhasSitef(idxFim).Contains("(Sitef)") And Not linhasSitef(idxFim).ToUpper().Contains("AUTTAR") Then
                    sb.AppendLine(linhasSitef(idxFim))
                Else
                    sb.AppendLine()
                    Exit For
                End If
            Next
            segundaVia = sb.ToString()
        End If

        ' In the non-Sitef branch the appended padding keeps textoTef711 from being empty, so the
        ' "713" text is always replaced there.
        If Not String.IsNullOrEmpty(textoTef711) Then
            primeiraVia = textoTef711
        End If

        listaSegundaVia = New List(Of String)
        listaPrimeiraVia = New List(Of String)
        listaPrimeiraVia.Add(primeiraVia)

        ' A single configured copy drops the second copy, whatever was extracted.
        If viasTef = 1 Then
            segundaVia = ""
        End If

        If segundaVia.Length > 0 Then
            listaSegundaVia.Add(segundaVia)
        End If

        ' An empty second copy is passed as an empty list rather than a list holding "".
        Return DarumaImprimeTef(listaPrimeiraVia, listaSegundaVia, formaPagamento, coo, valor)
    End Function

End Module
