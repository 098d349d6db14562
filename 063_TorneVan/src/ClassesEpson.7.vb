' Drives an Epson fiscal printer (ECF) through EPSON_* calls and records the results in the
' program's fiscal book tables. The largest routine reads the raw 1168-character buffer of the
' last Z reduction. It slices totals, tax rates and bases out of fixed offsets and inserts one
' [Livros Fiscais] row through a stored procedure, first on the main connection and then on the
' local one. The other routines read firmware text, read or set the daylight-saving mode, and
' print a management report line by line. All of them share module-level state: iRET holds each
' call's return code, EpsonRetornoTexto carries text results, and on a nonzero code
' EpsonRetornoECF(True) runs and ErroLeve decides whether the failure still counts as success.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes
Imports System.Text

Partial Module ClassesEpson
    ''' <summary>
    ''' Returns True in three cases: the last reduction is already recorded, the printer returns
    ''' code 1, or both inserts succeed. Every other path, including a caught exception, leaves
    ''' False. Every lookup filters on SerieECF together with the printer's store number, so
    ''' SerieECF must match the stored value.
    ''' </summary>
    Public Function EpsonChecaDadosUltimaReducao(Caixa As String, Loja As String, SerieECF As String, Operador As String, Manual As Boolean) As Boolean
        Dim DataFinal As String

        EpsonChecaDadosUltimaReducao = False
        frmClear(-1)

        Dim DatadaUltimaReducaoMrChef As String
        DatadaUltimaReducaoMrChef = ""

        Dim ValorSubstituicaoTributaria As Decimal
        Dim ValorIsento As Decimal
        Dim ValorNaoTributado As Decimal
        Dim SSQL As String
        Dim ContadorReducao As String
        Dim DataUltimoMovimento As String
        Dim iEcfLoja As String
        Dim pStrRetornoContadores As String
        Dim Posicao As Integer
        Dim EmitirLeituraMensal As Boolean
        Dim pStrRetorno As String
        Dim TotalGeralAnterior As String
        Dim AcrescimoICMS As Decimal
        Dim CancelamentosICMS As Decimal
        Dim DescontosICMS As Decimal
        Dim ISSTotalizadoresParciais As Decimal
        Dim ValorBrutoECF As String
        Dim ValorBrutoAliquotaECF As String
        Dim ValorBrutoFiscal As Decimal
        Dim Contador As Integer
        Dim AnoLeitura As String
        Dim DiaInicial As String
        Dim DataInicial As String
        Dim MesLeitura As String

        Try
            ' The buffers are pre-sized with spaces and passed to the EPSON calls; slices below
            ' reach offset 1167, so the buffer must keep its full length.
            pStrRetorno = Space(1168)
            iEcfLoja = Space(7)

            iRET = 0
            iRET = EPSON_Obter_Dados_Ultima_RZ(pStrRetorno)
            If iRET = 0 Then
                ' The date is assembled as dd/mm/yyyy from the two-, two- and four-character
                ' slices at offsets 1160, 1162 and 1164.
                DatadaUltimaReducaoMrChef = Meio(pStrRetorno, 1160, 2) & "/" & Meio(pStrRetorno, 1162, 2) & "/" & Meio(pStrRetorno, 1164, 4)
            ElseIf iRET = 1 Then
                MsgBox("Seus dados fiscais serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                EpsonChecaDadosUltimaReducao = True
                Exit Function
            Else
                MsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If

            ' When that slice is all zeros or question marks, the same dd/mm/yyyy layout is taken
            ' from the first eight characters; if that is also zeros or question marks, the
            ' function returns False without touching the database.
            If DatadaUltimaReducaoMrChef = "00/00/0000" Or DatadaUltimaReducaoMrChef = "??/??/????" Then
                DatadaUltimaReducaoMrChef = Meio(pStrRetorno, 1, 2) & "/" & Meio(pStrRetorno, 3, 2) & "/" & Meio(pStrRetorno, 5, 4)
            End If

            If DatadaUltimaReducaoMrChef = "00/00/0000" Or DatadaUltimaReducaoMrChef = "??/??/????" Then
                Exit Function
            End If

            ComCLS.ConfiguracaoMrCHEF(False, False)

            ' IsDate guards the CDate calls further down, which would throw on a malformed string.
            If IsDate(DatadaUltimaReducaoMrChef) Then
                iRET = EPSON_Obter_Numero_ECF_Loja(iEcfLoja)
            Else
                MsgBox("A data retornada pelo ECF não é valida...")
                Exit Function
            End If

            If iRET = 0 Then
                ' Only the first three characters are kept, and every query compares
                ' Right(iEcfLoja, 3) as text.
                iEcfLoja = Trim(Meio(iEcfLoja, 1, 3))
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' Sem movimento no mês: emite a leitura da memória fiscal do mês anterior
            If ComCLS.ProcuraCampoBD1("Valor", Configuracoes.Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & Converters.crtTexto(Right(iEcfLoja, 3)) & " AND [Nº Serie ECF] = " & Converters.crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & Converters.crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & Converters.crtNumero(Now.Year), False, True) AndAlso Converters.CDbl2(ComCLS.Retorno1) = 0 Then
                ' Previous month's range: in month 1 the reading covers month 12 of the prior
                ' year. In any other month, e.g. month 3, MesLeitura becomes "02" with the current
                ' year. DataInicial is always day 01 of that month.
                DiaInicial = 1
                Select Case Month(Now)
                    Case 1
                        MesLeitura = "12"
                        AnoLeitura = Converters.crtNumeroFixo(CStr(Year(Now) - 1), 4, 0)
                        DataInicial = Converters.crtNumeroFixo(DiaInicial, 2, 0) & "/" & MesLeitura & "/" & AnoLeitura
                    Case Else
                        MesLeitura = Converters.crtNumeroFixo(CStr(Month(Now) - 1), 2, 0)
                        AnoLeitura = Converters.crtNumeroFixo(CStr(Year(Now)), 4, 0)
                        DataInicial = Converters.crtNumeroFixo(DiaInicial, 2, 0) & "/" & MesLeitura & "/" & AnoLeitura
                End Select

                ' The last day is found by trying 31, 30, 29 and 28 in turn; for month 02 of a
                ' non-leap year the first three fail IsDate, so DataFinal becomes 28/02/year.
                If IsDate("31/" & MesLeitura & "/" & AnoLeitura) Then
                    DataFinal = "31/" & MesLeitura & "/" & AnoLeitura
                ElseIf IsDate("30/" & MesLeitura & "/" & AnoLeitura) Then
                    DataFinal = "30/" & MesLeitura & "/" & AnoLeitura
                ElseIf IsDate("29/" & MesLeitura & "/" & AnoLeitura) Then
                    DataFinal = "29/" & MesLeitura & "/" & AnoLeitura
                ElseIf IsDate("28/" & MesLeitura & "/" & AnoLeitura) Then
                    DataFinal = "28/" & MesLeitura & "/" & AnoLeitura
                Else
                    MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                End If

                iRET = 0
                ' The result of the memory reading is not checked; processing continues to the
                ' duplicate check either way.
                iRET = EpsonLeituraMemoriaECF(DataInicial, DataFinal, False, 1, False)
            End If

            ' Redução já gravada no livro fiscal
            If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & Converters.crtTexto(Right(iEcfLoja, 3)) & " AND [Nº Serie ECF] = " & Converters.crtTexto(SerieECF) & " AND [Data Movimento] = " & Converters.crtData(DatadaUltimaReducaoMrChef), False) Then
                ' A row for this printer, series and reduction date already exists, so nothing is
                ' inserted and the call reports success.
                EpsonChecaDadosUltimaReducao = True
                Exit Function
            End If

            ' Rows come newest first, so the fields read are those of the most recent movement for
            ' this printer; they drive the counter and previous grand total below.
            ComCLS.ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & Converters.crtTexto(Right(iEcfLoja, 3)) & " AND [Nº Serie ECF] = " & Converters.crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)

            ' An empty result means no stored history: the flag is set, the counter starts at 1
            ' and the previous total at 0.
            EmitirLeituraMensal = False
            If ComCLS.Retorno1 = "" Then
                MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")
                EmitirLeituraMensal = True
                ContadorReducao = 1
                TotalGeralAnterior = 0
            Else
                DataUltimoMovimento = ComCLS.Retorno1
                ' Only months are compared. Last movement in month 12 with the reduction in month
                ' 1 sets the flag; otherwise a smaller month does, e.g. last movement month 5 and
                ' reduction month 6. Equal months leave it False.
                Select Case Month(CDate(DataUltimoMovimento))
                    Case 12
                        If Month(CDate(DatadaUltimaReducaoMrChef)) = 1 Then
                            EmitirLeituraMensal = True
                        End If
                    Case Else
                        If Month(CDate(DataUltimoMovimento)) < Month(CDate(DatadaUltimaReducaoMrChef)) Then
                            EmitirLeituraMensal = True
                        End If
                End Select
                ' The new counter is one more than the second requested field, and the previous
                ' grand total is the third.
                ContadorReducao = CDbl(ComCLS.Retorno2) + 1
                TotalGeralAnterior = ComCLS.Retorno3
            End If

            ' Both arrays are module-level and reused between calls, so they are cleared first.
            ' Slots beyond the rate count keep their default value when all eight are written into
            ' the insert.
            Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)

            ' Aliquotas da última redução
            Posicao = 1
            ' The rate count comes from the two characters at offset 1158. Rates sit in
            ' 5-character groups inside the 126-character slice from offset 258. The first
            ' character of each group is skipped and the next four become "NN,NN", so a group
            ' ending in 1800 gives 18,00. Indexing starts at 1 and the insert reads index 8.
            For Contador = 1 To CInt(Val(Meio(pStrRetorno, 1158, 2)))
                Aliquotas_Z(Contador).Valor = Left(Meio(Meio(pStrRetorno, 258, 126), Posicao + 1, 4), 2) & "," & Right(Meio(Meio(pStrRetorno, 258, 126), Posicao + 1, 4), 2)
                Posicao = Posicao + 5
            Next

            ' Bases de cálculo da última redução
            Posicao = 1
            ValorBrutoFiscal = 0
            ' Bases are 17-character fields in the 408-character slice from offset 384; each is
            ' converted by VirgulaColoca and added to ValorBrutoFiscal.
            For Contador = 1 To CInt(Val(Meio(pStrRetorno, 1158, 2)))
                BASE_ICMS_Z(Contador).Valor = ComCLS.VirgulaColoca(Meio(Meio(pStrRetorno, 384, 408), Posicao, 17))
                ValorBrutoFiscal = ValorBrutoFiscal + BASE_ICMS_Z(Contador).Valor
                Posicao = Posicao + 17
            Next

            ' After the loop Posicao points just past the last base, so the next three
            ' 17-character fields are read relative to it. For example, with two rates Posicao is
            ' 35, giving slice offsets 35, 52 and 69.
            ValorSubstituicaoTributaria = ComCLS.VirgulaColoca(Meio(Meio(pStrRetorno, 384, 408), Posicao, 17))
            ValorIsento = ComCLS.VirgulaColoca(Meio(Meio(pStrRetorno, 384, 408), Posicao + 17, 17))
            ValorNaoTributado = ComCLS.VirgulaColoca(Meio(Meio(pStrRetorno, 384, 408), Posicao + 34, 17))

            ' Cancellations, discounts and surcharges each add two adjacent 17-character fields
            ' (offsets 105 and 122, 156 and 173, 207 and 224). ISS is computed by EpsonValorISSECF
            ' from the same buffer.
            CancelamentosICMS = CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 105, 17))) + CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 122, 17)))
            ISSTotalizadoresParciais = EpsonValorISSECF(pStrRetorno)
            DescontosICMS = CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 156, 17))) + CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 173, 17)))
            AcrescimoICMS = CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 207, 17))) + CDec(ComCLS.VirgulaColoca(Meio(pStrRetorno, 224, 17)))

            ' ValorBrutoFiscal ends as the sum of all bases plus the substitution, exempt and
            ' non-taxed values.
            ValorBrutoFiscal = ValorBrutoFiscal + ValorSubstituicaoTributaria
            ValorBrutoFiscal = ValorBrutoFiscal + ValorIsento
            ValorBrutoFiscal = ValorBrutoFiscal + ValorNaoTributado

            ValorBrutoAliquotaECF = ""
            ValorBrutoECF = EpsonValorBrutoECF(pStrRetorno, False, ValorBrutoAliquotaECF)

            ' RECUPERANDO CONTADORES
            pStrRetornoContadores = Space(84)

            iRET = 0
            ' The counters call's return code is not checked; the six characters at offset 7 of
            ' its 84-character buffer go into the insert as they are.
            iRET = EPSON_Obter_Contadores(pStrRetornoContadores)

            ' The arguments are positional and must stay in the stored procedure's parameter
            ' order; the Space(n) texts fill slots this routine has no data for.
            SSQL = "Exec LivrosFiscais_Insert "
            SSQL = SSQL & Converters.crtData(DatadaUltimaReducaoMrChef)
            SSQL = SSQL & "," & Converters.crtTexto("0")
            SSQL = SSQL & "," & Converters.crtTexto(Microsoft.VisualBasic.Right(iEcfLoja, 3))
            SSQL = SSQL & "," & Converters.crtTexto(Space(20))
            SSQL = SSQL & "," & Converters.crtTexto(Trim(SerieECF))
            SSQL = SSQL & "," & Converters.crtTexto(ContadorReducao)
            SSQL = SSQL & "," & Converters.crtTexto(Meio(pStrRetorno, 21, 6))
            SSQL = SSQL & "," & Converters.crtTexto(Space(54))
            SSQL = SSQL & "," & Converters.crtTexto(Meio(pStrRetornoContadores, 7, 6))
            SSQL = SSQL & "," & Converters.crtTexto(Space(24))
            SSQL = SSQL & "," & Converters.crtTexto(Space(6))
            SSQL = SSQL & "," & Converters.crtTexto(Space(18))
            SSQL = SSQL & "," & Converters.crtNumero(TotalGeralAnterior)
            SSQL = SSQL & "," & Converters.crtNumero(ComCLS.VirgulaColoca(Meio(pStrRetorno, 87, 18)))
            SSQL = SSQL & "," & Converters.crtNumero(ValorBrutoECF)
            SSQL = SSQL & "," & Converters.crtNumero(CancelamentosICMS)
            SSQL = SSQL & "," & Converters.crtNumero(DescontosICMS)
            SSQL = SSQL & "," & Converters.crtNumero(ISSTotalizadoresParciais)
            SSQL = SSQL & "," & Converters.crtNumero(AcrescimoICMS)
            SSQL = SSQL & "," & Converters.crtNumero(ValorBrutoAliquotaECF)
            SSQL = SSQL & "," & Converters.crtNumero(ValorSubstituicaoTributaria)
            SSQL = SSQL & "," & Converters.crtNumero(ValorIsento)
            SSQL = SSQL & "," & Converters.crtNumero(ValorNaoTributado)
            SSQL = SSQL & "," & Converters.crtTexto(Space(28))
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(1).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(2).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(3).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(4).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(5).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(6).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(7).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(Aliquotas_Z(8).Valor)
            SSQL = SSQL & "," & Converters.crtTexto(Space(28))
            ' Each tax amount is base times rate over 100, e.g. base 100,00 at rate 18,00 gives
            ' 18.
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(1).Valor * (Aliquotas_Z(1).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(2).Valor * (Aliquotas_Z(2).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(3).Valor * (Aliquotas_Z(3).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(4).Valor * (Aliquotas_Z(4).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(5).Valor * (Aliquotas_Z(5).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(6).Valor * (Aliquotas_Z(6).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(7).Valor * (Aliquotas_Z(7).Valor / 100))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(8).Valor * (Aliquotas_Z(8).Valor / 100))
            SSQL = SSQL & "," & Converters.crtTexto(Space(28))
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(1).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(2).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(3).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(4).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(5).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(6).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(7).Valor)
            SSQL = SSQL & "," & Converters.crtNumero(BASE_ICMS_Z(8).Valor)
            SSQL = SSQL & "," & Converters.crtTexto(Space(28))
            ' The trailing arguments are the flags and audit data: the monthly-reading flag,
            ' store, till, current timestamp, operator and whether the reduction was run manually.
            SSQL = SSQL & "," & Converters.crtBooleano(False)
            SSQL = SSQL & "," & Converters.crtBooleano(EmitirLeituraMensal)
            SSQL = SSQL & "," & Converters.crtNumero(Loja)
            SSQL = SSQL & "," & Converters.crtNumero(Caixa)
            SSQL = SSQL & "," & Converters.crtBooleano(True)
            SSQL = SSQL & "," & Converters.crtdtHora(Now)
            SSQL = SSQL & "," & Converters.crtTexto(Operador)
            SSQL = SSQL & "," & Converters.crtBooleano(Manual)

            ' The row goes to the main database first. Only if that succeeds is the same statement
            ' rerun locally, with the procedure name rewritten to LivrosFiscaisLocal_Insert. A
            ' local failure returns False even though the main row was written.
            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SSQL, False, True, False) Then
                SSQL = SSQL.Replace("LivrosFiscais", "LivrosFiscaisLocal")
                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, SSQL, False, True, False) Then
                    EpsonChecaDadosUltimaReducao = True
                    Exit Function
                Else
                    Exit Function
                End If
            Else
                EpsonChecaDadosUltimaReducao = False
                Exit Function
            End If
        Catch ex As Exception
            ' Exceptions are logged and the function falls through with False.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Exit Function
    End Function


    ''' <summary>
    ''' Reads the printer data into EpsonRetornoTexto. On success it keeps only the eight characters
    ''' at offset 101, trimmed, and returns True. A nonzero code counts as success only when
    ''' ErroLeve is set, and then the trim is skipped.
    ''' </summary>
    Public Function EpsonRetornaFirmwareECF() As Boolean

        EpsonRetornaFirmwareECF = False
        frmClear(108)

        Try

            iRET = 0
            iRET = EPSON_Obter_Dados_Impressora(EpsonRetornoTexto)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)

                If ErroLeve Then
                    EpsonRetornaFirmwareECF = True
                    Exit Function
                Else
                    EpsonRetornaFirmwareECF = False
                    Exit Function
                End If
            End If

            EpsonRetornoTexto = Trim(Meio(EpsonRetornoTexto, 101, 8))

            EpsonRetornaFirmwareECF = True


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Exit Function
    End Function


    ''' <summary>
    ''' Reads the daylight-saving state into EpsonRetornoTexto as "1" for any nonzero state and "0"
    ''' for zero. On a light error it returns True without updating the text.
    ''' </summary>
    Public Function EpsonObterEstadoHorarioVerao() As Boolean
        Dim Estado As Integer

        EpsonObterEstadoHorarioVerao = False
        frmClear(-1)

        Try

            iRET = 0
            iRET = EPSON_Obter_Estado_Horario_Verao(Estado)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)

                If ErroLeve Then
                    EpsonObterEstadoHorarioVerao = True
                    Exit Function
                Else
                    EpsonObterEstadoHorarioVerao = False
                    Exit Function
                End If
            End If

            If Estado <> 0 Then
                EpsonRetornoTexto = "1"
            Else
                EpsonRetornoTexto = "0"

            End If

            EpsonObterEstadoHorarioVerao = True


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Exit Function
    End Function


    ''' <summary>
    ''' Sends the daylight-saving configuration command. Returns True on success or on a light
    ''' error, and False on any other printer error or exception.
    ''' </summary>
    Public Function EpsonConfiguraHorarioVerao() As Boolean

        EpsonConfiguraHorarioVerao = False
        frmClear(-1)

        Try

            iRET = 0
            iRET = EPSON_Config_Horario_Verao()

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)

                If ErroLeve Then
                    EpsonConfiguraHorarioVerao = True
                    Exit Function
                Else
                    EpsonConfiguraHorarioVerao = False
                    Exit Function
                End If
            End If

            EpsonConfiguraHorarioVerao = True


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Exit Function
    End Function


    ''' <summary>
    ''' Writes the report text to a fixed temporary file, opens a management report named
    ''' NomeRelatorio on the printer, then reads the file back and prints each line. Any printer
    ''' error that is not light aborts with False.
    ''' </summary>
    Public Function EpsonImprimeRelatorioGerencialECF(Texto As String, NomeRelatorio As String,
                                                      Optional MostraErro As Boolean = True) As Boolean
        EpsonImprimeRelatorioGerencialECF = False
        frmClear(-1)

        Try

            ' The file is deleted before writing and again after printing, so each call starts
            ' without it; an aborted print leaves it until the next call removes it.
            Dim pastaGerencial As String = "C:\Ms\Misterchefnet\Gerencial.txt"
            'Apaga o arquivo gerencial se já existir'
            If IO.File.Exists(pastaGerencial) Then
                Kill(pastaGerencial)
            End If

            'Replace para linhas em branco'
            Do
                ' One Replace pass does not catch runs, because matches do not overlap. Three
                ' CRLFs in a row become CRLF space CRLF CRLF, so the loop repeats until no CRLF
                ' pair remains, ending with CRLF space CRLF space CRLF. Blank lines thus survive
                ' as single spaces.
                Texto = Replace(Texto, vbCrLf & vbCrLf, vbCrLf & " " & vbCrLf, 1, , vbBinaryCompare)
            Loop While InStr(Texto, vbCrLf & vbCrLf, vbBinaryCompare) > 0

            'grava o texto do relatório em arquivo temporário'
            If ComCLS.WriteFileIO(pastaGerencial, Texto, True) = False Then
                EpsonImprimeRelatorioGerencialECF = False
                Exit Function
            End If
            ' Abre Relatório Gerencial da ECF
            If EpsonAbreRelatorioGerencial(NomeRelatorio) Then
                ArrayZera()
            Else
                EpsonImprimeRelatorioGerencialECF = False
                Exit Function
            End If

            Dim lines() As String
            Dim line As String
            ' These two report names are read with the ReadAllLines default encoding and all
            ' others with Encoding.Default. Whichever encoding is chosen must match how
            ' WriteFileIO stored the bytes, or accented characters print differently.
            If NomeRelatorio = "IDENT. PAF-ECF" Or NomeRelatorio = "Informativos" Then
                lines = System.IO.File.ReadAllLines(pastaGerencial)
            Else
                lines = System.IO.File.ReadAllLines(pastaGerencial, Encoding.Default)
            End If

            For Each line In lines

                ' Null or empty lines become a single space before printing, and CRLF and tab
                ' characters are stripped from each line. Light errors are skipped and printing
                ' continues.
                If line Is Nothing Then
                    line = ""
                End If
                If line = "" Then
                    line = " "
                End If

                iRET = 0
                iRET = EPSON_NaoFiscal_Imprimir_LinhaEX(line.Replace(vbCrLf, "").Replace(vbTab, ""))
                If iRET <> 0 Then

                    EpsonRetornoErro = EpsonRetornoECF(True)

                    If ErroLeve = False Then
                        EpsonImprimeRelatorioGerencialECF = False
                        Exit Function
                    End If
                End If
            Next

            ' The temporary file is removed only after every line printed without a non-light
            ' error.
            If System.IO.File.Exists(pastaGerencial) Then
                Kill(pastaGerencial)
            End If

            EpsonImprimeRelatorioGerencialECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

        Exit Function
    End Function

End Module
