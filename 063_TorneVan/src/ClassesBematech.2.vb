Imports Util.Conversoes.Converters
Imports ECF.Bematech
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class ClassesBematech

    Public Function BematechChecaDadosUltimaReducao06(ByVal Caixa As String, ByVal Loja As String, ByVal SerieECF As String, ByVal Operador As String, ByVal Manual As Boolean) As Boolean
        ' TESTANDO VALIDAÇÃO DA ÚLTIMA DATA GRAVADA NO ARQUIVO LIVROS FISCAIS
        ' COM A ULTIMA REDUÇÃO REALIZADA NA IMPRESSORA FISCAL BEMATECH
        Dim UltimoDiaMes As String = Nothing
        Dim SQL As String
        Dim sNumeroReducoes As String = Space(5)
        Dim iSomaReducoes As String
        Dim DiaMes As String
        Dim sNumeroCaixa As String
        Dim i As Integer
        Dim EmitirLeituraMensal As Boolean
        Dim DaUltimaReducao As String
        Dim TG_Anterior As String
        Dim sULTIMA_DataMovimento As String
        Dim ValorISS As Double
        Dim ii As Integer
        Dim PrimeiroDiaMes As String
        Dim iMesAnterior As String
        Dim DataUltimaReducao As String
        Dim iMesUltimaReducao As String
        Dim vArray As String

        Try
            '
            DiaMes = Nullo
            ' The buffer is 632 characters because the last field read, Mid(…, 618, 14), ends at
            ' position 631.
            DaUltimaReducao = Space(632)
            sNumeroCaixa = Space(5)
            '
            iRet = 0
            '
            ' REGRAS PARA O LIVRO LOGICO VERSÃO SMARTREDUCAO
            If Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                '
                BematechChecaDadosUltimaReducao06 = BematechChecaDadosUltimaReducaoCV0909(Caixa, Loja, SerieECF, Operador, Manual)
                '
                Exit Function
                '
            End If
            '
            ' CHECANDO DADOS DA ULTIMA REDUÇÃO 
            iRet = BemaFI32.Bematech_FI_DadosUltimaReducao(DaUltimaReducao)
            '
            If iRet = 1 Then
                ' A DATA DA ÚLTIMA REDUÇÃO VEM NA POSIÇÃO 596 COM 6 CARACTERES (DDMMAA)
                DiaMes = Left(Mid(DaUltimaReducao, 596, 6), 2) & "/" & Mid(Mid(DaUltimaReducao, 596, 6), 3, 2) & "/" & Right(Mid(DaUltimaReducao, 596, 6), 2)
                '
            ElseIf iRet <> -1 Then
                ' ERRO AO TENTAR ABRIR A PORTA DE COMUNICAÇÃO DO ECF
                '
                MsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                BematechChecaDadosUltimaReducao06 = False
                Exit Function
                '
            Else
                '
                ' NãO EXISTE NENHUMA REDUÇÃO Z
                MsgBox("Seus dados fiscais serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                ' This returns True even though nothing is written to the fiscal book, so the
                ' caller carries on when the ECF has no reduction at all.
                BematechChecaDadosUltimaReducao06 = True
                Exit Function
                '
            End If
            '
            ' CHECANDO SE O RETORNO DO ECF É UMA DATA VÁLIDA

            If DiaMes = "00/00/00" Then
                '
                BematechChecaDadosUltimaReducao06 = False
                '
                Exit Function
                '
            Else
                '
                Call ComCLS.ConfiguracaoMrCHEF(False, False)
                '
                If IsDate(DiaMes) Then
                    ' iRet is reused here, so the check after this block tests the cash-register
                    ' number read and not the reduction read. It is reached only when the date is
                    ' valid.
                    iRet = BemaFI32.Bematech_FI_NumeroCaixa(sNumeroCaixa)
                Else
                    '
                    MsgBox("A data retornada pelo ECF não é valida...")
                    '
                    BematechChecaDadosUltimaReducao06 = False
                    '
                    Exit Function
                    '
                End If
                '
            End If
            '
            If iRet = 1 Then
                ' Only the last three characters of this number are used as [Nº ECF
                ' Estabelecimento] in every query and insert.
                sNumeroCaixa = Trim(sNumeroCaixa)
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                BematechChecaDadosUltimaReducao06 = False
                Exit Function
            End If

            ' AQUI ATENÇÃO, COMO PARA TODOS OS CASOS EM QUE JÁ FORAM REALIZADAS REDUÇÕES Z ELE SÓ IRA TRAZER AQUELE COM AS VENDAS DOS ULTIMOS MESES
            ' ENTAO CASO O ULTIMO ITEM DE LIVROS FISCAIS ESTEJA COM EmitirLeituraMensal TRUE E AINDA O MES ATUAL TENHA IDO PARA 01 ENTAO É PRECISO PEGAR A
            ' ÚLTIMA DATA DO MÊS ANTERIOR, E NÃO JÁ REALIZAR A LEITURA DO PRIMEIRO MÊS DE UM EXERCICIO...

            ' SE JÁ EXISTE ITENS GRAVADOS NO MÊS CORRENTE
            If ComCLS.ProcuraCampoBD1("Valor", Configuracoes.Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(sNumeroCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & crtNumero(Now.Year), False, True) Then
                '
                If CDbl2(ComCLS.Retorno1) = 0 Then
                    '
                    ' SE OS ITENS DO MÊS CORRENTE FOREM IGUAIS A 0 ENTAO PREPARA PARA FAZER LEITURA DA MEMóRIA FISCAL DO MÊS ANTERIOR
                    '
                    iMesAnterior = 1

                    ' SE FOR 01 ENTAO PEGA O MES 12 DO ANO ANTERIOR...
                    If Month(Now) = 1 Then

                        iMesUltimaReducao = "12"
                        PrimeiroDiaMes = crtNumeroFixo(Year(Now) - 1, 4, 0)
                        ' iMesAnterior holds 1 and supplies the day part "01", so the value is the
                        ' first day of the previous month. A run in January gives "01/12/"
                        ' followed by the previous four-digit year.
                        DataUltimaReducao = crtNumeroFixo(iMesAnterior, 2, 0) & "/" & iMesUltimaReducao & "/" & PrimeiroDiaMes

                    Else

                        ' Month is padded to two digits: a run in March gives "02" with the
                        ' current year.
                        iMesUltimaReducao = crtNumeroFixo(Month(Now) - 1, 2, 0)
                        PrimeiroDiaMes = crtNumeroFixo(Year(Now), 4, 0)
                        DataUltimaReducao = crtNumeroFixo(iMesAnterior, 2, 0) & "/" & iMesUltimaReducao & "/" & PrimeiroDiaMes

                    End If

                    ' AO PEGAR A ÚLTIMA DATA DO MêS ANTERIOR É PRECISO TESTAR OS POSSÍVEIS ÚLTIMOS DIAS DO MÊS...

                    If IsDate("31/" & iMesUltimaReducao & "/" & PrimeiroDiaMes) Then

                        ' DATA CONVERTIDA PARA UM FORMATO REAL
                        UltimoDiaMes = "31/" & iMesUltimaReducao & "/" & PrimeiroDiaMes

                    ElseIf IsDate("30/" & iMesUltimaReducao & "/" & PrimeiroDiaMes) Then
                        ' This branch is reached only when the month has no 31st; April, for
                        ' example, ends on the 30th.
                        UltimoDiaMes = "30/" & iMesUltimaReducao & "/" & PrimeiroDiaMes
                    ElseIf IsDate("29/" & iMesUltimaReducao & "/" & PrimeiroDiaMes) Then

                        ' Only February of a leap year reaches the 29th.
                        UltimoDiaMes = "29/" & iMesUltimaReducao & "/" & PrimeiroDiaMes

                    ElseIf IsDate("28/" & iMesUltimaReducao & "/" & PrimeiroDiaMes) Then

                        ' This branch is February in a non-leap year. If none of the four tests
                        ' matched, UltimoDiaMes is still Nothing when it is passed to the memory
                        ' read below.
                        UltimoDiaMes = "28/" & iMesUltimaReducao & "/" & PrimeiroDiaMes

                    Else

                        ' TESTES NAO RETORNARAM UMA DATA VÁLIDA

                        MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")

                    End If

                    iRet = 0

                    ' This reads the fiscal memory from the first to the last day of the previous
                    ' month. It runs only when the current month has no rows yet.
                    iRet = BematechLeituraMemoriaDataECF(DataUltimaReducao, UltimoDiaMes, False, False)

                End If

            End If
            '
            ' CHECANDO REDUÇÃO
            '
            ' SE JÁ EXISTE O ITEM ENTAO SAI
            If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(sNumeroCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND [Data Movimento] = " & crtData(DiaMes), False) Then
                '
                BematechChecaDadosUltimaReducao06 = True
                '
                Exit Function
                '
            End If
            '
            ' A ÚLTIMA DATA GRAVADA NO LIVRO FISCAL
            ComCLS.ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(sNumeroCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)
            '
            EmitirLeituraMensal = False
            '
            ' AQUI ELE VAI A ÚLTIMA GRAVAÇÃO NO LIVRO FISCAL E PEGA O SEU TG FINAL PARA FAZER A COMPARAÇÃO ANTES DE OCORRER A GRAVAÇãO
            ' NO LIVRO FISCAL

            If ComCLS.Retorno1 = "" Then

                ' With no earlier row, the counter starts at 1 and the previous TG at 0.
                MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")

                EmitirLeituraMensal = True
                iSomaReducoes = 1
                TG_Anterior = 0

            Else
                '
                ' SE JÁ EXISTEM DADOS GRAVADOS NO BANCO
                '
                sULTIMA_DataMovimento = ComCLS.Retorno1

                ' SE FOR 12 ENTAO FINALIZOU O ANO !
                If Month(CDate(sULTIMA_DataMovimento)) = 12 Then

                    If Month(CDate(DiaMes)) = 1 Then

                        EmitirLeituraMensal = True

                    End If

                ElseIf Month(CDate(sULTIMA_DataMovimento)) < Month(CDate(DiaMes)) Then

                    EmitirLeituraMensal = True

                End If

                ' Retorno2 is the second field requested above, COO Final of the most recent row,
                ' so the counter continues from it: a last COO Final of 120 gives 121. Retorno3 is
                ' that row's TG Final and becomes the opening total. A blank or non-numeric COO
                ' Final makes CDbl throw, and the Catch returns False.
                iSomaReducoes = CDbl(ComCLS.Retorno2) + 1
                TG_Anterior = ComCLS.Retorno3

            End If
            '
            ' ***************************************************************************************************
            ' ************************************* ALIQUOTA DE ICMS ********************************************
            ' ***************************************************************************************************
            '
            System.Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            ' Both arrays must already be allocated, with at least 17 and 20 elements, because
            ' indices 1 to 16 and 1 to 19 are used and index 0 stays empty. A Nothing array throws
            ' here and the function returns False.
            System.Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)
            '
            ' LÊ AS ALIQUOTAS DE ICMS (16)...
            i = 1
            ' The rate block starts at position 53 and is 64 characters long, which is 16 rates of
            ' 4 digits each. For example, "1800" becomes "18,00". A comma is inserted because CDbl
            ' later reads these values with the comma as the decimal separator.
            For ii = 1 To 16
                '
                vArray = Left(Mid(Mid(DaUltimaReducao, 53, 64), i, 4), 2) & "," & Right(Mid(Mid(DaUltimaReducao, 53, 64), i, 4), 2)
                '
                Aliquotas_Z(ii).Valor = vArray
                '
                i += 4
            Next
            '
            '*******************************************************************************************************************************************************
            '************************************ BASE ICMS Z *****************************************************************************************************
            '*******************************************************************************************************************************************************
            '
            i = 1
            '
            Dim dSomaSE_GT As Decimal
            ' The base block starts at position 118 and is 266 characters long, which is 19 fields
            ' of 14 characters. dSomaSE_GT accumulates all 19 fields, including 17 to 19, which
            ' are also sent separately below.
            For ii = 1 To 19
                '
                BASE_ICMS_Z(ii).Valor = ComCLS.Coloca_Virgula(Mid(Mid(DaUltimaReducao, 118, 266), i, 14))
                '

                dSomaSE_GT += BASE_ICMS_Z(ii).Valor

                '
                i += 14
            Next ii

            '*******************************************************************************************************************************************************
            '************************************ ISS *************************************************************************************************************
            '*******************************************************************************************************************************************************

            ValorISS = BematechValorTotalIss()

            '
            '*******************************************************************************************************************************************************
            '********************* O LIVRO FISCAL SEMPRE SE BASEIA NA ÚLTIMA REDUÇÃO REALIZADA, E NãO A DO ULTIMO DIA... *********************************************
            '*******************************************************************************************************************************************************
            '

            iRet = 0
            ' The count is read at save time and stored in its own column, separate from
            ' iSomaReducoes.
            iRet = BemaFI32.Bematech_FI_NumeroReducoes(sNumeroReducoes)

            '
            '***************************************************************
            ' COLOCAR AS MUDANÇAS NO BDTRANSPORTE
            '***************************************************************
            SQL = "Exec LivrosFiscais_Insert "
            ' Arguments are positional and must follow the parameter order of
            ' LivrosFiscais_Insert. The same string is later renamed to LivrosFiscaisLocal, so
            ' both procedures need identical parameter lists. The Space(n) placeholders keep the
            ' columns that are not read from this ECF in their positions.
            SQL = SQL & crtData(DiaMes)
            SQL = SQL & "," & crtTexto("0")
            ' NUMERO DO CAIXA
            SQL = SQL & "," & crtTexto(Right(sNumeroCaixa, 3))
            SQL = SQL & "," & crtTexto(Space(20))
            SQL = SQL & "," & crtTexto(Trim(SerieECF))
            SQL = SQL & "," & crtTexto(iSomaReducoes)
            ' COO Final is taken from position 579 and is 6 characters long.
            SQL = SQL & "," & crtTexto(Mid(DaUltimaReducao, 579, 6)) 'COOFINAL
            SQL = SQL & "," & crtTexto(Space(54))
            SQL = SQL & "," & crtTexto(sNumeroReducoes)
            SQL = SQL & "," & crtTexto(Space(24))
            SQL = SQL & "," & crtTexto(Space(6))
            SQL = SQL & "," & crtTexto(Space(18))
            SQL = SQL & "," & crtNumero(TG_Anterior)
            SQL = SQL & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 4, 18)))
            ' SE_GT FINAL 1 is the sum of the 19 bases plus the fields at positions 23 (ISN_GT),
            ' 38 (OPN_GT) and 618. For example, bases of 500 plus 20, 30 and 10 gives 560.
            SQL = SQL & "," & crtNumero(dSomaSE_GT + ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 23, 14)) + ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 38, 14)) + ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 618, 14))) ' SE_GT FINAL 1
            SQL = SQL & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 23, 14))) ' ISN_GT
            SQL = SQL & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 38, 14))) ' OPN_GT
            SQL = SQL & "," & crtNumero(ValorISS) 'DH_ISS
            SQL = SQL & "," & crtNumero(ComCLS.Coloca_Virgula(Mid(DaUltimaReducao, 603, 14)))
            SQL = SQL & "," & crtNumero(dSomaSE_GT) ' SE_GT FINAL 2

            ' AS BASES DE RETENçãO, CASO NãO HAJA PRODUTOS COM SUBSTITUIçãO TRIBUTARIA O CAMPO ESTARá EM 0 (ZERO)

            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(19).Valor)
            ' The bases go in the order 19, 17 then 18. Changing this order moves the values
            ' between procedure parameters.
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(17).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(18).Valor)
            ' VALEV, NAO TEM NO ECF
            SQL = SQL & "," & crtTexto(Space(28))
            ' A PARTIR DAQUI COMEçA A TRABALHAR AS ALIQUOTAS...
            '***************************************************************
            ' ALIQUOTAS ***** TEM QUE COLOCAR AS MUDANÇAS NO BDTRANSPORTE
            '***************************************************************
            '
            SQL = SQL & "," & crtNumero(Aliquotas_Z(1).Valor)
            ' Only the first 8 of the 16 rates are stored. Rates 9 to 16 are read but never sent.
            SQL = SQL & "," & crtNumero(Aliquotas_Z(2).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(3).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(4).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(5).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(6).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(7).Valor)
            SQL = SQL & "," & crtNumero(Aliquotas_Z(8).Valor)
            '
            '***************************************************************
            ' BASE_ICMS ***** TEM QUE COLOCAR AS MUDANÇAS NO BDTRANSPORTE
            '***************************************************************
            '
            ' VALORES DE ICMS
            SQL = SQL & "," & crtTexto(Space(28))
            ' The ICMS value is the base times the rate divided by 100. For example, a base of
            ' 200,00 at 18,00 gives 36.
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(1).Valor) * (CDbl(Aliquotas_Z(1).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(2).Valor) * (CDbl(Aliquotas_Z(2).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(3).Valor) * (CDbl(Aliquotas_Z(3).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(4).Valor) * (CDbl(Aliquotas_Z(4).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(5).Valor) * (CDbl(Aliquotas_Z(5).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(6).Valor) * (CDbl(Aliquotas_Z(6).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(7).Valor) * (CDbl(Aliquotas_Z(7).Valor) / 100))
            SQL = SQL & "," & crtNumero(CDbl(BASE_ICMS_Z(8).Valor) * (CDbl(Aliquotas_Z(8).Valor) / 100))
            ' VALORES DA BASE_ICMS
            SQL = SQL & "," & crtTexto(Space(28))
            ' Bases 1 to 8 pair with rates 1 to 8 in the ICMS values above.
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(1).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(2).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(3).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(4).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(5).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(6).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(7).Valor)
            SQL = SQL & "," & crtNumero(BASE_ICMS_Z(8).Valor)
            SQL = SQL & "," & crtTexto(Space(28))
            SQL = SQL & "," & crtBooleano(False) 'ListaImpAnterior
            SQL = SQL & "," & crtBooleano(EmitirLeituraMensal)
            SQL = SQL & "," & crtNumero(Loja)
            SQL = SQL & "," & crtNumero(Caixa)
            SQL = SQL & "," & crtBooleano(True)
            SQL = SQL & "," & crtdtHora(Now)
            SQL = SQL & "," & crtTexto(Operador)
            SQL = SQL & "," & crtBooleano(Manual)

            ' These two flags record whether the system runs in restaurant or self-service mode.
            ' At most one of them is True.
            If Configuracoes.Config.MODO_SISTEMA = ModoSistema.Restaurante Then
                SQL = SQL & "," & crtBooleano(True)
            Else
                SQL = SQL & "," & crtBooleano(False)
            End If

            SQL = SQL & "," & crtBooleano(Configuracoes.Config.MODO_SISTEMA = ModoSistema.SelfService)

            '
            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, False, True, False) Then
                '
                SQL = SQL.Replace("LivrosFiscais", "LivrosFiscaisLocal")
                '
                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, SQL, False, True, False) Then
                    '
                    BematechChecaDadosUltimaReducao06 = True
                    '
                    Exit Function
                End If
                '
            Else
                '
                BematechChecaDadosUltimaReducao06 = False
                '
                Exit Function
                '
            End If
            '
        Catch EX As Exception
            ' Any exception, including a failed CDate or CDbl on device or database data, is
            ' logged and the function returns False.
            ComCLS.cErro.GravaLogErro(EX, Me, "", True)
            BematechChecaDadosUltimaReducao06 = False
        End Try

    End Function

End Class
