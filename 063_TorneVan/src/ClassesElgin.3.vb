' Wraps the calls to an Elgin fiscal printer (ECF) behind Boolean functions that share state held
' elsewhere in the class. Most functions follow the same path: clear the shared return fields
' through RetornoLimpo, call one Elgin_ routine into iRET, and treat 1 as success. On any other
' value they call ElginRetornoECF, store its text in ElginRetornoErro, and return whatever
' ErroLeve then holds, so a failed printer call can still report True. Data read from the printer
' is left in ElginRetornoTexto, which the next call overwrites, so callers must read it right
' away. An exception shows its message in a box and returns False.
Imports System.Math
Imports System.IO
Imports ECF
Imports Microsoft.VisualBasic


Partial Public Class ClassesElgin

#Region "Funções de Venda"

    ''' <summary>
    ''' Reads the printer's date and time and accepts them only if they are within 15 minutes of the
    ''' computer clock, in either direction. It warns the operator on a bad date or a larger gap.
    ''' </summary>
    Public Function ElginChecaDataECF() As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            ' The six-character buffers match the ddmmyy and hhmmss text the slicing below
            ' expects.
            Dim strDataECF As String = Space(6)
            Dim strHoraECF As String = Space(6)

            Dim unsData As String = Space(6)
            Dim unsHora As String = Space(6)

            iRET = 0

            ' The blank strings are handed to the driver to be filled. Their text is read back
            ' only after this call returns.
            iRET = Elgin_DataHoraImpressora(unsData, unsHora)

            strDataECF = unsData.ToString()
            strHoraECF = unsHora.ToString()

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                ' The outcome of a failed call depends on ErroLeve as set by ElginRetornoECF, not
                ' on iRET alone.
                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ' Turns the six digits into slash and colon form. For example, "311223" and "143005"
            ' become "31/12/23" and "14:30:05".
            Dim mDataTemp As String = Mid(strDataECF, 1, 2) & "/" & Mid(strDataECF, 3, 2) & "/" & Mid(strDataECF, 5, 2)
            Dim mHoraTemp As String = Mid(strHoraECF, 1, 2) & ":" & Mid(strHoraECF, 3, 2) & ":" & Mid(strHoraECF, 5, 2)

            ' Stops before CDate below, which would throw on text that is not a date.
            If Not IsDate(mDataTemp) Then
                MsgBox("Data retornada pelo ECF inválida !", vbOKOnly + vbExclamation, "ECF")
                mRetorno = False
                Return mRetorno
            End If
            ' DateDiff with "n" counts whole minutes from the printer time to Now. It is negative
            ' when the printer clock is ahead.
            Dim mDiferencaData As Integer = DateDiff("n", CDate(mDataTemp & Space(1) & mHoraTemp), Now)
            ' Takes the absolute value, so a printer 20 minutes ahead and one 20 minutes behind
            ' both give 20.
            If mDiferencaData < 0 Then mDiferencaData = (mDiferencaData * (-1))
            ' The limit is inclusive. A gap of exactly 15 minutes passes, while 16 shows the
            ' warning and returns False.
            If mDiferencaData <= 15 Then
                mRetorno = True
                Return mRetorno
            Else
                mRetorno = False
                ' Shows both clocks side by side so the operator can correct the Windows time.
                MsgBox("Data/Hora do computator diferente do ECF, verifique no Windows..." & vbCr & vbCr _
                       & "Data Impressora: " & mDataTemp & " - " & mHoraTemp & vbCr _
                       & "Data Windows   : " & Format(Now, "dd/MM/yy") & " - " & Now.ToLongTimeString, vbOKOnly + vbExclamation, "ECF")
                Return mRetorno
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function
    ''' <summary>
    ''' Reports whether a fiscal receipt is open. It returns True on success in both cases and puts
    ''' "1" (open) or "0" (not open) in ElginRetornoTexto.
    ''' </summary>
    Public Function ElginChecaCupomFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try
            Dim unsFlag As Integer

            iRET = 0

            ' The driver fills unsFlag with a numeric flag set. ValorFlagFiscalMFD turns it into
            ' the text tested below.
            iRET = Elgin_FlagsFiscais(unsFlag)

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ' InStr returns 0 when the phrase is absent, which means no receipt is open.
            If InStr(ValorFlagFiscalMFD(unsFlag), "Cupom Fiscal Aberto") = 0 Then
                ElginRetornoTexto = "0"
                mRetorno = True
            Else
                'Tem cupom aberto marca na primeira variavel
                ElginRetornoTexto = "1"
                mRetorno = True
                Return mRetorno
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Only clears the shared return fields. It ends without assigning a result, so callers get the
    ''' default False.
    ''' </summary>
    Public Function ElginChecaRelatorioGerencialECF() As Boolean

        Try
            RetornoLimpo(-1)

            'para FOX nao tem esse timer

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Like the report check above, this only clears the return fields and gives the default False.
    ''' </summary>
    Public Function ElginChecaGavetaECF() As Boolean

        Try
            RetornoLimpo(-1)

            'para FOX nao tem esse timer

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Asks the driver whether the printer is on. Exibe is passed to ElginRetornoECF on failure.
    ''' </summary>
    Public Function ElginChecaLigadoECF(ByVal Exibe As Boolean) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            iRET = Elgin_VerificaImpressoraLigada()

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(Exibe, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If
            ' Nothing here writes ElginRetornoTexto, so it holds what RetornoLimpo left, trimmed.
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True
            Return mRetorno

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

#End Region

#Region "Funções da naf 27/02/07"

    ''' <summary>
    ''' Reads the printer serial number. It then either checks it against SerieECF, writes a
    ''' security file built from it, or just returns it cleaned, depending on arzValida and whether
    ''' SerieECF is empty.
    ''' </summary>
    Public Function ElginChecaSerieECF(ByVal SerieECF As String, ByVal ValorBruto As String, ByVal arzValida As Boolean, ByVal ExibeErro As Boolean) As Boolean

        Dim mRetorno As Boolean = False
        Dim numSerieIMP As String

        Try
            ' numSerieIMP is a String reused for two things: first for the driver's numeric
            ' result, later for the generated security text.
            numSerieIMP = 0

            ' Unlike its siblings, this function does not call RetornoLimpo. It sets the
            ' 21-character buffers directly.
            ElginRetornoTexto = Space(21)
            Dim unsSerie As String = Space(21)

            numSerieIMP = Elgin_NumeroSerie(unsSerie)
            ElginRetornoTexto = unsSerie.ToString()

            ' Compares the driver result, held as text, with 1 through implicit conversion.
            If numSerieIMP <> 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(ExibeErro, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            If arzValida Then

                ' An empty SerieECF switches to security-file generation instead of comparison.
                If SerieECF <> "" Then
                    ' Containment test, not equality. A configured "ABC123" matches if it appears
                    ' anywhere in the padded buffer returned by the printer.
                    If InStr(ElginRetornoTexto, Trim(SerieECF)) = 0 Then
                        MsgBox("O número de série do ECF configurado no sistema (" & Trim(Replace(SerieECF, vbNullChar, "")) & ") é diferente do número de série retornado pela impressora (" & Replace(Trim(ElginRetornoTexto), vbNullChar, "") & ") !", vbExclamation, "ECF")
                        Return mRetorno

                    Else
                        ' Strips any null characters and padding left in the fixed-width buffer
                        ' before handing the serial back.
                        ElginRetornoTexto = Trim(Replace(ElginRetornoTexto, vbNullChar, ""))
                        mRetorno = True
                        Return mRetorno
                    End If

                Else


                    'Gerar arquivo de seguranca
                    If Trim(ElginRetornoTexto) <> "" Then
                        ' The generated text depends on the cleaned serial, ValorBruto and the
                        ' configured paf_md5ArqTexto value. An empty serial returns False before
                        ' this point.
                        numSerieIMP = ComCLS.GeraTextoECFSeguranca(Trim(Replace(ElginRetornoTexto, vbNullChar, "")), ValorBruto, ClassesMisterChefNet.Configuracoes.Config.paf_md5ArqTexto)
                    Else
                        mRetorno = False
                        Return mRetorno
                    End If

                    ' Removes any earlier security file before the new content is written to the
                    ' same path.
                    If File.Exists(ClassesMisterChefNet.Configuracoes.Config.arqECFseg) Then

                        File.Delete(ClassesMisterChefNet.Configuracoes.Config.arqECFseg)

                    End If

                    ' Empty generated text means nothing is written, and the result is False.
                    If Trim(numSerieIMP) = "" Then
                        mRetorno = False
                        Return mRetorno

                    Else
                        ' The result is True only when WriteFileIO reports that the file was
                        ' written.
                        If Not ComCLS.WriteFileIO(ClassesMisterChefNet.Configuracoes.Config.arqECFseg, numSerieIMP, True) Then
                            mRetorno = False
                            Return mRetorno

                        Else
                            mRetorno = True
                            Return mRetorno

                        End If

                    End If

                End If
            Else
                ' No validation is requested, so the cleaned serial is simply returned in
                ' ElginRetornoTexto.
                ElginRetornoTexto = Trim(Replace(ElginRetornoTexto, vbNullChar, ""))
                mRetorno = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

#End Region

#Region "Pegando dados da ECF"

    ''' <summary>
    ''' Reads the current receipt counter into ElginRetornoTexto.
    ''' </summary>
    Public Function ElginChecaCOOECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim mRetorno As Boolean = False

        Try

            ' Instead of RetornoLimpo, both fields are pre-sized here: 1023 spaces for the error
            ' text and 6 for the counter buffer the driver fills.
            ElginRetornoErro = Space(1023)
            ElginRetornoTexto = Space(6)
            iRET = 0

            ' ElginRetornoTexto itself is passed to the driver, so it holds the counter as soon as
            ' the call returns.
            iRET = Elgin_NumeroCupom(ElginRetornoTexto)
            If Not iRET = 1 Then
                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            ' On an exception, KeyBloqueado(False) is called before the message is shown. The same
            ' pattern appears in the grand-total and item functions.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Reads the printer's grand total as text into ElginRetornoTexto.
    ''' </summary>
    Public Function ElginChecaGrandeTotal() As Boolean

        Dim mRetorno As Boolean = False
        ' Prepares the return fields for an 18-character value, matching the buffer below.
        RetornoLimpo(18)


        Try
            iRET = 0

            ' The buffer is copied into ElginRetornoTexto before iRET is checked, so a failed call
            ' still leaves it there untrimmed.
            Dim unsGT As String = Space(18)
            iRET = Elgin_GrandeTotal(unsGT)

            ElginRetornoTexto = unsGT.ToString()

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno

            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Reads the cancellation total into ElginRetornoTexto. It sets no RetornoLimpo first, so
    ''' fields untouched by the call keep earlier values.
    ''' </summary>
    Public Function ElginChecaCancelamentos() As Boolean

        Dim mRetorno As Boolean = False


        Try

            iRET = 0

            ' Fourteen-character buffer for the driver to fill. As with the grand total, it is
            ' stored before the result is checked.
            Dim unsCancel As String = Space(14)
            iRET = Elgin_Cancelamentos(unsCancel)
            ElginRetornoTexto = unsCancel.ToString()

            If Not iRET = 1 Then


                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

#End Region

#Region "Cheques Transições"


    ''' <summary>
    ''' Always returns True without asking the printer.
    ''' </summary>
    Public Function ElginChecaXPendenteECF() As Boolean

        Try

            Return True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Asks the driver whether a Z reduction is pending. On success it returns True and signals the
    ''' answer through ElginRetornoTexto.
    ''' </summary>
    Public Function ElginChecaZPendenteECF() As Boolean

        Dim mRetorno As Boolean = False

        RetornoLimpo(-1)

        Try
            Dim unsFlag As Integer
            iRET = 0

            ' unsFlag is filled by the driver, and only its value 1 counts as pending.
            iRET = Elgin_VerificaZPendente(unsFlag)

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If


            ' Status positivo retorna zero, 1 tem Z pendente
            If Not unsFlag = 1 Then
                ' Any flag other than 1, including 0 or an unexpected code, is reported as "0".
                ElginRetornoTexto = "0"
                mRetorno = True
                Return mRetorno
            Else
                ElginRetornoTexto = "1"
                mRetorno = True
                Return mRetorno
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Has an empty body, so it returns the default False.
    ''' </summary>
    Public Function ElginChecagemInicialECF() As Boolean

        Try

        Catch ex As Exception

        End Try

    End Function

#End Region

#Region "Fechar Cupom, Caixa e Pagamentos"

    ''' <summary>
    ''' Finishes closing the current fiscal receipt and prints the promotional message passed in.
    ''' </summary>
    Public Function ElginFechaCupomECF(ByVal MesagemPromocionalECF As String) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            ' The message goes to the driver unchanged, with no trimming or length cut.
            iRET = Elgin_TerminaFechamentoCupom(MesagemPromocionalECF)

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If
            ' ElginRetornoTexto is not set by this call, so the trim only tidies what RetornoLimpo
            ' left.
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Closes the linked non-fiscal voucher. Exibe controls whether ElginRetornoECF shows a
    ''' failure.
    ''' </summary>
    Public Function ElginFechaCupomVinculadoECF(ByVal Exibe As Boolean) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            ' Meant to follow ElginImprimeTextoVinculadoECF, which prints into the same voucher.
            iRET = Elgin_FechaComprovanteNaoFiscalVinculado()

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(Exibe, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Closes the management report. MsgErro is handed to ElginRetornoECF on failure.
    ''' </summary>
    Public Function ElginFechaRelatorioGerencialECF(ByVal MsgErro As Boolean) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            iRET = Elgin_FechaRelatorioGerencial()

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(MsgErro, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Only clears the return fields and returns the default False.
    ''' </summary>
    Public Function ElginFechaCaixaECF() As Boolean

        Try
            RetornoLimpo(-1)


        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Registers one payment of the given method and amount on the open receipt.
    ''' </summary>
    Public Function ElginFormaPagamentoECF(ByVal PagamentoECF As String, ByVal ValorECF As String) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)


        Try

            iRET = 0

            ' FormatNumber fixes two decimals, for example 12.5 becomes 12.50. Separators follow
            ' the current culture, and text that is not numeric throws, which the Catch turns into
            ' False.
            iRET = Elgin_EfetuaFormaPagamento(PagamentoECF, FormatNumber(ValorECF, 2))

            If Not iRET = 1 Then
                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Only clears the return fields and returns the default False.
    ''' </summary>
    Public Function ElginImprimeContaECF() As Boolean

        Try
            RetornoLimpo(-1)


        Catch ex As Exception

        End Try

    End Function

#End Region

#Region "Imprimindo Itens e Textos no Cumpo"

    ''' <summary>
    ''' Only clears the return fields and returns the default False.
    ''' </summary>
    Public Function ElginImprimeCupomCompletoECF() As Boolean


        Try

            RetornoLimpo(-1)


        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Sells one item on the open receipt, building the driver's text arguments from the values
    ''' passed in. MostraErro decides whether a failure is shown.
    ''' </summary>
    Public Function ElginImprimeItemECF(ByVal CodigoProdutoECF As String,
                                        ByVal DescricaoECF As String,
                                        ByVal AliquotaECF As String,
                                        ByVal TipoFracaoECF As String,
                                        ByVal QuantidadeECF As String,
                                        ByVal DecimaisECF As String,
                                        ByVal PrecoECF As String,
                                        ByVal TipoDescontoECF As String,
                                        ByVal ValorDescontoECF As String,
                                        ByVal ComGTL As Boolean,
                                        ByVal UnidadeECF As String,
                                        ByVal comTempECF As Boolean,
                                        ByVal UF As String,
                                        ByVal SerieNumero As String,
                                        Optional MostraErro As Boolean = True) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)


        Try
            iRET = 0

            ' The description is cut to 29 characters. Price and quantity use DecimaisECF
            ' decimals, so with "3" a price of 2.5 becomes 2.500. The discount always uses 2
            ' decimals, and the fifth and seventh driver arguments are fixed at "0" and "00".
            iRET = Elgin_VendeItemDepartamento(CodigoProdutoECF, Left(DescricaoECF, 29), AliquotaECF, FormatNumber(PrecoECF, DecimaisECF), FormatNumber(QuantidadeECF, DecimaisECF), "0", FormatNumber(ValorDescontoECF, 2), "00", PrimeiroDigitoUP(UnidadeECF))

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ' On success ElginRetornoTexto is left as RetornoLimpo set it, untrimmed.
            mRetorno = True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)

        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Prints a line of text into the open linked non-fiscal voucher.
    ''' </summary>
    Public Function ElginImprimeTextoVinculadoECF(ByVal Texto As String) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)


        Try
            iRET = 0

            ' The text is sent as is. Any length or line limits are left to the driver.
            iRET = Elgin_UsaComprovanteNaoFiscalVinculado(Texto)

            If Not iRET = 1 Then

                'Obtem o ultimo erro (guarda ultima resposta invalida da impressora)
                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

#End Region

#Region "Sangria e Suprimento"

    ''' <summary>
    ''' Records a cash withdrawal for the amount given, formatted by ComCLS.FormataPreco before it
    ''' reaches the driver.
    ''' </summary>
    Public Function ElginImprimeSangriaECF(ByVal ValorECF As String) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            ' The driver receives the formatted price text, not ValorECF directly.
            iRET = Elgin_Sangria(ComCLS.FormataPreco(ValorECF))

            If Not iRET = 1 Then

                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function

    ''' <summary>
    ''' Records a cash deposit for the amount and the payment method given.
    ''' </summary>
    Public Function ElginImprimeSuprimentoECF(ByVal ValorECF As String, ByVal TipoPagamentoECF As String) As Boolean

        Dim mRetorno As Boolean = False
        RetornoLimpo(-1)

        Try

            iRET = 0

            ' Only the amount goes through FormataPreco. TipoPagamentoECF is passed to the driver
            ' unchanged.
            iRET = Elgin_Suprimento(ComCLS.FormataPreco(ValorECF), TipoPagamentoECF)

            If Not iRET = 1 Then

                ElginRetornoErro = ElginRetornoECF(True, True)

                If ErroLeve Then
                    mRetorno = True
                Else
                    mRetorno = False
                End If

                Return mRetorno
            End If
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            mRetorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mRetorno

    End Function
#End Region

End Class
