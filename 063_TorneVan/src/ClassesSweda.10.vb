' Reads fiscal data from a fiscal printer (ECF) through ECF_* routines and turns the fixed-width
' text buffers they fill into values for the rest of the program. SwedaRetornaUltimaZ runs the
' main path. It reads the last Z reduction and skips it when Mapa Resumo already holds that CRZ
' for the printer. Otherwise it rebuilds the rate table from the printer's rate list and ISS
' indices, and stores one row through ComCLS.MapaResumoInsert, calling SwedaValorBrutoECF for
' gross and net totals. That routine and EpsonValorISSECF classify rates by
' ComCLS.Aliquota(n).Tipo, so they depend on the table SwedaRetornaUltimaZ fills. Results also
' travel through shared members such as iRET, SwedaRetornoTexto, ComCLS.Retorno1 to Retorno3 and
' the ClassesFiscais *_ESP fields.
Imports System.IO.Ports
Imports System.IO
Imports System.Math
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.Conversoes

Partial Module ClassesSweda

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    ''' VERIFICA NO ECF A SIGLA DO RELATÓRIO GERENCIAL INFORMADO
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------
    Public Function SwedaChecaCERECF(ByVal NomeRelatorio As String) As Boolean
        ' Reads the 4-character code of a management report from the printer's report list. The
        ' text goes to SwedaRetornoTexto, and the Boolean only says whether it was read. Any
        ' exception is shown in a message box and gives False.
        Dim Retorno As Boolean = False ' Retorno da Função
        Dim par As String        ' parametro do relatório
        ' Read from the ECF Gerencial section of ECF.ini by the first 13 characters of the report
        ' name, with "1" as default. It is a String used in arithmetic below, so a non-numeric
        ' value raises an exception that the Catch turns into False.
        Dim num As String        ' Número do Programa, para Sweda

        frmClear(-1)
        'par - Totalizador com este Nome:
        Try
            ' Obtem a Sigla do Espelho
            par = Space(659)

            ' varre a lista de espelhos, retornando o numero do programa referente a sigla necessária
            num = ComCLS.ReadConfig("ECF Gerencial", Mid(NomeRelatorio, 1, 13), "1", "c:\ms\sellerionet\PDV\ECF.ini")
            ' num = 1, Pois o Primeiro Programa Programado é o CER

            iRET = 0
            iRET = ECF_VerificaRelatorioGerencialMFD(par)
            ' After a non-1 return the error is decoded by SwedaRetornoECF(True), and ErroLeve
            ' decides whether the buffer is still used.
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then
                    ' On a light error the code is still read from the buffer before returning True.
                    SwedaRetornoTexto = Trim(Mid(par, ((num - 1) * 22) + 1, 4))
                    Return True
                End If
                Return False
            End If
            ' Slot n starts at (n-1)*22+1, so num = 3 reads characters 45 to 48; the code sits in
            ' the first 4 characters of its slot and is trimmed.
            SwedaRetornoTexto = Trim(Mid(par, ((num - 1) * 22) + 1, 4))
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    ''' LÊ OS DADOS DA ÚLTIMA REDUÇÃO Z DO ECF E GRAVA NO MAPA RESUMO
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------
    Public Function SwedaRetornaUltimaZ(ByVal arzCaixa As String, ByVal arzLoja As String, ByVal ConnR As String, ByVal ConnL As String, ByVal hrEmissao As String, ByVal ValorBruto As String, ByVal ComBD As Boolean, ByVal TemVB As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ' Every Exit Function below returns False. True also comes back early for ComBD = False or
        ' for an already imported CRZ, so the result alone does not tell a caller that a new row
        ' was written.
        Dim Retorno As Boolean = False ' Retorno da Função
        Dim DadosUltimaReducao As String       ' Dados da última Redução Z do ECF
        Dim strAliq As String   ' Indices de Aliquotas Utilizadas
        Dim strISSMP As String  ' Indices das Aliquotas de ISS
        Dim strECF As String    ' Número do ECF
        Dim strSerieECF As String ' Número de Série do ECF
        Dim strSubECF As String     ' Número de Substituições de Proprietário do ECF
        Dim strVersao As String    ' Versão do software básico do ECF
        Dim strDecZ As String    ' decimais a serem ignorados na Z

        Dim totcro As String
        Dim OPNF_CNF As String
        Dim RG_CRO As String
        Dim strMarca As String
        Dim strModelo As String
        Dim strTipo As String
        Dim DT_CRZcr As String
        Dim strIdent As String
        Dim strIM As String
        Dim strDtHrS As String
        Dim strNULO As String
        Dim strCNF As String

        frmClear(-1)
        Try
            ' Each buffer is pre-sized with spaces because the ECF_* routines write into the
            ' string in place; a shorter buffer would not hold the fields read by position below.
            DadosUltimaReducao = Space(1278)
            Dim DAV_COO As String

            DAV_COO = ""

            strSerieECF = Space(20)
            strECF = Space(4)
            strAliq = Space(79)
            strISSMP = Space(48)
            strMarca = Space(15)
            strModelo = Space(20)
            strTipo = Space(7)
            strSubECF = Space(4)
            strVersao = Space(6)

            ' strCNF is a running total; assigning 0 makes it "0", so the first CDbl2 in the sum
            ' loop starts from zero.
            strCNF = 0

            strIM = Space(15)
            strIdent = Space(18)
            strDtHrS = Space(20)
            OPNF_CNF = Space(20)
            RG_CRO = Space(6)

            strDecZ = Space(5)

            iRET = 0
            iRET = ECF_DadosUltimaReducaoMFD(DadosUltimaReducao)
            If iRET <> 1 Then
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            Else
                ' dt divide dia mes na de 2 digitos
                If ComBD = True Then
                    ' =================================================================================================================================================
                    DT_CRZcr = Left(Mid(DadosUltimaReducao, 1273, 6), 2) & "/" & Mid(Mid(DadosUltimaReducao, 1273, 6), 3, 2) & "/" & Right(Mid(DadosUltimaReducao, 1273, 6), 2)
                    totcro = Meio(DadosUltimaReducao, 9, 4)
                    RG_CRO = Meio(DadosUltimaReducao, 14, 4)
                Else
                    ' With ComBD False nothing is written to the database: the raw record,
                    ' trimmed, is handed back in SwedaRetornoTexto.
                    SwedaRetornoTexto = Trim(DadosUltimaReducao)
                    Return True
                End If
                ' The all-zero date "00/00/00" is accepted and the import continues; any other
                ' invalid date stops it with False.
                If IsDate(DT_CRZcr) = False Then
                    If DT_CRZcr = "00/00/00" Then
                    Else
                        MsgBox("A data retornada pelo ECF não é valida...", MsgBoxStyle.Critical, "ECF")
                        Exit Function
                    End If
                Else
                    iRET = 0
                End If
            End If

            ' From here each printer query runs only when the previous one returned 1. The message
            ' in each Else names the step whose result is being checked, which is the call one
            ' step earlier than the call written beside it.
            iRET = ECF_NumeroCaixa(strECF)

            If iRET = 1 Then
                iRET = ECF_NumeroSerieMFD(strSerieECF)
            Else
                MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            If iRET = 1 Then
                iRET = 0
            Else
                MsgBox("Erro ao ler o número de série do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' Looks up this printer number, serial and CRZ. A failed query returns False, and a
            ' found row leaves its CRZ in ComCLS.Retorno1, which is tested next.
            If Not ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & Converters.crtNumero(Val(strECF)) & " AND [Nº Serie ECF] = " & Converters.crtTexto(strSerieECF) & " AND [CRZ] = " & Converters.crtNumero(totcro), False, True, "CRZ") Then
                Return False
            End If

            iRET = 0

            ' An empty Retorno1 means this Z is new; otherwise it was already imported and the
            ' function returns True without writing.
            If Trim(ComCLS.Retorno1) = "" Then
                ' Marca, Modelo e Tipo de Impressora.
                iRET = ECF_MarcaModeloTipoImpressoraMFD(strMarca, strModelo, strTipo)
            Else
                ' 1 - Já importado esta Z ?
                Return True
            End If

            ' Numero de substituiçoes de proprietario

            If iRET = 1 Then
                ' N. SUBS. PROPRIETARIO
                iRET = ECF_NumeroSubstituicoesProprietario(strSubECF)
            Else
                MsgBox("Erro ao ler marca, modelo e tipo do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' Versão do firmware
            If iRET = 1 Then
                iRET = ECF_VersaoFirmwareMFD(strVersao)
            Else
                MsgBox("Erro ao ler número de substituições de proprietário do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' CNPJ , IE e IM
            If iRET = 1 Then
                iRET = ECF_CGC_IE(strIdent, strIM)
            Else
                MsgBox("Erro ao ler versão do firmware do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            If iRET = 1 Then
                iRET = ECF_DataHoraGravacaoUsuarioSWBasicoMFAdicional(strDtHrS, OPNF_CNF, strDecZ)
            Else
                MsgBox("Erro ao ler CNPJ/IE do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If


            ' letra de aliquotas
            If iRET = 1 Then
                iRET = ECF_RetornoAliquotas(strAliq)
            Else
                MsgBox("Erro ao ler data/hora gravação do software básico !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If


            If iRET = 1 Then
                strAliq = Trim(Replace(strAliq, vbNullChar, ""))
            Else
                MsgBox("Erro ao ler alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' ========================================================
            ' Gravação "Ano a Ano"
            ' ========================================================

            ' Inserir no banco de dados, os valores relativos as alíquotas.
            Dim c2 As Integer
            Dim p As Integer
            p = 1      ' Ponteiro do For anterior
            c2 = 1      ' Elemento da Letra de Aliquota


            ' The rate table is rebuilt from scratch on each import; a failed delete aborts before
            ' the arrays are reset.
            If DBUtil.QueryExecuteBD(ConnL, "DELETE FROM [ECF Aliquotas]", False, True, False) = False Then Return False     ' apaga aliquotas antigas


            ComCLS.ArrayZeraBase()
            ComCLS.ArrayZeraAliquota()
            For c2 = 1 To 16
                ' strAliq holds 16 entries of 4 digits with a 5-character stride. The first two
                ' digits become the integer part and the last two the decimals, so "1800" becomes
                ' "18,00". Every rate starts as taxed ("T") with its 1-based position as its
                ' index.
                ComCLS.Aliquota(c2).Valor = CDbl2(Left(Mid(strAliq, p, 4), 2)).ToString("00") & "," & CDbl2(Right(Mid(strAliq, p, 4), 2)).ToString("00")
                ComCLS.Aliquota(c2).Tipo = "T"
                ComCLS.Aliquota(c2).Indice = c2
                p = p + 5
            Next


            ' Aqui estão as 16 aliquotas mais a isento e nao tributado
            iRET = 0
            iRET = ECF_VerificaIndiceAliquotasIss(strISSMP)
            If iRET = 1 Then
                c2 = 1
                strISSMP = Trim(Replace(strISSMP, vbNullChar, ""))
            Else
                MsgBox("Erro ao ler indíces de alíquotas do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' Faz um loop para encontrar as aliquotas iss usadas.
            c2 = 1
            ' Each of the 16 rates is marked "S" when its index appears among the 2-digit entries
            ' of strISSMP (3-character stride) and stays "T" otherwise. With strISSMP = "03 05",
            ' rates 3 and 5 become "S"; an empty list leaves all rates taxed.
            Do
                p = 1
                While p <= Len(strISSMP.Trim)
                    If Converters.CDbl2(ComCLS.Aliquota(c2).Indice) <> Converters.CDbl2(Mid(strISSMP, p, 2)) Then
                        p = p + 3
                        ComCLS.Aliquota(c2).Tipo = "T"
                    Else
                        ComCLS.Aliquota(c2).Tipo = "S"
                        Exit While
                    End If
                End While
                c2 = c2 + 1
            Loop While c2 <= 16

            ' Fim - Faz um loop para encontrar as aliquotas iss usadas.
            ' Pode fazer o Loop sem Badulaque, porque aqui não foi usado o BookMark
            For c2 = 1 To 16
                ' Each rate is stored through the ECF_Aliquotas_Insert procedure, and the first
                ' failed insert returns False.
                If DBUtil.QueryExecuteBD(ConnL, "Execute ECF_Aliquotas_Insert " & Converters.crtNumero(ComCLS.Aliquota(c2).Indice) & "," & Converters.crtNumero(ComCLS.Aliquota(c2).Valor) & "," & Converters.crtTexto(ComCLS.Aliquota(c2).Tipo), False, True, False) = False Then
                    Return False
                Else
                    strNULO = Nullo
                End If
            Next

            ' p = posição no resultado de dadosNF
            p = 1
            ' Ponteiro para o loop do CalcIcms()
            c2 = 1

            c2 = 1
            For c2 = 1 To 16
                ' The 16 taxable bases are 14-character fields in the 224 characters starting at
                ' 335 (16 × 14), each passed through ComCLS.VirgulaColoca before being stored.
                ComCLS.CalculoBase(c2).Valor = ComCLS.VirgulaColoca(Mid(Mid(DadosUltimaReducao, 335, 224), p, 14))
                p = p + 14
            Next

            ' DAV_COO receives the net total through SwedaValorBrutoECF's ByRef parameter and is
            ' later passed in the insert. The computed gross replaces ValorBruto only when TemVB
            ' is False; otherwise the caller's value is kept.
            Dim ValorBrutoECF As String = SwedaValorBrutoECF(DadosUltimaReducao, TemVB, DAV_COO)
            If TemVB = False Then ValorBruto = ValorBrutoECF

            p = 1
            c2 = 1
            For c2 = 1 To 28
                ' strCNF sums 28 fields of 14 characters from the 392 characters at position 740
                ' (28 × 14).
                strCNF = Converters.CDbl2(strCNF) + Converters.CDbl2(ComCLS.VirgulaColoca(Mid(Mid(DadosUltimaReducao, 740, 392), p, 14)))
                p = p + 14
            Next

            ' Fecha a porta serial Sweda
            iRET = ECF_FechaPortaSerial()

            ' The version is regrouped as two-digit parts, so "010203" gives "01.02.03". The 12
            ' totals from 560 and the 5 from 1133 use a 15-character stride: a 14-character value
            ' plus one separator. CBool on the character at position 2 throws for a character it
            ' cannot convert, which ends in the Catch with False.
            If ComCLS.MapaResumoInsert(ConnL, False, DT_CRZcr, Trim(Mid(strSerieECF, 1, 20)), Trim(Replace(strDecZ, vbNullChar, "")), Trim(strTipo), Trim(strMarca), Trim(strModelo), Left(strVersao, 2) & "." & Mid(strVersao, 3, 2) & "." & Right(strVersao, 2), Trim(Replace(OPNF_CNF, vbNullChar, "")), strECF, strSubECF, totcro, Mid(DadosUltimaReducao, 14, 6), Mid(DadosUltimaReducao, 4, 4), hrEmissao, ValorBruto, ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 316, 18)), CBool(Mid(DadosUltimaReducao, 2, 1)), ComCLS.Aliquota(1).Valor, ComCLS.Aliquota(2).Valor, ComCLS.Aliquota(3).Valor, ComCLS.Aliquota(4).Valor, ComCLS.Aliquota(5).Valor, ComCLS.Aliquota(6).Valor, ComCLS.Aliquota(7).Valor, ComCLS.Aliquota(8).Valor, ComCLS.Aliquota(9).Valor, ComCLS.Aliquota(10).Valor, ComCLS.Aliquota(11).Valor, ComCLS.Aliquota(12).Valor, ComCLS.Aliquota(13).Valor, ComCLS.Aliquota(14).Valor, ComCLS.Aliquota(15).Valor, ComCLS.Aliquota(16).Valor, ComCLS.Aliquota(1).Tipo, ComCLS.Aliquota(2).Tipo, ComCLS.Aliquota(3).Tipo, ComCLS.Aliquota(4).Tipo, ComCLS.Aliquota(5).Tipo, ComCLS.Aliquota(6).Tipo, ComCLS.Aliquota(7).Tipo, ComCLS.Aliquota(8).Tipo, ComCLS.Aliquota(9).Tipo, ComCLS.Aliquota(10).Tipo, ComCLS.Aliquota(11).Tipo, ComCLS.Aliquota(12).Tipo, ComCLS.Aliquota(13).Tipo, ComCLS.Aliquota(14).Tipo, ComCLS.Aliquota(15).Tipo, ComCLS.Aliquota(16).Tipo, ComCLS.CalculoBase(1).Valor, ComCLS.CalculoBase(2).Valor, ComCLS.CalculoBase(3).Valor, ComCLS.CalculoBase(4).Valor, ComCLS.CalculoBase(5).Valor, ComCLS.CalculoBase(6).Valor, ComCLS.CalculoBase(7).Valor, ComCLS.CalculoBase(8).Valor, ComCLS.CalculoBase(9).Valor, ComCLS.CalculoBase(10).Valor, ComCLS.CalculoBase(11).Valor, ComCLS.CalculoBase(12).Valor, ComCLS.CalculoBase(13).Valor, ComCLS.CalculoBase(14).Valor, ComCLS.CalculoBase(15).Valor, ComCLS.CalculoBase(16).Valor, arzCaixa, arzLoja, ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 560, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 575, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 590, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 605, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 620, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 635, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 650, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 665, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 680, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 695, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 710, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 725, 14)), strCNF, ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 1133, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 1148, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 1163, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 1178, 14)), ComCLS.VirgulaColoca(Mid(DadosUltimaReducao, 1193, 14)), "S", Trim(Replace(strIdent, vbNullChar, "")), Trim(Replace(strIM, vbNullChar, "")), DAV_COO, True, False, 0, ModoBackGround, ComCLS.VerificaModeloECF, False) = False Then
                Return False
            End If

            ' On success the results are published through shared members: Retorno2 gets the
            ' serial, Retorno1 the reduction date (replacing the lookup result) and Retorno3 the
            ' value read by Meio at position 14.
            ComCLS.Retorno2 = Trim(Mid(strSerieECF, 1, 20))
            ComCLS.Retorno1 = DT_CRZcr
            ComCLS.Retorno3 = RG_CRO
            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function


    ''' <summary>
    ''' Sums the taxable bases of rates marked "S" in ComCLS.Aliquota, so it needs the table built
    ''' by SwedaRetornaUltimaZ. A blank record is fetched from the printer; because the parameter is
    ''' ByVal, the fetched record is not passed back to the caller.
    ''' </summary>
    Public Function EpsonValorISSECF(strDadosUltimaReducao As String) As String
        Dim strValorISS As String
        Dim p As Integer
        Dim c As Integer
        Dim ValorBruto As String    ' Valor Bruto  en dias

        Try

            ' Faz um Loop nas Aliquotas Utilizadas, somando todas as aliquotas de ISS
            If Trim(strDadosUltimaReducao) = "" Then

                strDadosUltimaReducao = Space(1278)

                iRET = 0
                iRET = ECF_DadosUltimaReducaoMFD(strDadosUltimaReducao)

                If iRET <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If
            End If
            p = 1
            ' p = posição no resultado de dadosNF
            c = 1
            For c = 1 To 16
                ' Ponteiro para o loop do CalcIcms()
                If ComCLS.Aliquota(c).Tipo = "S" Then
                    ' Commas are removed from the 308 characters at 335 before slicing, leaving
                    ' 14-character fields; slot c begins at (c-1)*14+1, so rate 3 reads characters
                    ' 29 to 42.
                    ValorBruto = CDbl2(ValorBruto) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 308), ",", ""), p, 14)))
                End If
                p = p + 14
            Next
            strValorISS = ValorBruto
        Catch ex As Exception
            ' Exceptions are logged with the record text instead of being shown. The caller then
            ' gets strValorISS as last assigned, which is Nothing if the loop did not finish; a
            ' failed read returns Nothing through Exit Function.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "RetornoUltimaZ: " & strDadosUltimaReducao, False)
        End Try
        Return strValorISS
    End Function

    ''' <summary>
    ''' Returns the gross total of a Z record and, through the ByRef retValorLiquido, its net total,
    ''' fetching the record from the printer when the argument is blank.
    ''' </summary>
    Public Function SwedaValorBrutoECF(strDadosUltimaReducao As String, ByVal TemVB As Boolean, Optional ByRef retValorLiquido As String = "") As String
        Dim p As Integer
        Dim c As Integer
        Dim ValorBruto As String    ' Valor Bruto  en dias
        Dim ValorLiquido As String    ' Valor Liquido en dias
        Try

            ' Faz um Loop nas Aliquotas Utilizadas, somando todas as aliquotas de ISS
            If Trim(strDadosUltimaReducao) = "" Then

                strDadosUltimaReducao = Space(1278)

                iRET = 0
                iRET = ECF_DadosUltimaReducaoMFD(strDadosUltimaReducao)

                If iRET <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If
            End If
            p = 1
            ' p = posição no resultado de dadosNF
            c = 1
            ' The net total counts the taxed rates 1 to 16 ("T") and always counts entries 17 to
            ' 22. With rate 1 "S" and rate 2 "T", slice 1 is left out of the net while slice 2 is
            ' counted.
            For c = 1 To 22
                ' Ponteiro para o loop do CalcIcms()
                If c > 16 OrElse ComCLS.Aliquota(c).Tipo = "T" Then
                    ValorLiquido = CDbl2(ValorLiquido) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), p, 14)))
                End If
                If TemVB = False Then
                    ' Gross adds all 22 entries of 14 characters from position 335 (22*14 = 308
                    ' once the separating commas are removed).
                    ' When TemVB is True this and the cancellation and discount total are skipped,
                    ' ValorBruto stays Nothing and Nothing is returned.
                    ValorBruto = CDbl2(ValorBruto) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), p, 14)))
                End If
                p = p + 14
            Next
            If TemVB = False Then
                'Cancelamentos e Descontos
                ValorBruto = CDbl2(ValorBruto) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 650, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 665, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 710, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 725, 14)))
            End If


            ' retValorLiquido is assigned only here, so after a failed read or an exception the
            ' caller's variable keeps its old value.
            retValorLiquido = ValorLiquido
            Return ValorBruto
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "RetornoUltimaZ: " & strDadosUltimaReducao, False)
        End Try
        Return Nothing
    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    ''' FAZ A LEITURA DO CMF DO COO 
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------
    Public Function SwedaRetornaZEspecifica(ByVal COO_Z As String) As Boolean
        ' Downloads the fiscal memory for a single COO, passed as both start and end, to a file.
        ' It then scans the file for three counters, which it stores in ClassesFiscais as CRO_ESP,
        ' CRZ_ESP and GT_ESP.
        Dim Retorno As Boolean = False    ' Retorno da Função
        Dim strSubECF As String     ' Número de Substituições de Proprietário do ECF

        frmClear(-1)
        strSubECF = Space(4)

        Try


            ' Apaga Download, caso exista
            If IO.File.Exists("C:\Sweda\Download.mfd") = True Then
                ' Old files are deleted first so the rename below does not collide with an
                ' existing file and a stale text file is not parsed.
                IO.File.Delete("C:\Sweda\Download.mfd")
            End If

            If IO.File.Exists("C:\Sweda\Download.txt") = True Then
                IO.File.Delete("C:\Sweda\Download.txt")
            End If

            ' Número de Substituições de Proprietário do ECF
            iRET = 0
            ' The owner substitution count is passed to the download; its return code is
            ' overwritten before being checked.
            iRET = ECF_NumeroSubstituicoesProprietario(strSubECF)

            iRET = 0
            iRET = ECF_DownloadMFD("C:\Sweda\Download.mfd", 2, COO_Z, COO_Z, Trim(strSubECF))

            If IO.File.Exists("C:\Sweda\Download.mfd") = True Then
                ' The file is renamed before the download's return code is examined.
                Rename("C:\Sweda\Download.mfd", "C:\Sweda\Download.txt")
            End If

            ' On a light error parsing still runs, jumping past the file existence check below;
            ' any other error returns False.
            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve = True Then
                    GoTo Ponto    ' TEM QUE SER GOTO PARA PODER CONTINUAR LENDO !!!!
                End If
                Return False
            End If

            ' A successful call that produced no file counts as success with nothing to read, and
            ' the ClassesFiscais fields are left unchanged.
            If IO.File.Exists("C:\Sweda\Download.txt") = False Then
                Return True
            End If

Ponto:

            Dim Dados As String = ""

            Dados = Util.File.le("C:\Sweda\Download.txt", True)

            ' Le o conteudo dos arquivos de download
            Dim sr As New StringReader(Dados)
            Dim s As String = sr.ReadLine

            Dim blh As Boolean = False
            Dim bld As Boolean = False
            Dim blm As Boolean = False

            Do Until s Is Nothing

                ' Each label is matched, upper-cased, in the line's leading characters, and its
                ' value starts two positions after the label, skipping one separator. The
                ' 32-character CRO label gives a value from column 34, the 22-character CRZ label
                ' from 24 and the 17-character total label from 19.
                If InStr(UCase(Mid(s, 1, 32)), "CONTADOR DE REINÍCIO DE OPERAÇÃO") > 0 Then
                    ClassesFiscais.CRO_ESP = Mid(s, 34, s.Length - 33).Trim
                    blh = True
                End If


                If InStr(UCase(Mid(s, 1, 22)), "CONTADOR DE REDUÇÕES Z") > 0 Then
                    ClassesFiscais.CRZ_ESP = Mid(s, 24, s.Length - 23).Trim
                    bld = True
                End If


                If InStr(UCase(Mid(s, 1, 17)), "TOTALIZADOR GERAL") > 0 Then
                    ClassesFiscais.GT_ESP = Mid(s, 19, s.Length - 18).Trim
                    blm = True
                End If
                ' Reading stops once all three have been found. Any value not found keeps its
                ' previous value, and the function still returns True.
                If blh And bld And blm Then
                    Exit Do
                End If
                s = sr.ReadLine
            Loop

            If Not sr Is Nothing Then
                sr.Close()
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function


End Module
