' Reads the data of the last Z reduction from a Bematech fiscal printer (ECF) and records it as a
' row in the fiscal books on both the main and the local database.
' BematechChecaDadosUltimaReducao07 reads the reduction buffers, builds the movement date and the
' ECF number, and may trigger a fiscal memory reading for the previous month. It skips the insert
' when a row for that date already exists, then parses rates, bases and totals into ComCLS and the
' shared Z arrays before running the insert procedure. BematechChecaDataMovimentoECF reads the
' movement date from the printer and leaves it in BematechRetornoTexto for the caller.
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class ClassesBematech

#Region "Propriedades CV09.09"
#End Region
#Region "Impressora Fiscal Não Fiscal v9.0 - CV0909"

    ''' <summary>
    ''' Returns True when the reduction was already recorded, when the printer reports -1, or when
    ''' both inserts succeed. Any other failure shows a message or logs the exception and returns
    ''' False. The CV0909 configuration is handed off entirely to
    ''' BematechChecaDadosUltimaReducaoCV0909.
    ''' </summary>
    Public Function BematechChecaDadosUltimaReducao07(ByVal Caixa As String, ByVal Loja As String, ByVal SerieECF As String, ByVal Operador As String, ByVal Manual As Boolean, Optional ByVal ModeloECF As String = "") As Boolean
        Dim savecomando As String,
            iRet As Integer,
            sFlag As String = Space(5),
            sRetorno As String,
            sRetorno1 As String,
            saux16 As String,
            sRetorno2 As String,
            sRetorno3 As String,
            sRetorno4 As String,
            sRetorno5 As String,
            sRetorno12 As String,
            sRetorno13 As String,
            sRetorno14 As String
        Dim sRetorno10() As String
        Dim sLeitura03 As String,
            sLeitura15 As String,
            sLeitura17 As String
        Dim sRetorno08 As String,
            sRetorno09 As String,
            sRetorno06 As String,
            sRetorno07 As String
        Dim sretorno15 As String,
            sRetorno16 As String
        Dim sRetorno8 As String,
            sRetorno9 As String
        Dim sRetorno11 As String,
            Ano As String

        Dim sData As String,
            sLeitura19 As String

        Dim somaZ As Decimal

        Dim cont2, cont3 As Integer
        Try
            sLeitura03 = String.Empty
            ' Both read buffers are pre-sized with spaces (879 and 1279 characters) so the DLL can
            ' write its reply into them in place.
            sLeitura15 = Space(879)

            sLeitura17 = Space(5)
            sLeitura19 = Space(1279)
            iRet = 0
            ' When the CV0909 version applies, the older reading below is never run and the other
            ' routine's result is returned unchanged.
            ClassesMisterChefNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(Config.Config_Perifericos_Modelo_ECF)
            If Config.ValidaVersaoV7_CV0909() Then
                Return BematechChecaDadosUltimaReducaoCV0909(Caixa, Loja, SerieECF, Operador, Manual)
            End If
            'Retorno da CV09_09 

            ClassesMisterChefNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(Config.Config_Perifericos_Modelo_ECF)
            iRet = 0
            ' The MFD buffer feeds the fixed-position fields read with Mid further down. The
            ' second call's result overwrites iRet, so only the comma-separated reading decides
            ' success.
            iRet = DeclaracoesBematech.Bematech_FI_DadosUltimaReducaoMFD(sLeitura19)
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_DadosUltimaReducao(sLeitura15)
            ' A result of -1 is handled before any field is read. Otherwise fields 0 to 15 are
            ' read before iRet is checked, and a reply with fewer fields throws, lands in the
            ' Catch and returns False.
            If iRet = -1 Then
                MsgBox("Seus dados fiscais serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                BematechChecaDadosUltimaReducao07 = True
                Exit Function
            End If
            ' The standard reply is comma separated. Fields 0 to 15 are mapped to the sRetorno
            ' variables by position, so a change in field order moves every value.
            sRetorno10 = Split(sLeitura15, ",")
            sRetorno13 = sRetorno10(1)
            sRetorno4 = sRetorno10(0)
            sRetorno08 = sRetorno10(2)
            sRetorno12 = sRetorno10(3)
            sRetorno07 = sRetorno10(4)
            sRetorno06 = sRetorno10(5)
            sRetorno3 = sRetorno10(6)
            sRetorno5 = sRetorno10(7)
            sRetorno09 = sRetorno10(8)
            sretorno15 = sRetorno10(9)
            ' Characters 13 to 18 of the MFD reply take priority. Field 10 of the standard reply
            ' is the fallback, and "0" is used when both are blank.
            If Not String.IsNullOrWhiteSpace(sLeitura19.Substring(13, 6).Trim) And Not sLeitura19.Substring(13, 6) Is Nothing Then
                sRetorno2 = sLeitura19.Substring(13, 6)
            ElseIf Not String.IsNullOrWhiteSpace(sRetorno10(10)) And Not sRetorno10(10) Is Nothing Then
                sRetorno2 = sRetorno10(10)
            Else
                sRetorno2 = "0"
            End If

            sRetorno11 = sRetorno10(11)
            sRetorno14 = sRetorno10(12)
            sRetorno1 = sRetorno10(13)
            sRetorno = sRetorno10(14)
            sRetorno16 = sRetorno10(15)

            If iRet = 1 Then

                'Data
                sLeitura03 = sRetorno1.Substring(0, 2) & "/" & sRetorno1.Substring(2, 2) & "/" & sRetorno1.Substring(4, 2)
            Else
                MsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                BematechChecaDadosUltimaReducao07 = False
                Exit Function
            End If
            ' An unreadable printer date falls back to today's date in the same dd/MM/yy shape, so
            ' the steps below always get a date string.
            If Not IsDate(sLeitura03) Then
                sLeitura03 = Date.Now.ToString("dd/MM/yy")
            End If
            If sLeitura03 = "00/00/00" Then
                BematechChecaDadosUltimaReducao07 = False
                Exit Function
            End If

            ComCLS.ConfiguracaoMrCHEF(False, False)


            If IsDate(sLeitura03) Then
                ' The number is read into a 5-character buffer, and only its last three characters
                ' identify the ECF in every query and in the insert. For example "00012" gives
                ' "012".
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_NumeroCaixa(sLeitura17)

            Else
                MsgBox("A data retornada pelo ECF não é valida...")
                BematechChecaDadosUltimaReducao07 = False
                Exit Function
            End If

            If iRet = 1 Then

                sLeitura17 = Trim(sLeitura17)
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                BematechChecaDadosUltimaReducao07 = False
                Exit Function
            End If


            Dim Virada As Boolean = False
            With ComCLS
                ' Counts entries for this ECF number and series whose month matches the current
                ' month of this year. Only when there are none is the fiscal memory reading for
                ' the previous month issued.
                If .ProcuraCampoBD1("Valor",
                  Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " &
                                            crtTexto(Microsoft.VisualBasic.Right(sLeitura17, 3)) & " AND [Nº Serie ECF] = " &
                                            crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & crtNumero(CStr(Now.Month)) & " AND YEAR([Data Operação]) = " & crtNumero(CStr(Now.Year)), False, True) Then

                    If CDbl2(ComCLS.Retorno1) = 0 Then

                        'Se não achou nenhum registro no Livro de MF
                        'Atribuição da data e emissão de leitura da memória fiscal
                        Dim i1 As String = CStr(1)
                        Dim Data2 As String
                        Dim Data1 As String = Nothing
                        Dim Mes As String
                        ' The previous month is used. In January it wraps to December of the
                        ' previous year, so a January 2024 run gives Data2 "01/12/2023".
                        Select Case Month(Now)

                            Case 1
                                Mes = "12"
                                Ano = crtNumeroFixo(CStr(Year(Now) - 1), 4, 0)
                                Data2 = crtNumeroFixo(i1, 2, 0) & "/" & Mes & "/" & Ano
                            Case Else
                                Mes = crtNumeroFixo(CStr(Month(Now) - 1), 2, 0)
                                Ano = crtNumeroFixo(CStr(Year(Now)), 4, 0)
                                Data2 = crtNumeroFixo(i1, 2, 0) & "/" & Mes & "/" & Ano
                        End Select

                        ' Finds the last day of that month by testing days 31 down to 28. For a
                        ' run in March 2024, Mes is "02", so 31 and 30 fail and Data1 becomes
                        ' "29/02/2024".
                        If IsDate("31/" & Mes & "/" & Ano) Then
                            Data1 = "31/" & Mes & "/" & Ano
                        ElseIf IsDate("30/" & Mes & "/" & Ano) Then
                            Data1 = "30/" & Mes & "/" & Ano
                        ElseIf IsDate("29/" & Mes & "/" & Ano) Then
                            Data1 = "29/" & Mes & "/" & Ano
                        ElseIf IsDate("28/" & Mes & "/" & Ano) Then
                            Data1 = "28/" & Mes & "/" & Ano
                        Else
                            MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                        End If

                        iRet = 0
                        ' Prints the fiscal memory reading for the whole previous month, from its
                        ' first day to its last.
                        iRet = BematechLeituraMemoriaDataECF(Data2, Data1, False, False)

                    End If
                End If

                'Verifica se já não existe um lançamento na data do ECF, com o número do equipamento.
                If .ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Config.ConexaoDados,
                                  "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " &
                                    crtTexto(Microsoft.VisualBasic.Right(sLeitura17, 3)) & " AND [Nº Serie ECF] = " &
                                    crtTexto(SerieECF) & " AND [Data Movimento] = " & crtData(sLeitura03), False) Then

                    BematechChecaDadosUltimaReducao07 = True
                    Exit Function
                End If

                'Na inclusão, continua o processo no After_Insert... 
                'Abaixo, posicionando para permitir verificar a inclusão e optando pela necessidade de emissão de Leitura Mensal...
                '-- VERIFICANDO SE OS DADOS DO ECF SÃO DO MÊS DECORRENTE PARA GRAVAÇÃO CORRETA DO CAMPO "Emitir Leitura Mensal" --
                .ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "",
                               Config.ConexaoDados,
                               "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " &
                                    crtTexto(Microsoft.VisualBasic.Right(sLeitura17, 3)) & " AND [Nº Serie ECF] = " &
                                    crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)
                ' An empty Retorno1 means this ECF and series have no rows yet. Numbering then
                ' starts at 1 with a zero total, and the row is flagged as a month turnover.
                If .Retorno1 = "" Then
                    MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")
                    Virada = True
                    sRetorno8 = 1
                    sRetorno9 = 0
                Else
                    sData = .Retorno1
                    ' Compares the latest stored movement month with the printer date. December
                    ' followed by January, or a later month in the same sequence, sets Virada. For
                    ' example a last row in May and a printer date in June gives True.
                    If Month(CDate(sData)) = 12 Then
                        If Month(CDate(sLeitura03)) = 1 Then
                            Virada = True
                        End If
                    ElseIf Month(CDate(sData)) < Month(CDate(sLeitura03)) Then
                        Virada = True
                    End If
                    ' The next counter is the last stored value (second requested column) plus
                    ' one, and the running total carries over from the third column.
                    sRetorno8 = .Retorno2 + 1
                    sRetorno9 = .Retorno3
                End If
            End With

            ' The shared Z arrays are cleared first, so values from an earlier call cannot remain
            ' in slots this reply does not fill.
            Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)
            'Retorno da memória fiscal de outro mês para gravar as
            'aliquotas e valores de base de calculo de tributação
            cont2 = 0
            ' Field 4 packs up to 16 rates as 4 digits each, stored from index 1. For example
            ' "1800" becomes "18,00".
            For cont3 = 1 To 16
                If cont2 < sRetorno07.Length Then

                    saux16 = sRetorno07.Substring(cont2, 2) & "," & sRetorno07.Substring(cont2 + 2, 2)
                    Aliquotas_Z(cont3).Valor = saux16


                End If
                cont2 += 4

            Next
            cont2 = 0
            somaZ = 0
            ' Field 5 packs up to 19 base values of 14 characters each. Each value gets a decimal
            ' comma from Coloca_Virgula and is added to somaZ.
            For cont3 = 1 To 19
                If cont2 < sRetorno06.Length Then
                    BASE_ICMS_Z(cont3).Valor = ComCLS.Coloca_Virgula(sRetorno06.Substring(cont2, 14))
                    somaZ = somaZ + BASE_ICMS_Z(cont3).Valor
                End If
                cont2 += 14
            Next

            Dim TotalIss As Double = BematechValorTotalIss()

            Dim cont = 1

            Dim x = 1
            Dim sRet As String = Space(80)
            Dim sRet_Ind As String = Space(49)


            'Verificação do retorno
            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_RetornoAliquotas(sRet)
            ' An early Exit Function here leaves the default return value of False.
            If iRet <> 1 Then
                MsgBox("Erro ao ler alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_VerificaIndiceAliquotasIss(sRet_Ind)
            If iRet <> 1 Then
                MsgBox("Erro ao ler índices de alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            sRet = Trim(Replace(sRet, vbNullChar, ""))
            sRet_Ind = Trim(Replace(sRet_Ind, vbNullChar, ""))
            ' The rate reply holds 16 four-digit rates, each followed by one separator, hence the
            ' step of 5. Every rate starts as type "T", with its position 1 to 16 as its index.
            For x = 1 To 16
                ComCLS.Aliquota(x).Valor = Microsoft.VisualBasic.Left(Mid(sRet, cont, 4), 2) & "," & Microsoft.VisualBasic.Right(Mid(sRet, cont, 4), 2)
                ComCLS.Aliquota(x).Tipo = "T"
                ComCLS.Aliquota(x).Indice = x
                cont = cont + 5
            Next

            cont = 1
            x = 1
            For x = 1 To 16
                cont = 1
                ' The ISS index reply lists two-digit indices with one separator, hence the step
                ' of 3. A rate whose index appears there becomes type "S". For example "03,05"
                ' marks rates 3 and 5.
                While cont <= Len(sRet_Ind.Trim)

                    If CDbl2(ComCLS.Aliquota(x).Indice) <> CDbl2(Mid(sRet_Ind, cont, 2)) Then
                        cont = cont + 3
                        ComCLS.Aliquota(x).Tipo = "T"
                    Else
                        ComCLS.Aliquota(x).Tipo = "S"
                        Exit While
                    End If
                End While
            Next

            cont = 1
            x = 1
            For x = 1 To 16
                ' MFD characters 335 to 558 hold 16 fields of 14 characters, one per rate.
                ' Non-digits are dropped before the decimal comma is added.
                ComCLS.CalculoBase(x).Valor = ComCLS.SomenteNumeros(Mid(Mid(sLeitura19, 335, 224), cont, 14))
                ComCLS.CalculoBase(x).Valor = ComCLS.VirgulaColoca(ComCLS.CalculoBase(x).Valor)
                cont = cont + 14
            Next
            Dim sRetorno17 As String = ""


            Dim TotValorBruto
            TotValorBruto = BematechValorBrutoECF(sLeitura19, False, sRetorno17)

            ' Each of these totals adds two 14-character MFD fields placed 15 characters apart and
            ' keeps the sum as a string for crtNumero.
            Dim TotalReducao As Object = (Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 710, 14))) +
                               Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 725, 14)))).ToString

            Dim TotalAcrescimo As Object = (Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 650, 14))) +
                                 Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 665, 14)))).ToString

            Dim TotalCancAcrescimo As Object = (Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 680, 14))) +
                                     Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(sLeitura19, 695, 14)))).ToString

            cont = 1
            x = 1

            iRet = 0
            ' The reduction counter is read into the 5-character sFlag and sent as the reduction
            ' number.
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_NumeroReducoes(sFlag)
            ' Parameters are positional, so every value must keep this order to match the
            ' procedure's signature. Space(n) placeholders fill the text fields this routine does
            ' not supply.
            savecomando = "EXECUTE LivrosFiscais_Insert "
            'Data Movimento
            savecomando = savecomando & crtData(sLeitura03)
            'numero da serie
            savecomando = savecomando & "," & crtTexto("0")
            'numero da impressora
            savecomando = savecomando & "," & crtTexto(Microsoft.VisualBasic.Right(sLeitura17, 3))
            'Código da Loja
            savecomando = savecomando & "," & crtTexto(Space(20))
            'Serie do ECF
            savecomando = savecomando & "," & crtTexto(Trim(SerieECF))

            savecomando = savecomando & "," & crtTexto(sRetorno8)

            savecomando = savecomando & "," & crtTexto(sRetorno2)
            savecomando = savecomando & "," & crtTexto(Space(54))
            'Numero da Redução
            savecomando = savecomando & "," & crtTexto(sFlag)
            'número de cancelamento de ISS
            savecomando = savecomando & "," & crtTexto(Space(24))
            'Número do substituição do ECF
            savecomando = savecomando & "," & crtTexto(Space(6))

            'Novo Campo
            savecomando = savecomando & "," & crtTexto(Space(18))

            savecomando = savecomando & "," & crtNumero(sRetorno9)
            savecomando = savecomando & "," & crtNumero(ComCLS.Coloca_Virgula(sRetorno13))
            savecomando = savecomando & "," & crtNumero(CStr(TotValorBruto))
            savecomando = savecomando & "," & crtNumero(CStr(TotalReducao))
            savecomando = savecomando & "," & crtNumero(CStr(TotalAcrescimo))
            savecomando = savecomando & "," & crtNumero(CStr(TotalIss))
            savecomando = savecomando & "," & crtNumero(CStr(TotalCancAcrescimo))
            savecomando = savecomando & "," & crtNumero(sRetorno17)

            savecomando = savecomando & "," & crtNumero(ComCLS.VirgulaColoca(Mid(sLeitura19, 590, 14)))
            savecomando = savecomando & "," & crtNumero(ComCLS.VirgulaColoca(Mid(sLeitura19, 560, 14)))
            savecomando = savecomando & "," & crtNumero(ComCLS.VirgulaColoca(Mid(sLeitura19, 575, 14)))

            'Novo Campo
            savecomando = savecomando & "," & crtTexto(Space(28))

            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(1).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(2).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(3).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(4).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(5).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(6).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(7).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.Aliquota(8).Valor)

            'Novo Campo
            savecomando = savecomando & "," & crtTexto(Space(28))

            ' Tax per rate is base times rate divided by 100. For example a base of 100,00 at
            ' 18,00 gives 18. Only the first eight rates and bases are sent.
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(1).Valor) * (CDbl(ComCLS.Aliquota(1).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(2).Valor) * (CDbl(ComCLS.Aliquota(2).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(3).Valor) * (CDbl(ComCLS.Aliquota(3).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(4).Valor) * (CDbl(ComCLS.Aliquota(4).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(5).Valor) * (CDbl(ComCLS.Aliquota(5).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(6).Valor) * (CDbl(ComCLS.Aliquota(6).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(7).Valor) * (CDbl(ComCLS.Aliquota(7).Valor) / 100)))
            savecomando = savecomando & "," & crtNumero(CStr(CDbl(ComCLS.CalculoBase(8).Valor) * (CDbl(ComCLS.Aliquota(8).Valor) / 100)))

            'Novo Campo
            savecomando = savecomando & "," & crtTexto(Space(28))

            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(1).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(2).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(3).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(4).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(5).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(6).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(7).Valor)
            savecomando = savecomando & "," & crtNumero(ComCLS.CalculoBase(8).Valor)

            'Novo Campo
            savecomando = savecomando & "," & crtTexto(Space(28))
            'Emitir Leitura Mensal
            savecomando = savecomando & "," & crtBooleano(False)
            ' Virada comes from the month comparison above and is sent right after the fixed False
            ' for the monthly-reading flag.
            savecomando = savecomando & "," & crtBooleano(Virada)
            savecomando = savecomando & "," & crtNumero(Loja)
            savecomando = savecomando & "," & crtNumero(Caixa)
            savecomando = savecomando & "," & crtBooleano(True)
            savecomando = savecomando & "," & crtdtHora(CStr(Now))
            savecomando = savecomando & "," & crtTexto(Operador)
            savecomando = savecomando & "," & crtBooleano(Manual)
            ' The last parameter records whether the system runs in Fast mode.
            If Config.MODO_SISTEMA = ModoSistema.Fast Then
                savecomando = savecomando & "," & crtBooleano(True)
            Else
                savecomando = savecomando & "," & crtBooleano(False)
            End If

            ' The same command then runs on the local connection, with the procedure name
            ' rewritten to LivrosFiscaisLocal_Insert. True is returned only when both inserts
            ' succeed; a local failure falls through to the default False.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, savecomando, False, True, False) = True Then
                savecomando = savecomando.Replace("LivrosFiscais", "LivrosFiscaisLocal")
                'Grava nas DOIS BANCOS
                If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, savecomando, False, True, False) Then
                    Return True
                End If
            Else
                Return False
            End If

        Catch exc As Exception
            ' Any exception, including a short comma reply or a bad substring, is logged and
            ' turned into False.
            ComCLS.cErro.GravaLogErro(exc, Me, "", True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the printer's movement date into BematechRetornoTexto. It returns True on a valid
    ''' read, using today's date when the printer value is not a date. On a printer error, the
    ''' result follows ErroLeve from BematechRetornoECF. An exception is logged and the initial
    ''' False is returned.
    ''' </summary>
    Public Function BematechChecaDataMovimentoECF() As Boolean
        BematechChecaDataMovimentoECF = False

        frmClear(-1)

        Try
            Dim dat As String = Space(7)
            Dim hor As String = Space(7)
            ' iRet is not declared here, so this call updates the class-level variable that other
            ' members also read.
            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_DataMovimento(dat)
            'Para testar com um ECF programado com DATA: 02/06/2003 e Hora: 17:46:00 são retornadas as strings:
            'Data = 02/06/03 e Hora = 17:46:00

            'Validação das datas - VIRADA DE ANO...
            If iRet = 1 Then
                ' The 7-character buffer carries ddmmyy, which is rearranged into dd/mm/yy before
                ' validation.
                If Not IsDate(Mid(dat, 1, 2) & "/" & Mid(dat, 3, 2) & "/" & Mid(dat, 5, 2)) Then
                    BematechRetornoTexto = CDate2(CStr(Now), False)
                    Return True
                Else
                    BematechRetornoTexto = Mid(dat, 1, 2) & "/" & Mid(dat, 3, 2) & "/" & Mid(dat, 5, 2)
                    Return True
                End If
            End If
            ' BematechRetornoECF stores the error text in BematechRetornoErro, and ErroLeve
            ' decides whether the error counts as minor enough to return True.
            BematechRetornoErro = BematechRetornoECF(True)
            If ErroLeve = True Then
                Return True
            Else
                Return False
            End If
        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", True)
        End Try
    End Function
#End Region

End Class
