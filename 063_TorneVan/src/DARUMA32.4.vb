' Reads the last Z-reduction record and related registers from the fiscal printer (ECF) through
' rRetornarInformacao_ECF_Daruma, slices that fixed-width record by character offsets, and stores
' the result as a Mapa Resumo row plus the rows of an ECF Aliquotas table. DarumaRetornaUltimaZ
' drives the flow. It first loads the 16 tax-rate slots into ComCLS.Aliquota and only then calls
' DarumaValorBrutoECF, because both totalling functions choose fields by those slot types. Results
' travel mostly through shared state: iRet holds the last driver status, DarumaRetornoTexto the
' raw record, and ComCLS.Retorno1–3 the date, serial and CRO. DarumaRetornaZEspecifica instead
' generates an MFD mirror file for one COO and scrapes the CRO, CRZ and grand total from its text.
Imports System.IO
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil

Partial Module DARUMA32

    ''' <summary>
    ''' Returns True in three cases: after handing back the raw record when ComBD is False, after
    ''' the Mapa Resumo lookup yields a value, or after a successful insert. Every other path,
    ''' including driver failures, keeps the initial False.
    ''' </summary>
    Public Function DarumaRetornaUltimaZ(arzCaixa As String, arzLoja As String, ConnR As String, ConnL As String, hrEmissao As String, ValorBruto As String, ComBD As Boolean, TemVB As Boolean, SerieECF As String, NumeroECF As String, Optional ModoBackGround As Boolean = False) As Boolean

        DarumaRetornaUltimaZ = False

        Try
            frmClear(-1)

            Dim strDadosUltimaReducao As String

            ' The driver writes into this preallocated buffer, so 1164 spaces set the longest
            ' record it can fill; every later Mid offset indexes into this record.
            strDadosUltimaReducao = Space(1164)
            Dim strCRZUltimaReducao As String = ""
            ' ***************************************

            Dim strAliquotasECF As String = Space(150)

            Dim strModeloECF As String = Space(48)
            Dim strMarcaECF As String = Space(20)
            Dim strModeloECF_MD5 As String = Space(20)

            Dim strTipoECF As String = Space(7)
            Dim strECF_Habilitado As String = Space(4)
            Dim strNumSubsECF As String = Space(6)
            ' Used as a running total of twenty record fields further down, not read from the
            ' printer.
            Dim strNumMaxUsers As String = 0
            Dim strCOO As String = Space(18)
            Dim strCRZ As String = Space(18)
            Dim strData As String = Space(14)
            Dim strSubTotalDesc As String = Space(1)
            Dim strCRO As String = Space(6)
            Dim strLinhasBIG As String = Space(1)

            Dim strDataReducao As String
            Dim strValorLiquido As String

            iRet = 0

            iRet = rRetornarInformacao_ECF_Daruma("140", strDadosUltimaReducao)
            If iRet = 1 Then
                ' Spaces are trimmed and NUL characters removed before any offsets are taken, so
                ' the slicing below sees only printer data.
                strDadosUltimaReducao = Replace(Trim(strDadosUltimaReducao), Chr(0), "")
            Else
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If ComBD Then
                ' The first 8 characters are read as DDMMYYYY and rebuilt as DD/MM/YYYY for the
                ' date check and the insert.
                strDataReducao = Left(Mid(strDadosUltimaReducao, 1, 8), 2) & "/" & Mid(Mid(strDadosUltimaReducao, 1, 8), 3, 2) & "/" & Right(Mid(strDadosUltimaReducao, 1, 8), 4)
                ' The four characters at 927 serve as the CRZ key in the Mapa Resumo lookup, and
                ' the six at 935 hold the CRO returned to the caller.
                strValorLiquido = Mid(strDadosUltimaReducao, 927, 4)
                strCRO = Mid(strDadosUltimaReducao, 935, 6)
            Else
                ' With ComBD False nothing is parsed or written; the caller reads the whole
                ' trimmed record from DarumaRetornoTexto.
                DarumaRetornoTexto = Trim(strDadosUltimaReducao)
                Return True
            End If

            ' An all-zero date is let through, while any other unparseable date stops the call
            ' with False.
            If Not IsDate(strDataReducao) Then
                If strDataReducao = "00/00/0000" Then
                Else
                    MsgBox("A data retornada pelo ECF não é valida...", vbCritical, "ECF")
                    Exit Function
                End If
            End If

            iRet = 0

            ' When the terminal is offline the lookup is skipped, so the Retorno1 test below sees
            ' whatever ComCLS.Retorno1 already holds.
            If (Not FTPFlexivel.ComCLS.TerminalOffLine) Then
                If Not ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & C_numCampo(Val(NumeroECF)) & _
                                        " AND [Nº Serie ECF] = " & C_strCampo(SerieECF) & _
                                        " AND [CRZ] = " & crtNumero(strValorLiquido), False, True, "CRZ") Then Return False
                iRet = 0
            End If
            ' A blank Retorno1 sends the code on to read the printer and insert. Any value ends
            ' the call with True and the CRO in Retorno3, without writing anything.
            If Trim(ComCLS.Retorno1) = "" Then
                ' Each register read runs only if the previous one returned 1. Each Else therefore
                ' reports the failure of the read made in the step before it.
                iRet = rRetornarInformacao_ECF_Daruma("80", strMarcaECF)
            Else
                ComCLS.Retorno3 = strCRO
                Return True
            End If
            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("81", strModeloECF_MD5)
            Else
                MsgBox("Erro ao ler marca do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("79", strTipoECF)
            Else
                MsgBox("Erro ao ler modelo do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("94", strECF_Habilitado)
            Else
                MsgBox("Erro ao ler tipo do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("83", strNumSubsECF)
            Else
                MsgBox("Erro ao ler número de substituições de proprietário do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("90", strCRZ)
            Else
                MsgBox("Erro ao ler versão do firmware do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("91", strCOO)
            Else
                MsgBox("Erro ao ler versão do firmware do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("85", strData)
            Else
                MsgBox("Erro ao ler data/hora gravação do usuário do ECF !", vbCritical, "ECF")
                Exit Function
            End If


            If iRet = 1 Then
                iRet = rRetornarInformacao_ECF_Daruma("109", strLinhasBIG)
            Else
                MsgBox("Erro ao ler data/hora gravação do usuário do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                iRet = rLerAliquotas_ECF_Daruma(strAliquotasECF)
            Else
                MsgBox("Erro ao ler parâmetro de incidência de desconto sobre item sujeito ao ISS !", vbCritical, "ECF")
                Exit Function
            End If

            If iRet = 1 Then
                ' NULs are removed from the rate buffer before it is sliced into 6-character
                ' slots.
                strAliquotasECF = Replace(Trim(strAliquotasECF), Chr(0), "")
            Else
                MsgBox("Erro ao ler alíquotas do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            Dim i As Int32 = 1
            Dim j As Int32 = 1

            Dim ICMSImprime_Indice As Double
            Dim ICMSImprime_Valor As Double

            ' The local table is emptied before the 16 rows are reinserted. An insert failure
            ' exits with False and leaves the rows already written.
            If Not QueryExecuteBD(ConnL, "DELETE FROM [ECF Aliquotas]", False, True, False) Then Exit Function

            ComCLS.ArrayZeraBase()
            ComCLS.ArrayZeraAliquota()

            ' Each slot takes 6 characters: a type letter at i, then four digits whose first two
            ' are the integer part and last two the decimals; the stride skips the sixth
            ' character. For example, slot 2 starts at i = 7, and "T1800" there gives Tipo "T" and
            ' Valor "18,00".
            For j = 1 To 16
                With ComCLS.Aliquota(j)
                    ICMSImprime_Indice = CDbl2(Left(Mid(strAliquotasECF, i + 1, 4), 2))
                    ICMSImprime_Valor = CDbl2(Right(Mid(strAliquotasECF, i + 1, 4), 2))
                    .Valor = ICMSImprime_Indice.ToString("00") & "," & ICMSImprime_Valor.ToString("00")

                End With
                ComCLS.Aliquota(j).Tipo = Mid(strAliquotasECF, i, 1)
                ComCLS.Aliquota(j).Indice = j
                i = i + 6
            Next

            For j = 1 To 16
                If QueryExecuteBD(ConnL, "Execute ECF_Aliquotas_Insert " & _
                                         C_numCampo(ComCLS.Aliquota(j).Indice) & "," & _
                                         C_numCampo(ComCLS.Aliquota(j).Valor) & "," & _
                                         C_strCampo(ComCLS.Aliquota(j).Tipo), False, True, False) Then
                    Nullo = Nullo
                Else
                    Exit Function
                End If
            Next

            i = 1
            j = 1
            For j = 1 To 16
                ' Sixteen 14-character base values fill positions 129–352 of the record (16 × 14 =
                ' 224); base j starts at 129 + 14 × (j − 1).
                ComCLS.CalculoBase(j).Valor = ComCLS.VirgulaColoca(Mid(Mid(strDadosUltimaReducao, 129, 224), i, 14))
                i = i + 14
            Next

            ' This must run after ComCLS.Aliquota is filled, since the function selects fields by
            ' slot type. strCRZUltimaReducao comes back holding its Valor_Liquido sum and is
            ' passed on to the insert.
            Dim ValorBrutoECF As String = DarumaValorBrutoECF(strDadosUltimaReducao, TemVB, strCRZUltimaReducao)
            If TemVB = False Then ValorBruto = ValorBrutoECF

            i = 1
            j = 1
            For j = 1 To 20
                ' Adds the twenty 14-character fields at positions 521–800 (20 × 14 = 280) into
                ' one total.
                strNumMaxUsers = CDbl2(strNumMaxUsers) + CDbl2(ComCLS.VirgulaColoca(Mid(Mid(strDadosUltimaReducao, 521, 280), i, 14)))
                i = i + 14
            Next

            ' Register 109 becomes an S/N flag. A blank or non-boolean value yields N, because
            ' CBool2 then returns False.
            If CBool2(strLinhasBIG) Then
                strLinhasBIG = "S"
            Else
                strLinhasBIG = "N"
            End If

            ' Runs before the database insert; no printer call follows it in this method.
            eFecharSerial_Daruma()

            ' Register 83's six characters are shown as XX.XX.XX. Register 85's 14 characters are
            ' split 2/2/4 with slashes and 2:2:2 with colons into a date-time text, and the serial
            ' is cut to 20 characters.
            If Not ComCLS.MapaResumoInsert(ConnL, False, strDataReducao, Trim(Mid(SerieECF, 1, 20)), Trim(Replace(strSubTotalDesc, Chr(0), "")),
                                            Trim(strTipoECF), Trim(strMarcaECF), Trim(strModeloECF_MD5),
                                             Left(strNumSubsECF, 2) & "." & Mid(strNumSubsECF, 3, 2) & "." & Right(strNumSubsECF, 2),
                                            Mid(Mid(strData, 1, 14), 1, 2) & "/" & Mid(Mid(strData, 1, 14), 3, 2) & "/" & Mid(Mid(strData, 1, 14), 5, 4) & Space(1) & Mid(Mid(strData, 1, 14), 9, 2) & ":" & Mid(Mid(strData, 1, 14), 11, 2) & ":" & Mid(Mid(strData, 1, 14), 13, 2),
                                             NumeroECF, strECF_Habilitado, strValorLiquido, Mid(strDadosUltimaReducao, 935, 6), Mid(strDadosUltimaReducao, 923, 4),
                                            hrEmissao, ValorBruto, ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 9, 18)), False,
                                            ComCLS.Aliquota(1).Valor, ComCLS.Aliquota(2).Valor, ComCLS.Aliquota(3).Valor, ComCLS.Aliquota(4).Valor, ComCLS.Aliquota(5).Valor, ComCLS.Aliquota(6).Valor, ComCLS.Aliquota(7).Valor, ComCLS.Aliquota(8).Valor, ComCLS.Aliquota(9).Valor, ComCLS.Aliquota(10).Valor, ComCLS.Aliquota(11).Valor, ComCLS.Aliquota(12).Valor, ComCLS.Aliquota(13).Valor, ComCLS.Aliquota(14).Valor, ComCLS.Aliquota(15).Valor, ComCLS.Aliquota(16).Valor,
                                            ComCLS.Aliquota(1).Tipo, ComCLS.Aliquota(2).Tipo, ComCLS.Aliquota(3).Tipo, ComCLS.Aliquota(4).Tipo, ComCLS.Aliquota(5).Tipo, ComCLS.Aliquota(6).Tipo, ComCLS.Aliquota(7).Tipo, ComCLS.Aliquota(8).Tipo, ComCLS.Aliquota(9).Tipo, ComCLS.Aliquota(10).Tipo, ComCLS.Aliquota(11).Tipo, ComCLS.Aliquota(12).Tipo, ComCLS.Aliquota(13).Tipo, ComCLS.Aliquota(14).Tipo, ComCLS.Aliquota(15).Tipo, ComCLS.Aliquota(16).Tipo,
                                            ComCLS.CalculoBase(1).Valor, ComCLS.CalculoBase(2).Valor, ComCLS.CalculoBase(3).Valor, ComCLS.CalculoBase(4).Valor, ComCLS.CalculoBase(5).Valor, ComCLS.CalculoBase(6).Valor, ComCLS.CalculoBase(7).Valor, ComCLS.CalculoBase(8).Valor, ComCLS.CalculoBase(9).Valor, ComCLS.CalculoBase(10).Valor, ComCLS.CalculoBase(11).Valor, ComCLS.CalculoBase(12).Valor, ComCLS.CalculoBase(13).Valor, ComCLS.CalculoBase(14).Valor, ComCLS.CalculoBase(15).Valor, ComCLS.CalculoBase(16).Valor,
                                            arzCaixa, arzLoja,
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 381, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 409, 14)),
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 353, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 465, 14)),
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 493, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 437, 14)),
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 45, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 59, 14)),
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 101, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 115, 14)),
                                            ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 73, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 87, 14)),
                                            strNumMaxUsers, 0, 0, ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 815, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 801, 14)), ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 829, 14)),
                                            strLinhasBIG, Trim(Replace(strCRZ, Chr(0), "")), Trim(Replace(strCOO, Chr(0), "")),
                                            strCRZUltimaReducao, True, False, 0, ModoBackGround, ComCLS.VerificaModeloECF, False) Then Return False
            ' Retorno1–3 carry the reduction date, the 20-character serial and the CRO back to the
            ' caller.
            ComCLS.Retorno2 = Trim(Mid(SerieECF, 1, 20))
            ComCLS.Retorno1 = strDataReducao
            ComCLS.Retorno3 = strCRO

            Return True
        Catch ex As Exception
            ' Any exception is logged and the function returns its initial False.
            ComCLS.cErro.GravaLogErro(ex, , "", True)
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Totals the fields of slots whose ComCLS.Aliquota type is "S", so the slots must already be
    ''' loaded. A blank record triggers a fresh read of register 140. On a read failure, or when no
    ''' slot is "S", the result is Nothing.
    ''' </summary>
    Public Function DarumaValorISSECF(strDadosUltimaReducao As String) As String

        Try
            If Trim(strDadosUltimaReducao) = "" Then
                strDadosUltimaReducao = Space(1164)
                iRet = 0
                iRet = rRetornarInformacao_ECF_Daruma("140", strDadosUltimaReducao)
                If iRet = 1 Then
                Else
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                    Exit Function
                End If
            End If

            Dim w As Int32 = 1
            Dim j As Int32 = 1


            Dim intValor As String

            For j = 1 To 16
                If ComCLS.Aliquota(j).Tipo = "S" Then
                    ' Commas are removed from positions 129–520 before slicing, so w counts
                    ' characters of the comma-free text; slot j reads 14 characters from 1 + 14 ×
                    ' (j − 1).
                    intValor = CDbl2(intValor) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 129, 392), ",", ""), w, 14)))
                End If

                w = w + 14
            Next

            Return intValor

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, , "RetornoUltimaZ: " & strDadosUltimaReducao, False)
            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' Builds two sums over the 28 fields at positions 129–520. Valor_Liquido takes slots 1–16 of
    ''' type "T" plus every field 17–28 and is returned through retValorLiquido. The gross total is
    ''' built only when TemVB is False and adds all 28 fields plus the four at 45, 59, 73 and 87;
    ''' with TemVB True the returned value stays Nothing.
    ''' </summary>
    Public Function DarumaValorBrutoECF(strDadosUltimaReducao As String, TemVB As Boolean, Optional ByRef retValorLiquido As String = "") As String

        Try
            If Trim(strDadosUltimaReducao) = "" Then
                strDadosUltimaReducao = Space(1164)
                iRet = 0
                iRet = rRetornarInformacao_ECF_Daruma("140", strDadosUltimaReducao)
                If iRet = 1 Then
                Else
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                    Exit Function
                End If
            End If

            Dim w As Int32 = 1
            Dim j As Int32 = 1


            Dim intValor As String
            Dim Valor_Liquido As String

            For j = 1 To 28
                ' The empty Then branch skips slots 1–16 that are not "T". For j above 16, AndAlso
                ' stops before Aliquota is indexed, so those fields always fall to the Else.
                If j <= 16 AndAlso ComCLS.Aliquota(j).Tipo <> "T" Then
                Else
                    Valor_Liquido = CDbl2(Valor_Liquido) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 129, 392), ",", ""), w, 14)))
                End If

                If Not TemVB Then
                    intValor = CDbl2(intValor) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 129, 392), ",", ""), w, 14)))
                End If
                w = w + 14
            Next

            ' These four extra fields join the gross total only, never Valor_Liquido.
            If Not TemVB Then intValor = CDbl2(intValor) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 45, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 59, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 73, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 87, 14)))

            retValorLiquido = Valor_Liquido

            Return intValor
        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, , "RetornoUltimaZ: " & strDadosUltimaReducao, False)
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Nothing or blank text gives False. Otherwise CBool converts the text, and a conversion
    ''' exception shows its message and returns the default False.
    ''' </summary>
    Public Function CBool2(ByVal Texto As String) As Boolean
        Try
            If Texto = Nothing Then
                Return False
            End If

            If Texto.Trim = "" Then
                Return False
            End If

            Return CBool(Texto)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Produces a mirror file for the single COO passed as both bounds and copies the CRO, CRZ and
    ''' grand-total text into ClassesFiscais.CRO_ESP, CRZ_ESP and GT_ESP. True is returned even when
    ''' some labels are missing, and those fields are then left untouched.
    ''' </summary>
    Public Function DarumaRetornaZEspecifica(COO_Z As String) As Boolean

        DarumaRetornaZEspecifica = False

        frmClear(-1)

        Try
            Dim strLeArquivoComando As String
            Dim strArquivoSaidaMapa As String = GetDarumaFilePath("Espelho_MFD.txt")

            ' The COO check must succeed first; otherwise the call returns False without
            ' generating anything.
            If Not DarumaChecaCOOECF(True) Then Return False

            If (C_dblCampo(DarumaRetornoTexto) > C_dblCampo(COO_Z)) AndAlso (C_dblCampo(DarumaRetornoTexto) <= C_dblCampo(COO_Z)) Then
                COO_Z = C_dblCampo(DarumaRetornoTexto) - 1
            End If

            ' remove o arquivo temporario, caso o mesmo exista, para nao confundir versões anteriores
            If File.Exists(strArquivoSaidaMapa) Then File.Delete(strArquivoSaidaMapa)

            iRet = 0
            ' A status other than 1 continues only when ErroLeve is set after DarumaRetornoECF. A
            ' status of 1 with no file written counts as success with nothing to parse.
            iRet = rGerarEspelhoMFD_ECF_Daruma("MFD", COO_Z, COO_Z)

            If iRet = 1 Then
                If Not File.Exists(strArquivoSaidaMapa) Then
                    Return True
                End If
            Else
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                Else
                    Return False
                End If
            End If


            strLeArquivoComando = ""
            strLeArquivoComando = Util.File.le(strArquivoSaidaMapa, True)

            Dim linha As String
            Dim objStreamReader_Zcomp As New System.IO.StringReader(strLeArquivoComando)
            linha = objStreamReader_Zcomp.ReadLine()

            Dim CREnc As Boolean = False
            Dim CRZEnc As Boolean = False
            Dim GrTEnc As Boolean = False

            While Not (linha Is Nothing)

                ' Each value starts two characters after its label, skipping one separator. For
                ' example, the 32-character CRO label leaves the value running from position 34 to
                ' the end of the line.
                If InStr(UCase(Mid(linha, 1, 32)), "CONTADOR DE REINÍCIO DE OPERAÇÃO") > 0 Then
                    ClassesFiscais.CRO_ESP = Mid(linha, 34, linha.Length - 33).Trim
                    CREnc = True
                End If

                If InStr(UCase(Mid(linha, 1, 22)), "CONTADOR DE REDUÇÕES Z") > 0 Then
                    ClassesFiscais.CRZ_ESP = Mid(linha, 24, linha.Length - 23).Trim
                    CRZEnc = True
                End If

                If InStr(UCase(Mid(linha, 1, 17)), "TOTALIZADOR GERAL") > 0 Then
                    ClassesFiscais.GT_ESP = Mid(linha, 19, linha.Length - 18).Trim
                    GrTEnc = True
                End If
                ' Scanning stops once all three labels have been seen, so a later line carrying
                ' the same label cannot overwrite the first match.
                If CREnc And CRZEnc And GrTEnc Then
                    Exit While
                End If
                linha = objStreamReader_Zcomp.ReadLine()
            End While

            If Not objStreamReader_Zcomp Is Nothing Then
                objStreamReader_Zcomp.Close()
            End If

            Return True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Clears the form and then returns False in every case, because no return value is assigned
    ''' and the exception handler is empty.
    ''' </summary>
    Public Function DarumaRelatorio60MECF() As Boolean

        Try
            frmClear(-1)

        Catch ex As Exception

        End Try

    End Function


End Module
