' Fiscal-printer routines for a Sweda ECF, spread across partial module files and sharing
' module-level state such as iRET, ErroLeve, SwedaRetornoErro, SwedaRetornoTexto and the
' Aliquotas_Z/BASE_ICMS_Z arrays. The main routine reads the last Z reduction from the printer
' through two fixed-width buffers, checks the Livros Fiscais table for rows of the current month
' and of the reduction date, and reads the newest stored row to continue its counters. It then
' parses rates and bases by character position and runs one positional LivrosFiscais_Insert call,
' first on the main connection and then on the local one. The smaller functions check the printer
' clock and fiscal flags, reporting through their Boolean result and SwedaRetornoTexto.
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet

Partial Module ClassesSweda

#Region "Comandos Fiscais"

    ''' <summary>
    ''' Returns True when the printer answers -18, when a row for the reduction date already exists,
    ''' or when both inserts succeed. It returns False (the default) on any other failure, and
    ''' exceptions are only shown in a message box. Caixa, Loja, Operador and Manual are only copied
    ''' into the insert.
    ''' </summary>
    Public Function SwedaChecaDadosUltimaReducao(ByVal Caixa As String, ByVal Loja As String, ByVal SerieECF As String,
                                                 ByVal Operador As String, ByVal Manual As Boolean,
                                                 Optional ByVal ModoBackGround As Boolean = False) As Boolean

        Dim Data As String = Nothing
        Dim Data_c As String = Nothing
        Dim SAT As String = Nothing
        Dim i As Integer = Nothing
        Dim Mes As Integer = Nothing
        Dim Sql As String = Nothing
        Dim bUseB As Boolean = Nothing
        Dim ECF_Dados_Z_Fiscal As String = vbNullChar
        Dim ECF_Dados_Serie As String = vbNullChar
        Dim ECF_Dados_Mes As String = vbNullChar
        Dim ECF_Dados_Ano As String = vbNullChar
        Dim EC_Dados_Data_ECF As String = vbNullChar
        Dim EC_Data_Maxima As String = vbNullChar
        Dim BASE_ICMS2 As Decimal = Nothing
        Dim InicioAlq As Integer = Nothing
        Dim InicioBase As Integer = Nothing
        Dim ValIssqn As String = Nothing
        Dim ValISC As String = Nothing
        Dim ReduzidoISSQN As String = Nothing
        Dim OBS As String = Nothing
        Dim Val_Reducao_BaseIcms As String = Nothing
        Dim Doc_Final As String = Nothing
        Dim CotaNfce As String = Nothing
        Dim Nf_Cupom_Final As String = Nothing

        Try

            frmClear(-1)

            Data = vbNullChar
            ' The buffers are pre-sized with spaces because the printer calls write into them, and
            ' later code reads fixed positions: SAT up to 601, the fiscal Z buffer up to 738.
            SAT = Space(631)
            ECF_Dados_Serie = Space(4)
            ECF_Dados_Z_Fiscal = Space(1278)

            ' This first read fills the buffer parsed later for ISSQN, ISC and base reductions
            ' (positions 650 to 738). Any code other than 1 aborts before anything is written.
            iRET = ECF_DadosUltimaReducaoMFD(ECF_Dados_Z_Fiscal)

            If iRET <> 1 Then
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Try
            End If

            iRET = 0
            iRET = ECF_DadosUltimaReducao(SAT)

            If iRET = 1 Then
                ' Characters 596 to 601 of SAT hold the reduction date as ddmmyy, and it is
                ' rebuilt as "dd/mm/yy" for IsDate and crtData.
                Data = Left(Mid(SAT, 596, 6), 2) & "/" & Mid(Mid(SAT, 596, 6), 3, 2) & "/" & Right(Mid(SAT, 596, 6), 2)
            ElseIf iRET = -18 Then
                MsgBox("Seus dados fiscais serão gravados a partir de hoje, " & _
                       "lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                SwedaChecaDadosUltimaReducao = True
                Exit Try
            Else
                MsgBox("Erro ao executar leitura de dados da última redução, " & _
                      "lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                Exit Try
            End If

            ' An all-zero date is not a valid reduction date, so the routine stops and returns
            ' False.
            If Data = "00/00/00" Then
                Exit Try
            End If

            ComCLS.ConfiguracaoMrCHEF(False, False)

            If IsDate(Data) Then
                iRET = ECF_NumeroCaixa(ECF_Dados_Serie)
            Else
                MsgBox("A data retornada pelo ECF não é valida...", 0 + 0)
                Exit Try
            End If

            If iRET = 1 Then
                ECF_Dados_Serie = Trim(ECF_Dados_Serie)
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Try
            End If

            ' Counts this month's rows for the printer (last three characters of its number) and
            ' series. Zero rows means the month has no book entries yet, so a memory read covering
            ' the whole previous month is requested.
            If ComCLS.ProcuraCampoBD1("Valor", Configuracoes.Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE " & _
                                      "[Nº ECF Estabelecimento] = " & crtTexto(Right(ECF_Dados_Serie, 3)) & _
                                      " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & _
                                      " AND MONTH([Data Operação]) = " & crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & crtNumero(Now.Year), False, True) = True Then
                If CDbl2(ComCLS.Retorno1) = 0 Then

                    ' The period always starts on day 01. In January it rolls back to December of
                    ' the previous year; in any other month it uses month-1 of the current year.
                    Mes = 1
                    Select Case Now.Month
                        Case 1
                            ECF_Dados_Mes = "12"
                            ECF_Dados_Ano = crtNumeroFixo(Now.Year - 1, 4, 0)
                            EC_Dados_Data_ECF = crtNumeroFixo(Mes, 2, 0) & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                        Case Else
                            ECF_Dados_Mes = crtNumeroFixo(Now.Month - 1, 2, 0)
                            ECF_Dados_Ano = crtNumeroFixo(Now.Year, 4, 0)
                            EC_Dados_Data_ECF = crtNumeroFixo(Mes, 2, 0) & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                    End Select

                    ' Finds the month's last day by probing 31, 30, 29 and then 28. For month "02"
                    ' of a non-leap year, the first three fail and 28 is chosen. This relies on
                    ' IsDate reading the string day-first.
                    If IsDate("31" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano) Then
                        EC_Data_Maxima = "31" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                    ElseIf IsDate("30" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano) Then
                        EC_Data_Maxima = "30" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                    ElseIf IsDate("29" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano) Then
                        EC_Data_Maxima = "29" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                    ElseIf IsDate("28" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano) Then
                        EC_Data_Maxima = "28" & "/" & ECF_Dados_Mes & "/" & ECF_Dados_Ano
                    Else
                        MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                        Exit Try
                    End If

                    ' In background mode the memory read is skipped, but the insert below still
                    ' runs.
                    If ModoBackGround = False Then
                        iRET = 1
                        iRET = System.Math.Abs(CInt(SwedaLeituraMemoriaDataECF(EC_Dados_Data_ECF, EC_Data_Maxima, False, False)))
                    End If

                End If
            End If

            ' A row already stored for this printer, series and reduction date means the Z was
            ' already recorded, so the routine returns True without a duplicate insert.
            If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, _
                                             "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE " & _
                                              "[Nº ECF Estabelecimento] = " & crtTexto(Right(ECF_Dados_Serie, 3)) & _
                                              " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & _
                                              " AND [Data Movimento] = " & crtData(Data), False) = True Then

                SwedaChecaDadosUltimaReducao = True
                Exit Try
            Else
                ' Reads the newest row for this printer and series. Retorno1, Retorno2 and
                ' Retorno3 then hold its Data Movimento, COO Final and TG Final, in the order the
                ' field names are passed.
                ComCLS.ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, _
                                           "SELECT * FROM [Livros Fiscais] WHERE " & _
                                            "[Nº ECF Estabelecimento] = " & crtTexto(Right(ECF_Dados_Serie, 3)) & _
                                            " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & _
                                            " ORDER BY [Data Movimento] DESC", False)

                bUseB = False
                ' No previous row means the book starts now: the sequence starts at 1, the running
                ' total at 0, and the flag is set.
                If ComCLS.Retorno1 = "" Then

                    If ModoBackGround = False Then
                        MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")
                    End If

                    bUseB = True
                    Data_c = 1
                    Doc_Final = 0
                Else

                    ' bUseB marks a month change between the newest stored row and the reduction
                    ' date. For example, a stored month of 3 with a reduction in month 4 sets it,
                    ' and so does December followed by January. Years are not compared.
                    Select Case Month(CDate(ComCLS.Retorno1))
                        Case 12
                            If Month(CDate(Data)) = 1 Then
                                bUseB = True
                            End If
                        Case Else
                            If Month(CDate(ComCLS.Retorno1)) < Month(CDate(Data)) Then
                                bUseB = True
                            End If
                    End Select
                    ' The next sequence value continues from the previous row's final COO, and the
                    ' previous TG Final becomes this row's starting total.
                    Data_c = CDbl(ComCLS.Retorno2) + 1
                    Doc_Final = ComCLS.Retorno3

                End If
            End If

            ' Monta Aliquotas - Z do ECF
            Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)

            ' InicioAlq and InicioBase are 1-based offsets into the rate and base blocks, each
            ' advanced by its field width inside the loops below.
            InicioAlq = 1
            InicioBase = 1
            BASE_ICMS2 = 0  ' Base ICM2 = 0

            ' SAT positions 593-594 give the rate count. Each rate is 4 digits in the 64-character
            ' block at 53, split as two integer and two decimal digits, so "1800" becomes "18,00".
            ' The block holds at most 16 rates.
            For i = 1 To CInt(Val(Mid(SAT, 593, 2)))
                Aliquotas_Z(i).Valor = Left(Mid(Mid(SAT, 53, 64), InicioAlq, 4), 2) & "," & Right(Mid(Mid(SAT, 53, 64), InicioAlq, 4), 2)
                InicioAlq = InicioAlq + 4
            Next i

            ' Reads 19 bases of 14 characters each from the 266-character block starting at 118
            ' (19 × 14 = 266), summing them into BASE_ICMS2.
            For i = 1 To 19
                BASE_ICMS_Z(i).Valor = ComCLS.Coloca_Virgula(Mid(Mid(SAT, 118, 266), InicioBase, 14))
                BASE_ICMS2 = CDbl(BASE_ICMS2) + BASE_ICMS_Z(i).Valor
                InicioBase = InicioBase + 14
            Next i

            ValIssqn = EpsonValorISSECF(ECF_Dados_Z_Fiscal) ' ISSQN
            ' ISC is the sum of two adjacent 14-character fields at 710 and 725 of the fiscal Z
            ' buffer. The next two lines sum the pairs at 650/665 and 680/695 the same way.
            ValISC = (CDec(ComCLS.VirgulaColoca(Mid(ECF_Dados_Z_Fiscal, 710, 14))) + CDec(ComCLS.VirgulaColoca(Mid(ECF_Dados_Z_Fiscal, 725, 14)))).ToString() 'ISC
            Val_Reducao_BaseIcms = (CDec(ComCLS.Coloca_Virgula(Mid(ECF_Dados_Z_Fiscal, 650, 14))) + CDec(ComCLS.VirgulaColoca(Mid(ECF_Dados_Z_Fiscal, 665, 14)))).ToString() 'Reducao e acrescimo da base ICMS - incluindo descontos sobre itens
            ReduzidoISSQN = (CDec(ComCLS.Coloca_Virgula(Mid(ECF_Dados_Z_Fiscal, 680, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ECF_Dados_Z_Fiscal, 695, 14)))).ToString()

            OBS = ""
            ' OBS starts empty and is passed to SwedaValorBrutoECF, and whatever it holds
            ' afterwards is sent as a numeric insert parameter.
            CotaNfce = SwedaValorBrutoECF(ECF_Dados_Z_Fiscal, False, OBS)

            Sql = ""
            Nf_Cupom_Final = Space(4)
            iRET = 0

            ' The reduction counter is read into a 4-character buffer. Its return code is not
            ' checked, so a failed read sends the padded buffer.
            iRET = ECF_NumeroReducoes(Nf_Cupom_Final)

            ' Parameters are positional, so their order and count must match the stored procedure.
            ' The Space(n) entries are blank placeholders for columns this printer does not fill.
            Sql = Sql & "Exec LivrosFiscais_Insert "
            Sql = Sql & crtData(Data)
            Sql = Sql & "," & crtTexto("0")
            Sql = Sql & "," & crtTexto(Right(ECF_Dados_Serie, 3))
            Sql = Sql & "," & crtTexto(Space(20))
            Sql = Sql & "," & crtTexto(Trim(SerieECF))
            Sql = Sql & "," & crtTexto(Data_c)
            Sql = Sql & "," & crtTexto(Mid(SAT, 579, 6))
            Sql = Sql & "," & crtTexto(Space(54))
            Sql = Sql & "," & crtTexto(Nf_Cupom_Final)
            Sql = Sql & "," & crtTexto(Space(24))
            Sql = Sql & "," & crtTexto(Space(6))
            Sql = Sql & "," & crtTexto(Space(18))
            Sql = Sql & "," & crtNumero(Doc_Final)
            Sql = Sql & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(SAT, 4, 18)))
            Sql = Sql & "," & crtNumero(CotaNfce)
            Sql = Sql & "," & crtNumero(ValIssqn)
            Sql = Sql & "," & crtNumero(Val_Reducao_BaseIcms)
            Sql = Sql & "," & crtNumero(ValISC)
            Sql = Sql & "," & crtNumero(ReduzidoISSQN)
            Sql = Sql & "," & crtNumero(OBS)
            ' Bases 19, 17 and 18 are sent here, ahead of the rates, in that order.
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(19).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(17).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(18).Valor)
            Sql = Sql & "," & crtTexto(Space(28))
            Sql = Sql & "," & crtNumero(Aliquotas_Z(1).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(2).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(3).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(4).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(5).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(6).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(7).Valor)
            Sql = Sql & "," & crtNumero(Aliquotas_Z(8).Valor)
            Sql = Sql & "," & crtTexto(Space(28))
            ' The tax per rate is base × rate / 100; for example, base 100,00 at 18,00 gives 18.
            ' CDbl must parse the comma decimals, so this depends on the current culture.
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(1).Valor) * (CDbl(Aliquotas_Z(1).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(2).Valor) * (CDbl(Aliquotas_Z(2).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(3).Valor) * (CDbl(Aliquotas_Z(3).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(4).Valor) * (CDbl(Aliquotas_Z(4).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(5).Valor) * (CDbl(Aliquotas_Z(5).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(6).Valor) * (CDbl(Aliquotas_Z(6).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(7).Valor) * (CDbl(Aliquotas_Z(7).Valor) / 100)))
            Sql = Sql & "," & crtNumero(CStr(CDbl(BASE_ICMS_Z(8).Valor) * (CDbl(Aliquotas_Z(8).Valor) / 100)))
            Sql = Sql & "," & crtTexto(Space(28))
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(1).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(2).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(3).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(4).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(5).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(6).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(7).Valor)
            Sql = Sql & "," & crtNumero(BASE_ICMS_Z(8).Valor)
            Sql = Sql & "," & crtTexto(Space(28))
            Sql = Sql & "," & crtBooleano(False)
            Sql = Sql & "," & crtBooleano(bUseB)
            Sql = Sql & "," & crtNumero(Loja)
            Sql = Sql & "," & crtNumero(Caixa)
            Sql = Sql & "," & crtBooleano(True)
            Sql = Sql & "," & crtdtHora(Now)
            Sql = Sql & "," & crtTexto(Operador)
            Sql = Sql & "," & crtBooleano(Manual)

            If BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, Sql, False, True, False) = True Then

                ' The same statement is run on the local database by renaming the procedure to
                ' LivrosFiscaisLocal. True is returned only if both executions succeed.
                Sql = Sql.Replace("LivrosFiscais", "LivrosFiscaisLocal")

                If BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True, False) = True Then
                    SwedaChecaDadosUltimaReducao = True
                    Exit Try
                End If
            Else
                SwedaChecaDadosUltimaReducao = False
                Exit Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the printer clock is within 15 minutes of the PC clock in either
    ''' direction. When the printer call fails, it returns True only if SwedaRetornoECF leaves
    ''' ErroLeve set.
    ''' </summary>
    Public Function SwedaChecaDataECF() As Boolean

        'Aqui é feita a data do ECF, bem como a hora, este deverá ser checado para se certificar de que este está adiantado ou atrasado.

        Dim DataECF As String = Nothing
        Dim HoraECF As String = Nothing
        Dim DataHoraECF As String = Nothing
        Dim HoraECF2 As String = Nothing
        Dim Intervalo As Integer = Nothing
        Dim MostraErro As Boolean = Nothing

        frmClear(-1)

        Try

            DataECF = Space(6)
            HoraECF = Space(6)

            iRET = 0
            iRET = ECF_DataHoraImpressora(DataECF, HoraECF)

            MostraErro = True

            If iRET <> 1 Then

                SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                If ErroLeve = True Then SwedaChecaDataECF = True : Exit Try
                SwedaChecaDataECF = False
                Exit Try
            End If

            ' The printer returns ddmmyy and hhmmss strings, reformatted here as "dd/mm/yy" and
            ' "hh:mm:ss".
            DataHoraECF = Mid(DataECF, 1, 2) & "/" & Mid(DataECF, 3, 2) & "/" & Mid(DataECF, 5, 2)
            HoraECF2 = Mid(HoraECF, 1, 2) & ":" & Mid(HoraECF, 3, 2) & ":" & Mid(HoraECF, 5, 2)
            If Not IsDate(DataHoraECF) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                SwedaChecaDataECF = False
                Exit Try
            End If
            ' The difference is in minutes and made absolute. For example, printer 10:00 against
            ' PC 10:20 gives 20, which is over the limit, so a warning shows both clocks.
            Intervalo = DateDiff("n", CDate(DataHoraECF & Space(1) & HoraECF2), Now)

            If Intervalo < 0 Then
                Intervalo = 0 - Intervalo
            End If

            If Intervalo <= 15 Then
                SwedaChecaDataECF = True
                Exit Try
            Else
                SwedaChecaDataECF = False
                MsgBox("Data/Hora do computator diferente do ECF, verifique no Windows..." & vbCr & vbCr & "Data Impressora: " & DataHoraECF & " - " & HoraECF2 & vbCr & "Data Windows   : " & Format(Now, "dd/MM/yy") & " - " & Now.ToLongTimeString, MsgBoxStyle.Exclamation, "ECF")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reports through SwedaRetornoTexto whether a fiscal coupon is open: "1" if open, "0" if not.
    ''' The function returns True whenever the flags were read, or when a failed read is classed as
    ''' a light error.
    ''' </summary>
    Public Function SwedaChecaCupomFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim FlgFiscal As Integer = Nothing

        frmClear(-1)

        Try

            iRET = 0
            iRET = ECF_FlagsFiscais(FlgFiscal)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)
                If ErroLeve = True Then SwedaChecaCupomFiscalECF = True : Exit Try
                SwedaChecaCupomFiscalECF = False
                Exit Try
            End If

            ' An odd flag value means the lowest bit is set, which is read as an open coupon; for
            ' example, 3 / 2 = 1.5 differs from Int = 1.
            If FlgFiscal / 2 <> Int(FlgFiscal / 2) Then
                'Cupom aberto
                SwedaRetornoTexto = "1"
                SwedaChecaCupomFiscalECF = True
                Exit Try
            End If
            SwedaRetornoTexto = "0"
            SwedaChecaCupomFiscalECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only calls frmClear and returns the default False, with exceptions ignored.
    ''' </summary>
    Public Function SwedaChecaRelatorioGerencialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Always returns True without querying the printer.
    ''' </summary>
    Public Function SwedaChecaCupomVinculadoFiscalECF() As Boolean

        Try
            SwedaChecaCupomVinculadoFiscalECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Always returns True without querying the printer.
    ''' </summary>
    Public Function SwedaChecaCupomNaoVinculadoFiscalECF() As Boolean

        Try
            SwedaChecaCupomNaoVinculadoFiscalECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Only calls frmClear and returns the default False, with exceptions ignored.
    ''' </summary>
    Public Function SwedaChecaGavetaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function


#End Region


End Module
