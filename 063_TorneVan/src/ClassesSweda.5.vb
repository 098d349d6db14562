' Wraps each ECF_ device call used for checks, coupon and payment printing, managerial reports,
' cash withdrawals and supplies in a Boolean function that callers test before reading shared
' module fields. Each wrapper first calls frmClear to reset SwedaRetornoErro and
' SwedaRetornoTexto, calls one ECF_ routine, and treats a return code of 1 as success. Any other
' code goes to SwedaRetornoECF, whose result is stored in SwedaRetornoErro, and the function
' reports success anyway whenever ErroLeve is set. Output text from the device is left in
' SwedaRetornoTexto for the caller to read after the call. iRET is shared by every wrapper and
' only holds the latest call's code.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Partial Module ClassesSweda

    ''' <summary>
    ''' Exibe is passed to SwedaRetornoECF and controls whether a failure is shown to the user. On
    ''' an exception the result stays False.
    ''' </summary>
    Public Function SwedaChecaLigadoECF(ByVal Exibe As Boolean) As Boolean
        SwedaChecaLigadoECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_VerificaImpressoraLigada()
            ' Only 1 counts as success. A failure still yields True when ErroLeve is set, so
            ' callers cannot tell a soft error from success by the return value alone.
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(Exibe)
                If ErroLeve Then
                    SwedaChecaLigadoECF = True
                    Exit Function
                Else
                    SwedaChecaLigadoECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaChecaLigadoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' SwedaRetornoTexto starts as SwedaRetornoTextoFixo, because frmClear is called with -1, and
    ''' is passed to ECF_Cancelamentos to receive the cancellation total.
    ''' </summary>
    Public Function SwedaChecaCancelamentos() As Boolean
        SwedaChecaCancelamentos = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_Cancelamentos(SwedaRetornoTexto)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaChecaCancelamentos = True
                    Exit Function
                Else
                    SwedaChecaCancelamentos = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaChecaCancelamentos = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Pre-sizes SwedaRetornoTexto to 18 spaces so ECF_GrandeTotal can write the grand total into
    ''' it. On success the trimmed value is passed through ComCLS.VirgulaColoca before being left
    ''' for the caller.
    ''' </summary>
    Public Function SwedaChecaGrandeTotal() As Boolean
        SwedaChecaGrandeTotal = False
        frmClear(18)
        Try
            iRET = 0
            iRET = ECF_GrandeTotal(SwedaRetornoTexto)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaChecaGrandeTotal = True
                    Exit Function
                Else
                    SwedaChecaGrandeTotal = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = ComCLS.VirgulaColoca(Trim(SwedaRetornoTexto))
            SwedaChecaGrandeTotal = True
        Catch ex As Exception
            ' Releases the keyboard lock before the message box. The SwedaChecaCOOECF and
            ' SwedaImprimeItemECF handlers do the same.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Leaves the movement date as "DD/MM/YY" in SwedaRetornoTexto. If the device returns six
    ''' characters that do not form a valid date, the current date from
    ''' Util.Conversoes.Converters.CDate2 is substituted and the function still returns True.
    ''' </summary>
    Public Function SwedaChecaDataMovimentoECF() As Boolean
        SwedaChecaDataMovimentoECF = False
        frmClear(-1)
        Try
            Dim sStr1 As String
            Dim sStr2 As String

            ' ECF_DataMovimento writes six DDMMYY digits into sStr1, so it must be pre-sized to
            ' six characters. sStr2 is never passed to the device.
            sStr1 = Space(6)
            sStr2 = Space(6)

            iRET = 0
            iRET = ECF_DataMovimento(sStr1)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaChecaDataMovimentoECF = True
                    Exit Function
                Else
                    SwedaChecaDataMovimentoECF = False
                    Exit Function
                End If
            End If
            ' Splits the six digits into pairs and joins them with slashes, so "DDMMYY" becomes
            ' "DD/MM/YY". IsDate then checks that text using the current culture.
            If IsDate(Mid(sStr1, 1, 2) & "/" & Mid(sStr1, 3, 2) & "/" & Mid(sStr1, 5, 2)) = False Then
                SwedaRetornoTexto = Util.Conversoes.Converters.CDate2(CStr(Now), False)
                SwedaChecaDataMovimentoECF = True
                Exit Function
            End If
            SwedaRetornoTexto = Mid(sStr1, 1, 2) & "/" & Mid(sStr1, 3, 2) & "/" & Mid(sStr1, 5, 2)
            SwedaChecaDataMovimentoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Tamanho -1 restores SwedaRetornoTextoFixo. Any other value makes SwedaRetornoTexto a buffer
    ''' of that many spaces for routines that write into it, such as 6 for the coupon number or 20
    ''' for the serial number. SwedaRetornoErro is cleared in both cases.
    ''' </summary>
    Private Sub frmClear(ByVal Tamanho As Integer)
        Try
            If Tamanho <> -1 Then
                SwedaRetornoErro = ""
                SwedaRetornoTexto = Space(Tamanho)
            Else
                SwedaRetornoErro = ""
                SwedaRetornoTexto = SwedaRetornoTextoFixo
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Reads the serial number into a 20-space buffer. With arzValida False it only cleans the
    ''' text. With arzValida True and a blank SerieECF it jumps to GeraMD5 to write the security
    ''' file. With a non-blank SerieECF the configured serial must appear inside the returned text,
    ''' otherwise a message is shown and the result stays False.
    ''' </summary>
    Public Function SwedaChecaSerieECF(ByVal SerieECF As String, ByVal ValorBruto As String, ByVal arzValida As Boolean, ByVal ExibeErro As Boolean) As Boolean
        SwedaChecaSerieECF = False
        frmClear(20)
        Try
            iRET = 0
            iRET = ECF_NumeroSerieMFD(SwedaRetornoTexto)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(ExibeErro)
                If ErroLeve Then
                    SwedaChecaSerieECF = True
                    Exit Function
                Else
                    SwedaChecaSerieECF = False
                    Exit Function
                End If
            End If
            If arzValida = True Then
                If SerieECF.Trim = "" Then
                    ' Pega Serie da Impressora
                    GoTo GeraMD5
                Else
                    ' InStr returns 0 when the configured serial is not found, and 0 compares
                    ' equal to False. Any match position, even in the middle of the returned text,
                    ' passes.
                    If InStr(SwedaRetornoTexto, Trim(SerieECF)) = False Then
                        ' Erro
                        MsgBox("O número de série do ECF configurado no sistema (" & Trim(Replace(SerieECF, vbNullChar, "")) & ") é diferente do número de série retornado pela impressora (" & Replace(Trim(SwedaRetornoTexto), vbNullChar, "") & ") !", vbExclamation + vbOKOnly, "ECF")
                        Exit Function
                    End If
                End If
            End If
            ' Null characters padded in by the device are removed before trimming, so callers get
            ' only the serial characters.
            SwedaRetornoTexto = Trim(Replace(SwedaRetornoTexto, vbNullChar, ""))
            SwedaChecaSerieECF = True
            Exit Function
' Reached only through the GoTo for a blank configured serial. Here SwedaRetornoTexto keeps its
' nulls and padding, because only the value passed to GeraTextoECFSeguranca is cleaned.
GeraMD5:
            ' Gera MD5 para arquivo com base nos dados do ECF
            Dim ValorGeradoECF As String
            If Trim(SwedaRetornoTexto) <> "" Then
                ' The generated text combines the cleaned device serial, ValorBruto and
                ' config.paf_md5ArqTexto. An empty serial returns False before anything is
                ' written.
                ValorGeradoECF = ComCLS.GeraTextoECFSeguranca(Trim(Replace(SwedaRetornoTexto, vbNullChar, "")), ValorBruto, config.paf_md5ArqTexto)
            Else
                SwedaChecaSerieECF = False
                Exit Function
            End If
            ' Cria o arquivo com o MD5
            If System.IO.File.Exists(config.arqECFseg) Then System.IO.File.Delete(config.arqECFseg)
            ' The old config.arqECFseg is already deleted at this point. A blank generated value
            ' therefore returns False and leaves no security file at all.
            If Trim(ValorGeradoECF) = "" Then
                SwedaChecaSerieECF = False
                Exit Function
            End If
            If ComCLS.WriteFileIO(config.arqECFseg, ValorGeradoECF, True) = False Then
                SwedaChecaSerieECF = False
                Exit Function
            End If
            SwedaChecaSerieECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reads the coupon counter into a 6-space buffer. MostraErro defaults to True, so failures are
    ''' shown unless the caller opts out.
    ''' </summary>
    Public Function SwedaChecaCOOECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        SwedaChecaCOOECF = False
        frmClear(6)
        Try
            iRET = 0
            iRET = ECF_NumeroCupom(SwedaRetornoTexto)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                If ErroLeve Then
                    SwedaChecaCOOECF = True
                    Exit Function
                Else
                    SwedaChecaCOOECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaChecaCOOECF = True
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Performs no device call and always returns True.
    ''' </summary>
    Public Function SwedaChecaXPendenteECF() As Boolean
        Try
            SwedaChecaXPendenteECF = True
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Returns its answer as a flag in SwedaRetornoTexto: "1" when the device's movement date
    ''' differs from today's "dd/MM/yy", and "0" otherwise. The flag is also "0" on a device error,
    ''' an all-zero date or an invalid date, even though the function still returns True for the
    ''' last two.
    ''' </summary>
    Public Function SwedaChecaDataMovimento() As Boolean
        SwedaChecaDataMovimento = False
        frmClear(-1)
        Try

            Dim sStr1 As String

            sStr1 = Space(6)
            iRET = 0
            iRET = ECF_DataMovimento(sStr1)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaRetornoTexto = "0"
                    SwedaChecaDataMovimento = True
                    Exit Function
                Else
                    SwedaRetornoTexto = "0"
                    SwedaChecaDataMovimento = False
                    Exit Function
                End If
            End If
            ' "000000" means the device holds no movement date. That case is treated as "no
            ' pending day" without running the date check.
            If sStr1 <> "000000" Then
                sStr1 = Mid(sStr1, 1, 2) & "/" & Mid(sStr1, 3, 2) & "/" & Mid(sStr1, 5, 2)
            Else
                SwedaRetornoTexto = "0"
                SwedaChecaDataMovimento = True
                Exit Function
            End If
            If IsDate(sStr1) = False Then
                SwedaRetornoTexto = "0"
                MsgBox("Data retornada pelo ECF inválida !", 48, "ECF")
                SwedaChecaDataMovimento = True
                Exit Function
            End If
            ' The comparison is plain text, so both sides must be in the same "dd/MM/yy" layout. A
            ' device date of "DDMMYY" that is not today's date sets the flag to "1".
            If sStr1 <> Format(Now, "dd/MM/yy") Then
                SwedaRetornoTexto = "1"
                SwedaChecaDataMovimento = True
            Else
                SwedaRetornoTexto = "0"
                SwedaChecaDataMovimento = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function SwedaChecaZPendenteECF() As Boolean
        SwedaChecaZPendenteECF = False
        Try
            ' Returns whatever SwedaChecaDataMovimento returns. The real pending indicator is the
            ' "1"/"0" flag it leaves in SwedaRetornoTexto.
            If SwedaChecaDataMovimento() = True Then
                SwedaChecaZPendenteECF = True
                Exit Function
            Else
                SwedaChecaZPendenteECF = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Performs no device check and returns True unless an exception occurs.
    ''' </summary>
    Public Function SwedaChecagemInicialECF() As Boolean
        Try
            SwedaChecagemInicialECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Passes the promotional message to ECF_TerminaFechamentoCupom, which ends the fiscal coupon.
    ''' The payment calls are therefore expected to be done before this one.
    ''' </summary>
    Public Function SwedaFechaCupomECF(ByVal MesagemPromocionalECF As String) As Boolean
        SwedaFechaCupomECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_TerminaFechamentoCupom(MesagemPromocionalECF)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaFechaCupomECF = True
                    Exit Function
                Else
                    SwedaFechaCupomECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaFechaCupomECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Closes the non-fiscal linked voucher opened by the linked-text printing. MostraErro decides
    ''' whether SwedaRetornoECF displays a failure.
    ''' </summary>
    Public Function SwedaFechaCupomVinculadoECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        SwedaFechaCupomVinculadoECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_FechaComprovanteNaoFiscalVinculado()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                If ErroLeve Then
                    SwedaFechaCupomVinculadoECF = True
                    Exit Function
                Else
                    SwedaFechaCupomVinculadoECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaFechaCupomVinculadoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Ends the managerial report printed by SwedaImprimeRelatorioGerencialECF. MsgErro controls
    ''' whether a failure is displayed.
    ''' </summary>
    Public Function SwedaFechaRelatorioGerencialECF(ByVal MsgErro As Boolean) As Boolean
        SwedaFechaRelatorioGerencialECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_FechaRelatorioGerencial()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MsgErro)
                If ErroLeve Then
                    SwedaFechaRelatorioGerencialECF = True
                    Exit Function
                Else
                    SwedaFechaRelatorioGerencialECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaFechaRelatorioGerencialECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Does not call frmClear, so SwedaRetornoTexto keeps the previous call's content and is only
    ''' trimmed. Errors are never displayed, because False is passed.
    ''' </summary>
    Public Function SwedaFechaDriverECF() As Boolean
        SwedaFechaDriverECF = False
        Try
            iRET = 0
            iRET = ECF_FechaPortaSerial()
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(False)
                If ErroLeve Then
                    SwedaFechaDriverECF = True
                    Exit Function
                Else
                    SwedaFechaDriverECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaFechaDriverECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Only resets the shared fields. No result is assigned, so the function returns False.
    ''' </summary>
    Public Function SwedaFechaCaixaECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' ValorECF is formatted to two decimal places as text before being sent, for example "10"
    ''' becomes ten with two decimals in the current culture's format.
    ''' </summary>
    Public Function SwedaFormaPagamentoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String) As Boolean
        SwedaFormaPagamentoECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_EfetuaFormaPagamento(TipoPagamentoECF, FormatNumber(ValorECF, 2))
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaFormaPagamentoECF = True
                    Exit Function
                Else
                    SwedaFormaPagamentoECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaFormaPagamentoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Only resets the shared fields and returns False.
    ''' </summary>
    Public Function SwedaImprimeContaECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Only resets the shared fields and returns False.
    ''' </summary>
    Public Function SwedaImprimeCupomCompletoECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Sends one sale item with fixed "0" and "01" arguments, a description cut to 29 characters
    ''' and the unit passed through PrimeiroDigitoUP. The numbers go to the device as zero-padded
    ''' digit strings with no separator.
    ''' </summary>
    Public Function SwedaImprimeItemECF(ByVal CodigoProdutoECF As String, ByVal DescricaoECF As String, ByVal AliquotaECF As String, ByVal TipoFracaoECF As String, ByVal QuantidadeECF As String, ByVal DecimaisECF As String, ByVal PrecoECF As String, ByVal TipoDescontoECF As String, ByVal ValorDescontoECF As String, ByVal ComGTL As Boolean, ByVal comTempECF As Boolean, ByVal UF As String, ByVal UnidadeECF As String, ByVal SerieNumero As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        SwedaImprimeItemECF = False
        frmClear(-1)
        Try
            ' With a comma decimal separator, a discount of "1,5" formats to "1,50". Removing the
            ' comma gives "150", which is padded to "000000150" (nine digits). FormatNumber's
            ' group-digits argument is False, so no thousands separator survives.
            Dim v1 As String
            Dim p1 As String
            Dim q1 As String
            ' Pega Valor dos Itens
            v1 = (FormatNumber(ValorDescontoECF, 2, , , TriState.False).Replace(",", "").PadLeft(9, "0"c))
            ' The price uses DecimaisECF places. With 3 places, "12,5" becomes "12,500", then
            ' "12500", then "000012500".
            p1 = (FormatNumber(PrecoECF, CInt(DecimaisECF), , , TriState.False).Replace(",", "").PadLeft(9, "0"c))
            ' The quantity is padded to seven digits. With 3 places, "2" becomes "2,000", then
            ' "2000", then "0002000". A non-numeric DecimaisECF makes CInt throw, and the result
            ' stays False.
            q1 = (FormatNumber(QuantidadeECF, CInt(DecimaisECF), , , TriState.False).Replace(",", "").PadLeft(7, "0"c))

            iRET = 0
            iRET = ECF_VendeItemDepartamento(CodigoProdutoECF, Left(DescricaoECF, 29), AliquotaECF, p1, q1, "0", v1, "01", PrimeiroDigitoUP(UnidadeECF))
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                If ErroLeve Then
                    SwedaImprimeItemECF = True
                    Exit Function
                Else
                    SwedaImprimeItemECF = False
                    Exit Function
                End If
            End If
            SwedaImprimeItemECF = True
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Prints text into the non-fiscal linked voucher. SwedaFechaCupomVinculadoECF ends it.
    ''' </summary>
    Public Function SwedaImprimeTextoVinculadoECF(ByVal TextoVinculado As String) As Boolean
        SwedaImprimeTextoVinculadoECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_UsaComprovanteNaoFiscalVinculado(TextoVinculado)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaImprimeTextoVinculadoECF = True
                    Exit Function
                Else
                    SwedaImprimeTextoVinculadoECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaImprimeTextoVinculadoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Ignores TextoECF and returns True.
    ''' </summary>
    Public Function SwedaImprimeRelatorioGerencialParcialECF(ByVal TextoECF As String) As Boolean
        Try
            SwedaImprimeRelatorioGerencialParcialECF = True
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Text up to 618 characters is sent in a single ECF_RelatorioGerencial call. Longer text is
    ''' written to a file and read back in blocks of up to ten lines, with one device call per
    ''' block.
    ''' </summary>
    Public Function SwedaImprimeRelatorioGerencialECF(ByVal TextoECF As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        SwedaImprimeRelatorioGerencialECF = False
        frmClear(-1)
        Try

            ' 618 is the split threshold used by this function. The file is overwritten on each
            ' long report, since True is passed to WriteFileIO.
            If TextoECF.Length > 618 Then
                Dim path As String = "C:\Ms\Misterchefnet\Gerencial.txt"
                If ComCLS.WriteFileIO(path, TextoECF, True) = False Then
                    SwedaImprimeRelatorioGerencialECF = False
                    Exit Function
                End If

                ' Each outer pass gathers up to 10 lines, each ended with vbCrLf, into textaoTmp.
                ' The pass that reads no line ends the loop.
                Dim contaLinha As Integer = 0, linhasBuffer As Integer = 0
                ' textaoTmp is cleared only after a successful send. A block that fails with
                ' ErroLeve set stays in the buffer and is sent again together with the next block.
                Dim textaoTmp As String = ""
                Dim objReader As New System.IO.StreamReader(path)
                ' textaoTmp is never Nothing here, so the loop only ends through the no-line
                ' check or a hard error.
                Do While textaoTmp IsNot Nothing
                    contaLinha = 1
                    Do While contaLinha <= 10

                        ' ReadLine strips line endings, so every line gets vbCrLf added back. A
                        ' file of 23 lines gives passes of 10, 10 and 3 lines, and a fourth pass
                        ' that reads nothing.
                        Dim auxTxt As String = objReader.ReadLine()

                        If auxTxt Is Nothing Then
                            Exit Do
                        Else
                            If contaLinha = 10 Then
                                textaoTmp = textaoTmp + auxTxt + vbCrLf
                            Else
                                textaoTmp = textaoTmp + auxTxt + vbCrLf
                            End If
                        End If
                        contaLinha += 1
                    Loop

                    ' contaLinha still being 1 means the pass read no line, which is the end of
                    ' the file.
                    If contaLinha = 1 Then
                        Exit Do
                    End If

                    iRET = 0
                    iRET = ECF_RelatorioGerencial(textaoTmp)
                    If iRET = 1 Then
                        textaoTmp = ""
                    Else
                        SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                        ' A soft error keeps looping with the unsent text retained. A hard error
                        ' closes the reader and returns False.
                        If ErroLeve Then
                        Else
                            objReader.Close()
                            SwedaImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    End If
                Loop


                ' After the loop, textaoTmp is non-empty only if the last send failed softly. That
                ' leftover text gets one more attempt here.
                If textaoTmp <> "" Then
                    iRET = 0

                    iRET = ECF_RelatorioGerencial(textaoTmp)
                    If iRET = 1 Then
                        textaoTmp = ""
                    Else
                        SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                        If ErroLeve Then
                        Else
                            objReader.Close()
                            SwedaImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    End If
                End If

                objReader.Close()
            Else

                iRET = 0
                ' The short-text path returns True even after a soft error, because an empty
                ' ErroLeve branch falls through.
                iRET = ECF_RelatorioGerencial(TextoECF)
                If iRET <> 1 Then
                    SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                    If ErroLeve Then
                    Else
                        SwedaImprimeRelatorioGerencialECF = False
                        Exit Function
                    End If
                End If
            End If
            SwedaImprimeRelatorioGerencialECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Sends a cash withdrawal with ValorECF formatted to two decimal places.
    ''' </summary>
    Public Function SwedaImprimeSangriaECF(ByVal ValorECF As String) As Boolean
        SwedaImprimeSangriaECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_Sangria(FormatNumber(ValorECF, 2))
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaImprimeSangriaECF = True
                    Exit Function
                Else
                    SwedaImprimeSangriaECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaImprimeSangriaECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Sends a cash supply with the amount formatted to two decimals and the payment type name
    ''' passed unchanged.
    ''' </summary>
    Public Function SwedaImprimeSuprimentoECF(ByVal ValorECF As String, ByVal TipoPagamentoECF As String) As Boolean
        SwedaImprimeSuprimentoECF = False
        frmClear(-1)
        Try
            iRET = 0
            iRET = ECF_Suprimento(FormatNumber(ValorECF, 2), TipoPagamentoECF)
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaImprimeSuprimentoECF = True
                    Exit Function
                Else
                    SwedaImprimeSuprimentoECF = False
                    Exit Function
                End If
            End If
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)
            SwedaImprimeSuprimentoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Module
