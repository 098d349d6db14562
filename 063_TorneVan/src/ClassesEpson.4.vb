' Wraps calls to the Epson fiscal printer library for status queries, closing documents, payments,
' item sales and cash movements. Each wrapper calls frmClear, resets iRET, calls one EPSON_
' function and checks its return code. A nonzero code is passed to EpsonRetornoECF; if ErroLeve is
' then True, the failure counts as success. Results come back through the module-level
' EpsonRetornoTexto rather than the Boolean, so callers must read it right after the call and
' before any other wrapper overwrites it. Money and quantities are sent as digit strings with
' implied decimals.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Security.Cryptography

Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO

Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.Configuracoes
Partial Module ClassesEpson

    ''' <summary>
    ''' Reads the printer state and reduces it to a flag in EpsonRetornoTexto: "1" when the two
    ''' characters Meio takes from position 15 are "88", otherwise "0". Whenever the state read
    ''' succeeds, the function returns True with either flag, so callers must test the text, not the
    ''' Boolean.
    ''' </summary>
    Public Function EpsonChecaCupomNaoVinculadoFiscalECF() As Boolean
        Dim retorno As Boolean = False

        frmClear(20)

        Try

            iRET = 0
            iRET = EPSON_Obter_Estado_Impressora(EpsonRetornoTexto)
            If iRET <> 0 Then
                ' ErroLeve is read right after EpsonRetornoECF, and when it is True the call still
                ' returns True even though no state was read. EpsonRetornoTexto then keeps
                ' whatever the library left in it.
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If
            If Meio(EpsonRetornoTexto, 15, 2) = "88" Then
                EpsonRetornoTexto = "1"
                retorno = True
                Exit Try
            Else
                EpsonRetornoTexto = "0"
                retorno = True
                Exit Try
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return retorno
    End Function

    Public Function EpsonChecaGavetaECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The answer depends only on whether EpsonChecaDataECF succeeds, so a printer that answers the
    ''' date query is treated as switched on.
    ''' </summary>
    Public Function EpsonChecaLigadoECF(ByVal Exibe As Boolean) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            Select Case EpsonChecaDataECF()

                Case True
                    retorno = True
                    Exit Try

                Case Else
                    retorno = False
                    Exit Try

            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Reads the grand total as a bare digit string and rewrites EpsonRetornoTexto as a
    ''' comma-decimal amount with the last two digits as cents. For example "0" gives "0,00", "5"
    ''' gives "0,05", "42" gives "0,42" and "12345" gives "123,45".
    ''' </summary>
    Public Function EpsonChecaGrandeTotal() As Boolean
        Dim Retorno = False
        frmClear(18)

        Try

            iRET = 0
            iRET = EPSON_Obter_GT(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    Retorno = True
                    Exit Try
                Else
                    Retorno = False
                    Exit Try
                End If
            End If

            ' Spaces are trimmed and then null characters are removed, so any padding the library
            ' adds after the digits is dropped before the length tests.
            Dim auxtemp As String = Replace(Trim(EpsonRetornoTexto), vbNullChar, "")
            If auxtemp = "0" Then
                Retorno = True
                EpsonRetornoTexto = "0,00"
                Exit Try
            ElseIf auxtemp.Trim.Length = 1 Then
                Retorno = True
                auxtemp = "0,0" & auxtemp
                EpsonRetornoTexto = auxtemp
                Exit Try
            ElseIf auxtemp.Trim.Length = 2 Then
                Retorno = True
                auxtemp = "0," & auxtemp
                EpsonRetornoTexto = auxtemp
                Exit Try
            Else
                ' Three or more digits: everything but the last two becomes the integer part, and
                ' the last two digits follow the comma.
                auxtemp = Left(Trim(auxtemp), Len(auxtemp) - 2) & "," & Right(auxtemp, 2)
            End If

            EpsonRetornoTexto = auxtemp

            Retorno = True

        Catch ex As Exception
            ' Both the exception path here and the one in EpsonImprimeItemECF call
            ' KeyBloqueado(False) before logging.
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Reads the printer's identification data and keeps the first 20 characters as the serial
    ''' number. The arzValida flag selects the mode. When it is False, the cleaned serial is
    ''' returned in EpsonRetornoTexto. When it is True and SerieECF is set, that serial is compared
    ''' with the printer's. When it is True and SerieECF is blank, a security file is generated from
    ''' the printer serial.
    ''' </summary>
    Public Function EpsonChecaSerieECF(ByVal SerieECF As String, ByVal ValorBruto As String, ByVal arzValida As Boolean, ByVal ExibeErro As Boolean) As Boolean
        Dim retorno As Boolean = False

        frmClear(108)

        Try

            iRET = 0

            iRET = EPSON_Obter_Dados_Impressora(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(ExibeErro)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            EpsonRetornoTexto = Meio(EpsonRetornoTexto, 1, 20)

            If arzValida Then
                If Trim(SerieECF) <> "" Then
                    ' The match uses InStr, so it passes when the configured serial appears
                    ' anywhere in the 20 characters, not only on an exact match. A mismatch shows
                    ' a message and returns False.
                    If InStr(EpsonRetornoTexto, Trim(SerieECF)) = 0 Then
                        MsgBox("O número de série do ECF configurado no sistema (" & Trim(Replace(SerieECF, vbNullChar, "")) & ") é diferente do número de série retornado pela impressora (" & Replace(Trim(EpsonRetornoTexto), vbNullChar, "") & ") !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ECF")
                        Exit Try
                    Else
                        EpsonRetornoTexto = Trim(Replace(EpsonRetornoTexto, vbNullChar, ""))
                        retorno = True
                        Exit Try
                    End If
                Else
                    Dim Texto As String = ""

                    If Trim(EpsonRetornoTexto) <> "" Then

                        ' The security text is built from the printer serial, ValorBruto and the
                        ' configured paf_md5ArqTexto value. An empty serial stops the process
                        ' before any file is touched.
                        Texto = ComCLS.GeraTextoECFSeguranca(Trim(Replace(EpsonRetornoTexto, vbNullChar, "")), ValorBruto, Config.paf_md5ArqTexto)

                    Else
                        retorno = False
                        Exit Try
                    End If

                    ' Any existing security file is deleted before the new text is checked. If
                    ' generation yields empty text, the method returns False and leaves no file at
                    ' Config.arqECFseg.
                    If File.Exists(Config.arqECFseg) Then
                        File.Delete(Config.arqECFseg)
                    End If

                    If Trim(Texto) = "" Then
                        retorno = False
                        Exit Try
                    End If

                    If Not ComCLS.WriteFileIO(Config.arqECFseg, Texto, True) Then
                        retorno = False
                        Exit Try
                    End If

                    retorno = True
                    Exit Try
                End If
            End If

            EpsonRetornoTexto = Trim(Replace(EpsonRetornoTexto, vbNullChar, ""))

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return retorno

    End Function

    ''' <summary>
    ''' Leaves the first six characters of the counters block in EpsonRetornoTexto. MostraErro is
    ''' passed to EpsonRetornoECF, so callers can suppress the error display.
    ''' </summary>
    Public Function EpsonChecaCOOECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim Retorno = False

        frmClear(85)

        Try

            ' The serial port is opened before the counters are queried.
            Dim ret As Integer = EPSON_Serial_Abrir_PortaEx()

            iRET = 0
            iRET = EPSON_Obter_Contadores(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                If ErroLeve = True Then
                    Retorno = True
                    Exit Try
                Else
                    Retorno = False
                    Exit Try
                End If
            End If

            EpsonRetornoTexto = Meio(Trim(EpsonRetornoTexto), 1, 6)

            Retorno = True

        Catch ex As Exception
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return Retorno

    End Function

    ''' <summary>
    ''' Checks a pending X report. It uses the same journey-data block as EpsonChecaZPendenteECF,
    ''' but reads position 67 instead of 66, and normalizes the result to "1" or "0" in
    ''' EpsonRetornoTexto.
    ''' </summary>
    Public Function EpsonChecaXPendenteECF() As Boolean
        Dim retorno As Boolean = False

        frmClear(70)

        Try

            iRET = 0
            iRET = EPSON_Obter_Dados_Jornada(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If
            If Meio(EpsonRetornoTexto, 67, 1) = "1" Then
                EpsonRetornoTexto = "1"
                retorno = True
                Exit Try
            Else
                EpsonRetornoTexto = "0"
                retorno = True
                Exit Try
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    Public Function EpsonChecaDataMovimento() As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            ' The buffer is pre-sized to 15 spaces because the library writes the journey date and
            ' time into the string passed to it.
            Dim auxtexto As String = Space(15)

            iRET = 0

            iRET = EPSON_Obter_Data_Hora_Jornada(auxtexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            ' Six zeros at the start mean no journey date is recorded. The function then returns
            ' True without touching EpsonRetornoTexto, so a caller sees the previous value there.
            If Meio(auxtexto, 1, 6) <> "000000" Then
                ' Characters 1-2, 3-4 and 5-6 are joined with slashes. IsDate then checks the
                ' result, and an invalid date shows a message and returns False.
                auxtexto = (Meio(auxtexto, 1, 2) & "/" & _
                            Meio(auxtexto, 3, 2) & "/" & _
                            Meio(auxtexto, 5, 2))
            Else
                retorno = True
                Exit Try
            End If

            If Not IsDate(auxtexto) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ECF")
                Exit Try
            End If

            EpsonRetornoTexto = auxtexto

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Checks a pending Z report, flagged by position 66 of the journey data. EpsonRetornoTexto
    ''' becomes "1" or "0", and the Boolean only reports whether the query worked.
    ''' </summary>
    Public Function EpsonChecaZPendenteECF() As Boolean
        Dim retorno As Boolean = False

        frmClear(70)

        Try

            iRET = 0
            iRET = EPSON_Obter_Dados_Jornada(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If
            If Meio(EpsonRetornoTexto, 66, 1) = "1" Then
                EpsonRetornoTexto = "1"
                retorno = True
                Exit Try
            Else
                EpsonRetornoTexto = "0"
                retorno = True
                Exit Try
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    Public Function EpsonChecagemInicialECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Array.Clear resets every element of textoCampo to its default value. The loop then sets row
    ''' to an empty string for indices 1 through 15, while index 0 keeps the cleared default. An
    ''' array shorter than 16 elements raises an exception, which is caught and logged.
    ''' </summary>
    Public Sub ArrayZera()
        Try

            Array.Clear(textoCampo, 0, (textoCampo.Length))
            Dim II As Integer = 1
            Do Until II > 15
                textoCampo(II).row = ""
                II = II + 1
            Loop

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open linked credit/debit receipt. MostraErro controls whether EpsonRetornoECF
    ''' displays the failure.
    ''' </summary>
    Public Function EpsonFechaCupomVinculadoECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            iRET = EPSON_NaoFiscal_Fechar_CCD(True)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Closes the open management report. The MsgErro argument controls only whether the error is
    ''' displayed, and a light error still returns True.
    ''' </summary>
    Public Function EpsonFechaRelatorioGerencialECF(ByVal MsgErro As Boolean) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            iRET = EPSON_NaoFiscal_Fechar_Relatorio_Gerencial(True)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MsgErro)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    Public Function EpsonFechaCaixaECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Registers one payment in the open fiscal receipt. The amount is sent as digits with two
    ''' implied decimals, for example "1.234,50" becomes "123450", and both trailing library
    ''' parameters are empty strings.
    ''' </summary>
    Public Function EpsonFormaPagamentoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            ' FormatNumber forces exactly two decimals before separators are stripped, so "10" and
            ' "10,5" become "1000" and "1050". The value 2 passed below tells the printer where
            ' the decimal point falls.
            Dim VALORIMPRESSORA As String = Replace(Replace(FormatNumber(ValorECF, 2), ",", ""), ".", "")

            iRET = EPSON_Fiscal_Pagamento(TipoPagamentoECF, VALORIMPRESSORA, 2, "", "")
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function

    Public Function EpsonImprimeContaECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function
    Public Function EpsonImprimeCupomCompletoECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sells one item and, if a discount is given, applies it to that item right after the sale.
    ''' Library errors return early through EpsonRetornoECF and ErroLeve. An unparsable quantity,
    ''' price or discount raises an exception, which is logged and returns False.
    ''' </summary>
    Public Function EpsonImprimeItemECF(ByVal CodigoProdutoECF As String, ByVal DescricaoECF As String, ByVal AliquotaECF As String, ByVal TipoFracaoECF As String, _
                                       ByVal QuantidadeECF As String, ByVal DecimaisECF As String, ByVal PrecoECF As String, _
                                       ByVal TipoDescontoECF As String, ByVal ValorDescontoECF As String, ByVal ComGTL As Boolean, _
                                       ByVal UnidadeECF As String, ByVal comTempECF As Boolean, ByVal UF As String, ByVal SerieNumero As String, _
                                       Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim retorno As Boolean = False

        frmClear(-1)
        Dim QtdTemp As String = QuantidadeECF ' Backup da quantidade
        Try
            ' "I" sends the quantity with two implied decimals and "F" with three, so "1,5"
            ' becomes "150" or "1500". Any other code passes through unchanged and is parsed by
            ' Val below.
            Select Case TipoFracaoECF

                Case "I"
                    TipoFracaoECF = 2
                    QuantidadeECF = Replace(FormatNumber(QuantidadeECF, 2), ",", "")
                    QuantidadeECF = Replace(QuantidadeECF, ".", "")

                Case "F"
                    TipoFracaoECF = 3
                    QuantidadeECF = Replace(FormatNumber(QuantidadeECF, 3), ",", "")
                    QuantidadeECF = Replace(QuantidadeECF, ".", "")

            End Select

            iRET = 0

            ' The description is cut to its first 29 characters before it is sent to the printer.
            Dim DescTemp As String = Left(DescricaoECF, 29)
            Dim TipTemp As Integer = CInt(Val(TipoFracaoECF))
            Dim UndTemp As String = FuncoesGeraisECF.PrimeiroDigitoUP(UnidadeECF)
            Dim PreTemp As String = Replace(Replace(FormatNumber(PrecoECF, 2), ",", ""), ".", "")

            iRET = EPSON_Fiscal_Vender_Item(CodigoProdutoECF, DescTemp, QuantidadeECF, TipTemp, _
                                        UndTemp, PreTemp, 2, AliquotaECF, 1)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If

            End If

            ' The discount is applied only when it parses as greater than zero. Once the
            ' separators are removed, it is padded to 11 digits, so "1,50" becomes "00000000150".
            If Convert.ToDecimal(ValorDescontoECF) > Decimal.Zero Then
                ValorDescontoECF = ValorDescontoECF.Replace(",", "")
                ValorDescontoECF = ValorDescontoECF.Replace(".", "")
                ValorDescontoECF = Convert.ToInt64(ValorDescontoECF).ToString("00000000000")
                ' This step runs only after the item sale succeeded, so the discount always refers
                ' to the item just registered.
                iRET = EPSON_Fiscal_Desconto_Acrescimo_Item(ValorDescontoECF, 2, True, False)
                If iRET <> 0 Then
                    EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                    If ErroLeve = True Then
                        Return True
                    Else
                        Return False
                    End If

                End If
            End If

            Return True

        Catch ex As Exception
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Prints one line of text in the open non-fiscal document. Errors are always displayed here
    ''' because True is passed to EpsonRetornoECF.
    ''' </summary>
    Public Function EpsonImprimeTextoVinculadoECF(ByVal TextoVinculado As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            iRET = EPSON_NaoFiscal_Imprimir_Linha(TextoVinculado)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function
    Public Function EpsonImprimeRelatorioGerencialParcialECF(ByVal TextoECF As String) As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Prints a cash withdrawal for the amount, sent with two implied decimals in the same format
    ''' as EpsonFormaPagamentoECF.
    ''' </summary>
    Public Function EpsonImprimeSangriaECF(ByVal ValorECF As String, ByVal VersaoMC As String, ByVal ReleaseMC As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            Dim VALORIMPRESSORA As String = Replace(Replace(FormatNumber(ValorECF, 2), ",", ""), ".", "")

            iRET = EPSON_NaoFiscal_Sangria(VALORIMPRESSORA, 2)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Records a cash supply (float) through the change-fund call, with the amount formatted as
    ''' digits with two implied decimals, as in the sangria routine.
    ''' </summary>
    Public Function EpsonImprimeSuprimentoECF(ByVal ValorECF As String, ByVal TipoPagamentoECF As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try

            iRET = 0

            Dim VALORIMPRESSORA As String = Replace(Replace(FormatNumber(ValorECF, 2), ",", ""), ".", "")

            iRET = EPSON_NaoFiscal_Fundo_Troco(VALORIMPRESSORA, 2)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    retorno = True
                    Exit Try
                End If
                retorno = False
                Exit Try
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            retorno = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Return retorno

    End Function
End Module
