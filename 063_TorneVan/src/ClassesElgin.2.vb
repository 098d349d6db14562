' Records each Elgin fiscal printer day-close into the fiscal books table, and reads the printer's
' movement date. ElginChecaDadosUltimaReducao reads the raw last-reduction buffer and the printer
' number. When the current month has no rows yet, it reads the fiscal memory for the previous
' month. It then skips days already stored, otherwise builds one LivrosFiscais_Insert call and
' runs it on the main and then the local database. Both public functions start with
' RetornoLimpo(-1) and hand results through the shared ElginRetornoErro and ElginRetornoTexto
' fields.
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Util

Partial Public Class ClassesElgin

#Region "Classe ECF"
#End Region

#Region "Aliquotas_Z"
#End Region

#Region "BASE_ICMS_Z"
#End Region

    ''' <summary>
    ''' Returns True when the last reduction's day is already stored, when the printer has no
    ''' reduction yet, or when both inserts succeed. It returns False on any printer read error, a
    ''' zeroed date, a failed main insert, a failed local insert or any exception. The Aliquotas_Z
    ''' and BASE_ICMS_Z arrays and ComCLS.Aliquota are overwritten on each insert pass.
    ''' </summary>
    Public Function ElginChecaDadosUltimaReducao(Caixa As String, Loja As String, SerieECF As String, Operador As String, Manual As Boolean) As Boolean

        ElginChecaDadosUltimaReducao = False

        RetornoLimpo(-1)

        Try

            Dim X As Integer

            Dim DataImp As String

            Dim dtCupom As String
            Dim dtCupomAux As String
            Dim dtBkp As String

            Dim ValorCaixa As String()
            Dim strAux As String
            Dim QtdLeitura As String
            Dim Aliq As Integer
            Dim ECFNumero As String
            Dim EmitirLeituraMS As Boolean

            Dim Servico As Decimal
            Dim Isenta As Decimal
            Dim Substituicao As String
            Dim OutrasIsentasAux As String

            Dim Ajuda As Integer

            Dim AliquotaECF As String
            Dim IndiceISSQN As String

            Dim ValorBrutoECF As Decimal
            Dim ValorVendaBrutoECF As Decimal

            Dim TotaisTributos As String
            Dim VendaBruta As String
            Dim BancoCmd As String

            '****************************************************************************
            'leitura da data da memória fiscal
            '****************************************************************************
            DataImp = Nullo
            ' The printer calls write into preallocated strings, so every buffer is filled with
            ' spaces to the length the call returns: 631 for the reduction data, 4 for the printer
            ' number.
            dtCupom = Space(631)
            TotaisTributos = ""
            ECFNumero = Space(4)
            strAux = Space(631)
            dtCupomAux = Space(631)

            'le a data da memória fiscal
            iRET = 0
            ' A result of 1 means the buffer was read; -1 is taken as "no reduction on record
            ' yet"; any other value is an error.
            iRET = DeclaracoesElgin.Elgin_DadosUltimaReducao(strAux)

            'guarda a data da última Z feita
            dtCupom = strAux.ToString

            If iRET = 1 Then
                ' Characters 596 to 601 of the buffer hold the date as DDMMYY; for example
                ' "150324" becomes "15/03/24".
                DataImp = Left(Mid(dtCupom, 596, 6), 2) & "/" & Mid(Mid(dtCupom, 596, 6), 3, 2) & "/" & Right(Mid(dtCupom, 596, 6), 2)
            ElseIf iRET <> -1 Then
                ComCLS.MontaMsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software.", 2, "Elgin Livros Fiscais")
                Exit Function
            Else
                ' No reduction exists yet, so there is nothing to insert; True lets the caller
                ' carry on.
                ComCLS.MontaMsgBox("Seus dados fiscais para Elgin serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software.", 1, "Elgin Livros Fiscais")
                ElginChecaDadosUltimaReducao = True
                Exit Function
            End If

            '****************************************************************************
            'checa se esta no estado pré-venda
            '****************************************************************************
            If DataImp = "00/00/00" Then
                ' A zeroed date means no reduction was ever done; the function returns False
                ' without writing.
                Exit Function
            End If

            '****************************************************************************
            'monta data do dia da movimentação
            '****************************************************************************
            ComCLS.ConfiguracaoTeltaBex(False, False)

            Dim NumCaixa As String

            If IsDate(DataImp) Then
                NumCaixa = Space(4)

                ' The printer number is read only after the date proved valid; iRET now reflects
                ' this call, not the reduction read.
                iRET = DeclaracoesElgin.Elgin_NumeroCaixa(NumCaixa)

                ECFNumero = NumCaixa.ToString

            Else
                MsgBox("A data retornada pelo ECF não é valida...")
                Exit Function
            End If

            If iRET = 1 Then
                ECFNumero = Trim(ECFNumero)
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If


            Dim CanDia As Integer
            Dim StringData As String
            Dim DiaCorrenteAux As String
            Dim MesCorrenteAux As String
            Dim AnoCorrenteAux As String

            ' If this ECF and serial have no rows in the current month of this year, the
            ' fiscal memory is read for the whole previous month. Only the last three characters
            ' of ECFNumero are used here, in the duplicate check and in the insert.
            If ComCLS.ProcuraCampoBD1("Valor", Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(ECFNumero, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & crtNumero(Now.Year), False, True) Then
                ' A count of zero for this month (for example the first run in April) starts a
                ' fiscal memory read from the 1st to the last day of the previous month.
                If CDbl2(ComCLS.Retorno1) = 0 Then
                    DiaCorrenteAux = CStr(1)

                    CanDia = Month(Now)

                    ' January wraps to December of the previous year, so the year is also moved
                    ' back.
                    If CanDia = 1 Then
                        MesCorrenteAux = "12"
                        AnoCorrenteAux = crtNumeroFixo(CStr(Year(Now) - 1), 4, 0)

                        StringData = crtNumeroFixo(DiaCorrenteAux, 2, 0) & "/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    Else
                        MesCorrenteAux = crtNumeroFixo((Month(Now) - 1), 2, 0)
                        AnoCorrenteAux = crtNumeroFixo(Year(Now), 4, 0)

                        StringData = crtNumeroFixo(DiaCorrenteAux, 2, 0) & "/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    End If

                    Dim StringDataFim As String

                    ' The last day is found by trying 31, then 30, 29 and 28 until IsDate accepts
                    ' one, which covers every month length including leap-year February.
                    If IsDate("31/" & MesCorrenteAux & "/" & AnoCorrenteAux) Then
                        StringDataFim = "31/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    ElseIf IsDate("30/" & MesCorrenteAux & "/" & AnoCorrenteAux) Then
                        StringDataFim = "30/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    ElseIf IsDate("29/" & MesCorrenteAux & "/" & AnoCorrenteAux) Then
                        StringDataFim = "29/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    ElseIf IsDate("28/" & MesCorrenteAux & "/" & AnoCorrenteAux) Then
                        StringDataFim = "28/" & MesCorrenteAux & "/" & AnoCorrenteAux
                    Else
                        MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                    End If

                    iRET = 0
                    ' The result of the memory read is not checked; the flow goes on to the insert
                    ' either way.
                    iRET = ElginLeituraMemoriaDataECF(StringData, StringDataFim, False, False)
                End If
            End If

            '****************************************************************************
            'checa se já foi efetuado o procedimento da reducao Z no dia e prepara para INSERT
            '****************************************************************************
            If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(ECFNumero, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND [Data Movimento] = " & crtData(DataImp), False) Then
                ' A row for this printer, serial and reduction date already exists, so the day was
                ' recorded before and nothing is inserted again.
                ElginChecaDadosUltimaReducao = True
                Exit Function
            Else
                ' The rows are ordered newest first, so Retorno1, Retorno2 and Retorno3 hold the
                ' first, second and third requested fields of the most recent row. Retorno1 is
                ' blank when the printer has no rows at all.
                ComCLS.ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(ECFNumero, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)
                EmitirLeituraMS = False

                If ComCLS.Retorno1 = "" Then

                    ' With no earlier rows, this becomes the first record: count 1, zero carried
                    ' value and the monthly reading flag set.
                    MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")
                    EmitirLeituraMS = True 'true

                    QtdLeitura = CStr(1)
                    Substituicao = 0

                Else
                    dtBkp = ComCLS.Retorno1

                    ' The monthly reading flag is set when the reduction falls in a later month
                    ' than the last stored row. For example, stored March and reduction April
                    ' gives True, while stored December and reduction January gives True through
                    ' the wrap case. A reduction in the same month leaves it False.
                    Select Case Month(CDate(dtBkp))

                        Case 12

                            If Month(CDate(DataImp)) = 1 Then
                                EmitirLeituraMS = True 'true
                            End If

                        Case Is < Month(CDate(DataImp))
                            EmitirLeituraMS = True 'true

                    End Select

                    ' The new count is the stored second field plus one, and the third field is
                    ' carried forward unchanged.
                    QtdLeitura = CStr(CDbl(ComCLS.Retorno2) + 1)
                    Substituicao = ComCLS.Retorno3

                End If

                ' Both arrays are fields shared across calls, so they are cleared before being
                ' refilled for this reduction.
                Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
                Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)

                '****************************************************************************
                'procura e organiza as aliquotas retornadas pela impressora
                '****************************************************************************
                Aliq = 1

                AliquotaECF = Space(79)
                IndiceISSQN = Space(48)

                'coloca aliquotas em array na config 64 posições
                For X = 1 To 16
                    ' Characters 53 to 116 hold 16 rates of four digits each with no separator;
                    ' "1800" becomes "18,00".
                    Aliquotas_Z(X).Valor = Left(Mid(Mid(dtCupom, 53, 64), Aliq, 4), 2) & "," & Right(Mid(Mid(dtCupom, 53, 64), Aliq, 4), 2)

                    'Passa pra proxima aliquota
                    Aliq = Aliq + 4
                Next X

                strAux = Space(79)

                ' The configured rates come back as 16 four-digit groups separated by one
                ' character, which is why the buffer is 79 long and the step below is 5.
                Ajuda = DeclaracoesElgin.Elgin_RetornoAliquotas(strAux)

                AliquotaECF = strAux.ToString

                If Ajuda = 1 Then
                    AliquotaECF = Trim(AliquotaECF)
                Else
                    MsgBox("Erro ao ler alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                Dim P As Integer
                Dim X2 As Integer

                P = 1
                X2 = 1

                ComCLS.ArrayZeraBase()
                ComCLS.ArrayZeraAliquota()

                Aliq = 1

                ValorBrutoECF = 0
                ValorVendaBrutoECF = 0

                For X = 1 To 19


                    ' Characters 118 to 383 hold 19 fourteen-digit totals; Coloca_Virgula turns
                    ' each one into a decimal value.
                    BASE_ICMS_Z(X).Valor = ComCLS.Coloca_Virgula(Mid(Mid(dtCupom, 118, 266), Aliq, 14))

                    'Passa pra proxima aliquota
                    Aliq = Aliq + 14

                Next X

                For X2 = 1 To 16
                    ' Every configured rate starts as type "T" with a one-based index; the ISS
                    ' pass below can switch it to "S".
                    ComCLS.Aliquota(X2).Valor = Left(Mid(AliquotaECF, P, 4), 2) & "," & Right(Mid(AliquotaECF, P, 4), 2)
                    ComCLS.Aliquota(X2).Tipo = "T"
                    ComCLS.Aliquota(X2).Indice = CStr(X2)

                    P = P + 5
                Next X2

                iRET = 0

                strAux = Space(48)

                iRET = DeclaracoesElgin.Elgin_VerificaIndiceAliquotasIss(strAux)

                IndiceISSQN = strAux.ToString

                '****************************************************************************
                'procura e organiza o indice no array juntamente com a aliquota na proprieda tipo
                '****************************************************************************
                If iRET = 1 Then
                    X2 = 1
                    ' Trailing null characters from the buffer are removed so that Len below
                    ' counts only the real index list.
                    IndiceISSQN = Replace(Trim(IndiceISSQN), Chr(0), "", 1, -1, CompareMethod.Binary)
                Else
                    MsgBox("Erro ao ler indíces de alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                If Not IndiceISSQN Is Nothing Then
                    For X2 = 1 To 16

                        P = 1

                        While P <= Len(IndiceISSQN.Trim)


                            ' The ISS list holds two-digit zero-based indexes every three
                            ' characters; adding 1 matches the one-based Indice. For example,
                            ' "02,05" marks rates 3 and 6 as "S", and every other rate stays "T".
                            If CDbl2(ComCLS.Aliquota(X2).Indice) <> CDbl2(CStr(CDbl2(Mid(IndiceISSQN, P, 2)) + 1)) Then

                                'Passa pra proxima aliquota
                                P = P + 3

                                ComCLS.Aliquota(X2).Tipo = "T"
                            Else
                                ComCLS.Aliquota(X2).Tipo = "S"
                                Exit While
                            End If

                        End While

                    Next X2
                End If

                Dim NR As String

                NR = Space(4)

                iRET = 0

                strAux = Space(4)

                ' The reduction counter is read without checking iRET; the buffer text goes into
                ' the insert as is.
                iRET = DeclaracoesElgin.Elgin_NumeroReducoes(strAux)

                NR = strAux.ToString

                ' TotaisTributos is split right after this call and positions 17 to 28 are read.
                ' It must therefore hold at least 29 comma-separated values, or the index raises
                ' an exception that is caught below and returns False.
                VendaBruta = ElginValorBrutoECF(TotaisTributos, False, ValorBrutoECF, ValorVendaBrutoECF)

                'Array ValorCaixa serve para caso o indice mude os tributos
                'nas posições corretas
                ValorCaixa = Split(TotaisTributos.Trim, ",")

                'Pega Totais tributáveis
                '###################################################################################################################################################
                Servico = CDec(ComCLS.VirgulaColoca((ValorCaixa(23)))) + CDec(ComCLS.VirgulaColoca((ValorCaixa(24))))

                ' Positions 23 and 24 are summed into Servico, 25 and 26 into Isenta, and 27 and
                ' 28 into the other-exempt total.
                Isenta = CDec(ComCLS.VirgulaColoca((ValorCaixa(25)))) + CDec(ComCLS.VirgulaColoca((ValorCaixa(26))))

                OutrasIsentasAux = CStr(CDec(ComCLS.VirgulaColoca((ValorCaixa(27)))) + CDec(ComCLS.VirgulaColoca((ValorCaixa(28)))))


                '###################################################################################################################################################
                'monta insert einsert da leitura fiscal
                BancoCmd = "Exec LivrosFiscais_Insert "
                ' The parameters are positional, so their order must match the stored procedure
                ' exactly; padded blank texts hold places for values this printer does not supply.
                BancoCmd &= crtData(DataImp)

                BancoCmd = BancoCmd & "," & crtTexto("0")
                BancoCmd = BancoCmd & "," & crtTexto(Right(ECFNumero, 3))
                BancoCmd = BancoCmd & "," & crtTexto(Space(20))
                BancoCmd = BancoCmd & "," & crtTexto(Trim(SerieECF))
                BancoCmd = BancoCmd & "," & crtTexto(QtdLeitura)
                ' Characters 579 to 584 and 4 to 21 of the reduction buffer go straight into the
                ' insert, the second one converted to a decimal by Coloca_Virgula.
                BancoCmd = BancoCmd & "," & crtTexto(Mid(dtCupom, 579, 6))
                BancoCmd = BancoCmd & "," & crtTexto(Space(54))
                BancoCmd = BancoCmd & "," & crtTexto(NR)
                BancoCmd = BancoCmd & "," & crtTexto(Space(24))
                BancoCmd = BancoCmd & "," & crtTexto(Space(6))
                BancoCmd = BancoCmd & "," & crtTexto(Space(18))
                BancoCmd = BancoCmd & "," & crtNumero(Substituicao)
                BancoCmd = BancoCmd & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(dtCupom, 4, 18)))
                BancoCmd = BancoCmd & "," & crtNumero(VendaBruta)
                BancoCmd = BancoCmd & "," & crtNumero(OutrasIsentasAux)
                BancoCmd = BancoCmd & "," & crtNumero(Servico)
                BancoCmd = BancoCmd & "," & crtNumero(ValorVendaBrutoECF)
                BancoCmd = BancoCmd & "," & crtNumero(Isenta)
                BancoCmd = BancoCmd & "," & crtNumero(ValorBrutoECF)
                BancoCmd = BancoCmd & "," & crtNumero(ComCLS.VirgulaColoca((ValorCaixa(19))))           'desconto sobre prestação serviço
                BancoCmd = BancoCmd & "," & crtNumero(ComCLS.VirgulaColoca((ValorCaixa(17))))         'desconto icms
                BancoCmd = BancoCmd & "," & crtNumero(ComCLS.VirgulaColoca((ValorCaixa(18)))) 'desconto issqn
                BancoCmd = BancoCmd & "," & crtTexto(Space(28))
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(1).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(2).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(3).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(4).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(5).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(6).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(7).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(Aliquotas_Z(8).Valor)
                BancoCmd = BancoCmd & "," & crtTexto(Space(28))
                ' Each tax value is base times rate over 100; a base of 1000,00 at 18,00 gives
                ' 180,00. Only the first eight rates and bases are stored.
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(1).Valor * (Aliquotas_Z(1).Valor / 100))   'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(2).Valor * (Aliquotas_Z(2).Valor / 100))  'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(3).Valor * (Aliquotas_Z(3).Valor / 100))  'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(4).Valor * (Aliquotas_Z(4).Valor / 100))  'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(5).Valor * (Aliquotas_Z(5).Valor / 100))  'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(6).Valor * (Aliquotas_Z(6).Valor / 100)) 'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(7).Valor * (Aliquotas_Z(7).Valor / 100)) 'valor icms
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(8).Valor * (Aliquotas_Z(8).Valor / 100)) 'valor icms
                BancoCmd = BancoCmd & "," & crtTexto(Space(28))
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(1).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(2).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(3).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(4).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(5).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(6).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(7).Valor)
                BancoCmd = BancoCmd & "," & crtNumero(BASE_ICMS_Z(8).Valor)
                BancoCmd = BancoCmd & "," & crtTexto(Space(28))
                BancoCmd = BancoCmd & "," & crtBooleano(False)
                BancoCmd = BancoCmd & "," & crtBooleano(EmitirLeituraMS)
                BancoCmd = BancoCmd & "," & crtNumero(Loja)
                BancoCmd = BancoCmd & "," & crtNumero(Caixa)
                BancoCmd = BancoCmd & "," & crtBooleano(True)
                BancoCmd = BancoCmd & "," & crtdtHora(Now)
                BancoCmd = BancoCmd & "," & crtTexto(Operador)
                BancoCmd = BancoCmd & "," & crtBooleano(Manual)

                If DBUtil.QueryExecuteBD(Config.ConexaoDados, BancoCmd, False, True, False) Then
                    ' The same command is reused for the local database by renaming the procedure,
                    ' so both copies receive identical values.
                    BancoCmd = BancoCmd.Replace("LivrosFiscais", "LivrosFiscaisLocal")

                    ' If only the local insert fails, the result stays False, but the main row now
                    ' exists. The next call then finds it by date and returns True without
                    ' inserting again.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, BancoCmd, False, True, False) Then
                        ElginChecaDadosUltimaReducao = True
                        Exit Function
                    End If
                Else
                    ElginChecaDadosUltimaReducao = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ' Any exception is shown to the user, and the function keeps the False set at its
            ' start.
            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Puts the printer's movement date in ElginRetornoTexto as dd/mm/yy and returns True; on a
    ''' read error it fills ElginRetornoErro and returns False.
    ''' </summary>
    Public Function ElginChecaDataMovimentoECF() As Boolean

        ElginChecaDataMovimentoECF = False

        RetornoLimpo(-1)

        Try

            Dim DataBKP As String

            Dim DataFormatada As String

            Dim DataImp As String

            'checa a data de movimento do ecf

            DataFormatada = Space(6)

            DataBKP = Space(6)

            DataImp = Space(6)

            iRET = 0

            ' The date comes back in a six-character space-filled buffer as DDMMYY.
            iRET = DeclaracoesElgin.Elgin_DataMovimento(DataImp)

            DataFormatada = DataImp.ToString()

            'formata a data recebida do ecf
            If iRET <> 1 Then

                ' The error text is kept in ElginRetornoErro so callers can read it after the
                ' message box.
                ElginRetornoErro = ElginRetornoECF(True, True)

                MsgBox(ElginRetornoErro, vbCritical, "ECF")

                Exit Function

            End If

            If Not IsDate(Mid(DataFormatada, 1, 2) & "/" & Mid(DataFormatada, 3, 2) & "/" & Mid(DataFormatada, 5, 2)) Then

                ' When the printer's date is not a valid date (for example a zeroed buffer),
                ' today's date from CDate2 is used instead and the call still reports success.
                ElginRetornoTexto = CDate2(Now, False)

                ElginChecaDataMovimentoECF = True

            Else

                ElginRetornoTexto = Mid(DataFormatada, 1, 2) & "/" & Mid(DataFormatada, 3, 2) & "/" & Mid(DataFormatada, 5, 2)

                ElginChecaDataMovimentoECF = True

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Resets the shared result fields before each printer operation; -1 restores the fixed default
    ''' text, and any other value sets the text to that many spaces.
    ''' </summary>
    Private Sub RetornoLimpo(ByVal Tamanho As Integer)

        Try

            If Tamanho <> -1 Then

                ElginRetornoErro = Nullo

                ElginRetornoTexto = Space(Tamanho)

            Else

                ElginRetornoErro = Nullo

                ElginRetornoTexto = ElginRetornoTextoFixo

            End If

        Catch ex As Exception

            'nada...

        End Try

    End Sub

End Class
