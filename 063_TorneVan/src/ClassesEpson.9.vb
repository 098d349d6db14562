' Reads fiscal printer (ECF) data through the EPSON_ library calls and parses the fixed-position,
' 1168-character "last Z reduction" buffer. EpsonRetornaUltimaZ is the main path. It reads that
' buffer and the printer and owner details, and checks [Mapa Resumo] for the reduction. If the
' reduction is not there, it rebuilds [ECF Aliquotas], fills ComCLS.Aliquota and
' ComCLS.CalculoBase, calls EpsonValorBrutoECF and saves everything through
' ComCLS.MapaResumoInsert. EpsonValorISSECF and EpsonValorBrutoECF can read their own buffer, but
' they classify slots by the ComCLS.Aliquota types already loaded, so they belong after that load.
' Results travel through shared state: iRET, EpsonRetornoTexto, EpsonRetornoErro, ErroLeve and
' ComCLS.Retorno1–3.
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports Util.Conversoes.Converters
Imports Util.BancoDados.CommandsTextSQL.CommandsText

Partial Module ClassesEpson

    ''' <summary>
    ''' Returns True in three cases: after handing back raw text when ComBD is False, when the
    ''' reduction is already recorded, or after a successful insert. Every other early exit returns
    ''' False. ConnR is used only for the existence lookup. ConnL receives the rate table and the
    ''' map row.
    ''' </summary>
    Public Function EpsonRetornaUltimaZ(ByVal arzCaixa As String, ByVal arzLoja As String, ByVal ConnR As String, ByVal ConnL As String, ByVal hrEmissao As String, ByVal ValorBruto As String, ByVal ComBD As Boolean, ByVal TemVB As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        EpsonRetornaUltimaZ = False
        frmClear(-1)
        Dim arzTexto2 As String, RStr As String, oArzFilial As String, oDataMov As String
        Dim retorno As String, arzRazaoSocial As String, arzIndex As String, Loop1 As Integer, arzTexto10 As String
        Dim arzTexto11 As String, arzTexto14 As String, arzTexto15 As String, arzTexto16 As String
        Dim arzTexto17 As String, arzTexto18 As String, arzTexto19 As String, arzTexto20 As String, arzTexto21 As String, arzTexto22 As String
        Dim arzTexto27 As String, arzTexto28 As String, arzTexto29 As String, arzTexto34 As String
        Dim arzTexto30 As String, arzTexto31 As String, arzTexto32 As String, arzTexto33 As String, arzCOOFinal As String
        Dim conta As Integer, sbRetn As String, TotalAntes As String
        Try
            ' Each buffer is pre-sized with spaces because the library calls fill fixed-length
            ' strings. At 1168 characters, sbRetn ends exactly at the date field read from 1160 to
            ' 1167.
            sbRetn = Space(1168)
            arzTexto15 = Space(5)
            oArzFilial = ""
            arzTexto32 = Space(108)
            arzTexto2 = Space(7)
            arzTexto11 = Space(79)
            arzRazaoSocial = Space(48)
            arzTexto16 = Space(15)
            arzTexto17 = Space(20)
            arzTexto29 = Space(7)
            arzTexto30 = Space(2)
            arzTexto31 = Space(9) 'DataHoraU
            TotalAntes = CStr(0)
            arzTexto10 = Space(15)
            arzTexto28 = Space(18)
            arzTexto34 = Space(20)
            arzTexto27 = Space(9) 'SWBasico
            arzTexto33 = Space(108)
            RStr = Space(48)
            arzCOOFinal = Space(6)
            iRET = 0
            iRET = EPSON_Obter_Dados_Ultima_RZ(sbRetn)

            If iRET <> 0 Then
                Call MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            If ComBD Then
                ' The date is built from day at 1160, month at 1162 and year at 1164. For example,
                ' "01052023" at 1160 becomes "01/05/2023".
                oDataMov = (Meio(sbRetn, 1160, 2)) & "/" & (Meio(sbRetn, 1162, 2)) & "/" & (Meio(sbRetn, 1164, 4))
                arzCOOFinal = Meio(sbRetn, 21, 6) 'COO Final
                arzIndex = Meio(sbRetn, 27, 6)  'Número da Redução Z
                ' Retorno3 carries the date even if a later step fails.
                ComCLS.Retorno3 = oDataMov
            Else
                ' Without ComBD nothing touches the database: the caller gets the whole trimmed
                ' buffer in EpsonRetornoTexto.
                EpsonRetornoTexto = Trim(sbRetn)
                EpsonRetornaUltimaZ = True
                Exit Function
            End If

            ' A zero or "?"-filled date makes the code fall back to the first eight characters of
            ' the buffer, in the same dd/mm/yyyy order.
            If oDataMov = "00/00/0000" Or oDataMov = "??/??/????" Then
                oDataMov = Meio(sbRetn, 1, 2) & "/" & Meio(sbRetn, 3, 2) & "/" & Meio(sbRetn, 5, 4)
            End If
            ' A placeholder date that survives the fallback is allowed through. Only other text
            ' that is not a date stops the run.
            If Not IsDate(oDataMov) Then
                If oDataMov = "00/00/0000" Or oDataMov = "??/??/????" Then
                Else
                    Call MsgBox("A data retornada pelo ECF não é valida...", vbCritical, "ECF")
                    Exit Function
                End If
            End If
            iRET = 0
            ' Obter o número do ECF
            iRET = EPSON_Obter_Numero_ECF_Loja(arzTexto2)
            If iRET = 0 Then
                ' Only the first three characters of the seven-character reply are kept as the ECF
                ' number.
                arzTexto2 = Trim(Meio(arzTexto2, 1, 3))
                iRET = EPSON_Obter_Dados_Impressora(arzTexto33)
            Else
                Call MsgBox("Erro ao ler o número do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If iRET = 0 Then
                ' The fields are 20 characters each, at offsets 1, 41, 61 and 81 of the
                ' 108-character reply. Characters 21 to 40 are not read.
                arzTexto32 = Trim(Meio(arzTexto33, 1, 20))        ' Numero serie
                arzTexto16 = Trim(Meio(arzTexto33, 41, 20))       ' Marca Impressora
                arzTexto17 = Trim(Meio(arzTexto33, 61, 20))       ' Modelo Impressora
                arzTexto29 = Trim(Meio(arzTexto33, 81, 20))       ' Versão Smar Card
            Else
                Call MsgBox("Erro ao obter dados do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            ' The lookup is keyed by ECF number, serial and reduction number. Val drops leading
            ' zeros, so "001" is matched as 1. A failed query aborts with False.
            If Not ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & C_numCampo(CStr(Val(arzTexto2)), False) & " AND [Nº Serie ECF] = " & C_strCampo(arzTexto32, False, 1, False) & " AND [CRZ] = " & crtNumero(arzIndex), False, True, "CRZ") Then
                EpsonRetornaUltimaZ = False
                Exit Function
            End If

            iRET = 0
            ' A non-blank Retorno1 after the lookup is treated as "already recorded". The function
            ' then returns True without reading owner data or writing anything.
            If Trim(ComCLS.Retorno1) = "" Then
                iRET = EPSON_Obter_Numero_Usuario(arzTexto30)
            Else
                ComCLS.Retorno3 = oDataMov
                EpsonRetornaUltimaZ = True
                Exit Function
            End If

            ' Obter o Numero de Substituições de proprietário no ECF
            If iRET = 0 Then
                iRET = EPSON_Obter_Dados_Usuario(RStr)

            Else
                Call MsgBox("Erro ao ler número de substituições de proprietário do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If iRET = 0 Then
                ' RStr holds the CNPJ in characters 1–18 and the IE in 19–33.
                arzTexto28 = Trim(Meio(RStr, 1, 18))   'Cnpj
                arzTexto10 = Trim(Meio(RStr, 19, 15))  'IE
                iRET = EPSON_Obter_Versao_SWBasico(arzTexto31, arzTexto27) 'Data/Hora gravação do software básico
            Else
                Call MsgBox("Erro ao ler CNPJ/IE do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If iRET <> 0 Then
                Call MsgBox("Erro ao ler data/hora gravação do software básico !", vbCritical, "ECF")
                Exit Function
            Else
                conta = 1
                Loop1 = 1

                ' The local rate table is emptied first, so after the inserts it holds only this
                ' reduction's rates.
                If Not QueryExecuteBD(ConnL, "DELETE FROM [ECF Aliquotas]", False, True, False) Then
                    EpsonRetornaUltimaZ = False
                    Exit Function
                End If

                ' The arrays are cleared so that slots past the rate count come out blank and get
                ' the defaults applied further down.
                ComCLS.ArrayZeraBase()
                ComCLS.ArrayZeraAliquota()
                ' The rate count comes from characters 1158–1159. The rate block starts at 258 and
                ' is 126 characters long, with 5 characters per rate: a type letter, then four
                ' digits. For example, "T1800" gives Tipo "T" and Valor "18,00".
                For Loop1 = 1 To Val(Meio(sbRetn, 1158, 2))
                    ComCLS.Aliquota(Loop1).Tipo = Meio(Meio(sbRetn, 258, 126), conta, 1)
                    ComCLS.Aliquota(Loop1).Valor = Left(Meio(Meio(sbRetn, 258, 126), conta + 1, 4), 2) & "," & Right(Meio(Meio(sbRetn, 258, 126), conta + 1, 4), 2)
                    ComCLS.Aliquota(Loop1).Indice = CStr(Loop1)
                    conta = conta + 5
                Next

                For Loop1 = 1 To Val(Meio(sbRetn, 1158, 2))
                    ' Each rate is written through the ECF_Aliquotas_Insert procedure as index,
                    ' value and type. The first failure ends the function with False.
                    If QueryExecuteBD(ConnL, "Execute ECF_Aliquotas_Insert " & crtNumero(ComCLS.Aliquota(Loop1).Indice) & "," & crtNumero(ComCLS.Aliquota(Loop1).Valor) & "," & crtTexto(ComCLS.Aliquota(Loop1).Tipo), False, True, False) Then
                        retorno = ""
                    Else
                        EpsonRetornaUltimaZ = False
                        Exit Function
                    End If

                Next

                ' Localizar totalizadores parciais
                conta = 1
                Loop1 = 1

                'Localiza Valores Bases
                For Loop1 = 1 To Val(Meio(sbRetn, 1158, 2))
                    ' The tax bases sit in the block at 384 (408 characters, 24 slots of 17) in
                    ' the same order as the rates, so base n belongs to rate n.
                    ComCLS.CalculoBase(Loop1).Valor = ComCLS.VirgulaColoca(Meio(Meio(sbRetn, 384, 408), conta, 17))
                    conta = conta + 17
                Next

                ' The six totals read here occupy the slots right after the last rate's base. With
                ' N rates the first starts at 1+17N; for nine rates that is 154, the fixed offset
                ' EpsonValorBrutoECF uses.
                arzTexto14 = Meio(Meio(sbRetn, 384, 408), conta, 17)
                arzTexto18 = Meio(Meio(sbRetn, 384, 408), conta + 17, 17)
                arzTexto19 = Meio(Meio(sbRetn, 384, 408), conta + 34, 17)
                arzTexto20 = Meio(Meio(sbRetn, 384, 408), conta + 51, 17)
                arzTexto21 = Meio(Meio(sbRetn, 384, 408), conta + 68, 17)
                arzTexto22 = Meio(Meio(sbRetn, 384, 408), conta + 85, 17)

                ' Blank slots among the first 16 get the defaults index n, "00,00", type "T" and
                ' base "0,00". This guarantees MapaResumoInsert receives 16 complete triples.
                ' Rates beyond 16 are never passed.
                For conta = 1 To 16 'Aliquotas Sem Valores
                    If Trim(ComCLS.Aliquota(conta).Indice) = "" Then
                        ComCLS.Aliquota(conta).Indice = CStr(conta)
                        ComCLS.Aliquota(conta).Valor = "00,00"
                        ComCLS.Aliquota(conta).Tipo = "T"
                        ComCLS.CalculoBase(conta).Valor = "0,00"
                    End If
                Next

                ' This call must stay after the rate loop, because it reads
                ' ComCLS.Aliquota(n).Tipo. It must also stay before the "?" replacement below, so
                ' it parses the raw buffer. Without TemVB it overwrites the ValorBruto argument with the
                ' gross figure, and it fills oArzFilial (ByRef) with the net figure.
                Dim ValorBrutoECF As String = EpsonValorBrutoECF(sbRetn, TemVB, oArzFilial)
                If Not TemVB Then ValorBruto = ValorBrutoECF

                conta = 1
                Loop1 = 1
                ' The "?" placeholders become "0" only after the gross figure has been computed
                ' from the raw buffer. Everything read below this point sees digits.
                sbRetn = Replace(sbRetn, "?", "0")

                ' The block at 818 is 340 characters: 20 slots of 17. Only the first 13 characters
                ' of each slot are summed. TotalAntes stays a String and is re-parsed with CDbl2
                ' on every pass.
                For Loop1 = 1 To 20
                    TotalAntes = Util.Conversoes.Converters.CDbl2(TotalAntes) + Util.Conversoes.Converters.CDbl2(ComCLS.VirgulaColoca(Meio(Meio(sbRetn, 818, 340), conta, 13)))
                    conta = conta + 17
                Next

                ' Strings filled by the library have Chr(0) stripped before saving. The COO comes
                ' from 21 and the reduction number from arzIndex. ValorBruto is either the
                ' caller's value or the computed gross, and oArzFilial carries the net figure.
                If Not ComCLS.MapaResumoInsert(ConnL, False, oDataMov, Trim(Meio(arzTexto32, 1, 20)), Trim(Replace(arzTexto15, Chr(0), "")), Trim(arzTexto29), Trim(arzTexto16), Trim(arzTexto17), Trim(Replace(arzTexto31, Chr(0), "")), ClassesZPM.ConverteTempo(Trim(Replace(arzTexto27, Chr(0), "")), ""), arzTexto2, Trim(Replace(arzTexto30, Chr(0), "")), arzIndex, Meio(sbRetn, 21, 6), Meio(sbRetn, 33, 6), hrEmissao, ValorBruto, ComCLS.VirgulaColoca(Meio(sbRetn, 87, 18)), False, ComCLS.Aliquota(1).Valor, ComCLS.Aliquota(2).Valor, ComCLS.Aliquota(3).Valor, ComCLS.Aliquota(4).Valor, ComCLS.Aliquota(5).Valor, ComCLS.Aliquota(6).Valor, ComCLS.Aliquota(7).Valor, ComCLS.Aliquota(8).Valor, ComCLS.Aliquota(9).Valor, ComCLS.Aliquota(10).Valor, ComCLS.Aliquota(11).Valor, ComCLS.Aliquota(12).Valor, ComCLS.Aliquota(13).Valor, ComCLS.Aliquota(14).Valor, ComCLS.Aliquota(15).Valor, ComCLS.Aliquota(16).Valor, ComCLS.Aliquota(1).Tipo, ComCLS.Aliquota(2).Tipo, ComCLS.Aliquota(3).Tipo, ComCLS.Aliquota(4).Tipo, ComCLS.Aliquota(5).Tipo, ComCLS.Aliquota(6).Tipo, ComCLS.Aliquota(7).Tipo, ComCLS.Aliquota(8).Tipo, ComCLS.Aliquota(9).Tipo, ComCLS.Aliquota(10).Tipo, ComCLS.Aliquota(11).Tipo, ComCLS.Aliquota(12).Tipo, ComCLS.Aliquota(13).Tipo, ComCLS.Aliquota(14).Tipo, ComCLS.Aliquota(15).Tipo, ComCLS.Aliquota(16).Tipo, ComCLS.CalculoBase(1).Valor, ComCLS.CalculoBase(2).Valor, ComCLS.CalculoBase(3).Valor, ComCLS.CalculoBase(4).Valor, ComCLS.CalculoBase(5).Valor, ComCLS.CalculoBase(6).Valor, ComCLS.CalculoBase(7).Valor, ComCLS.CalculoBase(8).Valor, ComCLS.CalculoBase(9).Valor, ComCLS.CalculoBase(10).Valor, ComCLS.CalculoBase(11).Valor, ComCLS.CalculoBase(12).Valor, ComCLS.CalculoBase(13).Valor, ComCLS.CalculoBase(14).Valor, ComCLS.CalculoBase(15).Valor, ComCLS.CalculoBase(16).Valor, arzCaixa, arzLoja, ComCLS.VirgulaColoca(arzTexto18), ComCLS.VirgulaColoca(arzTexto19), ComCLS.VirgulaColoca(arzTexto14), ComCLS.VirgulaColoca(arzTexto21), ComCLS.VirgulaColoca(arzTexto22), ComCLS.VirgulaColoca(arzTexto20), ComCLS.VirgulaColoca(Meio(sbRetn, 156, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 173, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 207, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 224, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 105, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 122, 17)), TotalAntes, ComCLS.VirgulaColoca(Meio(sbRetn, 818, 13)), ComCLS.VirgulaColoca(Meio(sbRetn, 835, 13)), ComCLS.VirgulaColoca(Meio(sbRetn, 139, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 190, 17)), ComCLS.VirgulaColoca(Meio(sbRetn, 241, 17)), "S", Trim(Replace(arzTexto28, Chr(0), "")), Trim(Replace(arzTexto10, Chr(0), "")), oArzFilial, True, False, 0, ModoBackGround, ComCLS.VerificaModeloECF(), False) Then
                    EpsonRetornaUltimaZ = False
                    Exit Function
                End If

                ' On success Retorno2 receives the printer serial, cut to 20 characters.
                ComCLS.Retorno2 = Trim(Meio(arzTexto32, 1, 20))
            End If
            ' On success Retorno1 and Retorno3 both hold the movement date.
            ComCLS.Retorno1 = oDataMov
            ComCLS.Retorno3 = oDataMov
        Catch ex As Exception
            ' An exception is logged and the function returns False, because its result was set to
            ' False at entry and only the explicit exits set True.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Exit Function
        End Try
        EpsonRetornaUltimaZ = True
    End Function

    ''' <summary>
    ''' Sums the bases of the rates typed "S" and returns the total as text. It relies on
    ''' ComCLS.Aliquota describing the same reduction; otherwise types and slots do not line up. It
    ''' returns Nothing if the printer read fails or an exception is logged.
    ''' </summary>
    Public Function EpsonValorISSECF(ByVal strDadosUltimaReducao As String) As String
        Dim conta As Integer, Loop1 As Integer, valor As String

        Try

            ' A blank buffer triggers a fresh read from the printer. The parameter is ByVal, so
            ' the caller's string stays blank.
            If Trim(strDadosUltimaReducao) = "" Then
                strDadosUltimaReducao = Space(1168)
                iRET = 0
                iRET = EPSON_Obter_Dados_Ultima_RZ(strDadosUltimaReducao)
                If iRET <> 0 Then
                    Call MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                    Exit Function
                End If
            End If

            conta = 1
            Loop1 = 1
            'Localiza Valores Bases
            For Loop1 = 1 To Val(Meio(strDadosUltimaReducao, 1158, 2))
                If ComCLS.Aliquota(Loop1).Tipo = "S" Then
                    valor = DARUMA32.CDbl2(valor) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(Meio(strDadosUltimaReducao, 384, 408), conta, 17)))
                End If
                ' The offset advances for every rate, not just "S" ones, so base slot n always
                ' pairs with rate n.
                conta = conta + 17
            Next

            EpsonValorISSECF = valor
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "RetornoUltimaZ: " & strDadosUltimaReducao, False)
        End Try
    End Function

    ''' <summary>
    ''' Returns the gross figure and hands the net figure back through retValorLiquido. The net
    ''' figure is the "T"-typed bases plus any non-zero total from the six fixed slots. The gross
    ''' figure adds those six totals to all rate bases and to four more buffer fields, but the rate
    ''' bases and the four fields are included only when TemVB is False.
    ''' </summary>
    Public Function EpsonValorBrutoECF(ByVal strDadosUltimaReducao As String, ByVal TemVB As Boolean, Optional ByRef retValorLiquido As String = "") As String
        Dim conta As Integer, Loop1 As Integer, valorTributadas As String, valorLiquido As String
        Dim arzTexto14 As String,
        arzTexto17 As String,
        arzTexto34 As String,
        arzTexto33 As String,
        arzTexto30 As String,
        arzTexto35 As String

        Try
            If Trim(strDadosUltimaReducao) = "" Then
                strDadosUltimaReducao = Space(1168)
                iRET = 0
                iRET = EPSON_Obter_Dados_Ultima_RZ(strDadosUltimaReducao)
                If iRET <> 0 Then
                    Call MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                    Exit Function
                End If
            End If

            ' Offset 154 is 9×17+1, the start of the tenth 17-character slot in the base block.
            conta = 154
            Loop1 = 154

            arzTexto14 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta, 17)
            arzTexto17 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta + 17, 17)
            arzTexto34 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta + 34, 17)
            arzTexto33 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta + 51, 17)
            arzTexto30 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta + 68, 17)
            arzTexto35 = Meio(Meio(strDadosUltimaReducao, 384, 408), conta + 85, 17)

            conta = 1
            Loop1 = 1
            'Localiza Valores Bases
            For Loop1 = 1 To Val(Meio(strDadosUltimaReducao, 1158, 2))
                ' Only bases whose rate is typed "T" count toward the net figure.
                If ComCLS.Aliquota(Loop1).Tipo = "T" Then
                    valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(Meio(strDadosUltimaReducao, 384, 408), conta, 17)))
                End If

                ' When TemVB is True the rate bases are skipped for the gross figure; only the six
                ' totals below reach it.
                If Not TemVB Then valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(Meio(strDadosUltimaReducao, 384, 408), conta, 17)))
                conta = conta + 17
            Next

            ' The zero test runs on the raw text, but the value added goes through VirgulaColoca.
            ' Each of the six totals feeds both the net and the gross figure.
            If DARUMA32.CDbl2(arzTexto14) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto14))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto14))
            End If
            If DARUMA32.CDbl2(arzTexto17) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto17))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto17))
            End If
            If DARUMA32.CDbl2(arzTexto34) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto34))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto34))
            End If
            If DARUMA32.CDbl2(arzTexto33) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto33))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto33))
            End If
            If DARUMA32.CDbl2(arzTexto30) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto30))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto30))
            End If
            If DARUMA32.CDbl2(arzTexto35) <> 0 Then
                valorLiquido = DARUMA32.CDbl2(valorLiquido) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto35))
                valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(arzTexto35))
            End If

            ' These four 17-character fields, at 156, 173, 105 and 122, are the same ones
            ' EpsonRetornaUltimaZ passes to MapaResumoInsert. They join the gross figure only
            ' without TemVB.
            If Not TemVB Then valorTributadas = DARUMA32.CDbl2(valorTributadas) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(strDadosUltimaReducao, 156, 17))) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(strDadosUltimaReducao, 173, 17))) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(strDadosUltimaReducao, 105, 17))) + DARUMA32.CDbl2(ComCLS.VirgulaColoca(Meio(strDadosUltimaReducao, 122, 17)))

            ' On an early exit or an exception, retValorLiquido is left as the caller passed it.
            retValorLiquido = valorLiquido
            EpsonValorBrutoECF = valorTributadas
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "RetornoUltimaZ: " & strDadosUltimaReducao, False)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the printer memory for a single COO into a text file and extracts three counters
    ''' into ClassesFiscais.CRO_ESP, CRZ_ESP and GT_ESP. A minor printer error or a missing output
    ''' file still returns True.
    ''' </summary>
    Public Function EpsonRetornaZEspecifica(ByVal COO_Z As String) As Boolean
        EpsonRetornaZEspecifica = False
        frmClear(-1)
        Dim BufferTXT As String, Linha As String, RST As System.IO.StringReader
        Dim CRO As Boolean, CRZ As Boolean, GT As Boolean

        Try
            ' The old output file is deleted first, so the existence check below reflects only
            ' this download.
            If System.IO.File.Exists("C:\Epson\Download_ESP.txt") Then
                System.IO.File.Delete("C:\Epson\Download_ESP.txt")
            End If

            iRET = 0
            ' Passing COO_Z as both the start and the end limits the download to one document.
            iRET = EPSON_Obter_Dados_MF_MFD(COO_Z, COO_Z, 2, 65535, 0, 0, "C:\Epson\Download")
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                ' ErroLeve is consulted only after EpsonRetornoECF has run and set
                ' EpsonRetornoErro.
                If ErroLeve Then
                    EpsonRetornaZEspecifica = True
                    Exit Function
                Else
                    EpsonRetornaZEspecifica = False
                    Exit Function
                End If
            End If

            ' With no output file the function returns True and the ClassesFiscais values are left
            ' unchanged.
            If Not System.IO.File.Exists("C:\Epson\Download_ESP.txt") Then
                EpsonRetornaZEspecifica = True
                Exit Function
            End If
            BufferTXT = ""
            BufferTXT = Util.File.le("C:\Epson\Download_ESP.txt", True)
            RST = New System.IO.StringReader(BufferTXT)
            Linha = RST.ReadLine
            CRO = False : CRZ = False : GT = False

            While Linha IsNot Nothing
                ' The labels are 32, 21 and 17 characters long. Each value is taken from just past
                ' its label: columns 34, 23 and 19, respectively.
                If InStr(UCase(Mid(Linha, 1, 32)), "CONTADOR DE REINICIO DE OPERAÇÃO") > 0 Then
                    ClassesFiscais.CRO_ESP = Mid(Linha, 34, Linha.Length - 33).Trim : CRO = True
                End If
                If InStr(UCase(Mid(Linha, 1, 22)), "CONTADOR DE REDUÇÃO Z") > 0 Then
                    ClassesFiscais.CRZ_ESP = Mid(Linha, 23, Linha.Length - 22).Trim : CRZ = True
                End If
                If InStr(UCase(Mid(Linha, 1, 17)), "TOTALIZADOR GERAL") > 0 Then
                    ClassesFiscais.GT_ESP = Mid(Linha, 19, Linha.Length - 18).Trim : GT = True
                End If
                ' Scanning stops once all three labels have been seen. Any label not found keeps
                ' the value it already held.
                If CRO And CRZ And GT Then
                    Exit While
                End If
                Linha = RST.ReadLine
            End While

            If RST IsNot Nothing Then RST.Close()

            EpsonRetornaZEspecifica = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' A wrapper over Mid in which Length 0 means "to the end". Mid itself would return "" for a
    ''' length of 0, and it clamps lengths that run past the end.
    ''' </summary>
    Public Function Meio(ByVal Target As String, ByVal Start As Integer, Optional ByVal Length As Integer = 0) As String
        Try
            If Length = 0 Then
                Meio = Mid(Target, Start, Target.Length)
            Else
                Meio = Mid(Target, Start, Length)
            End If
        Catch ex As Exception
            ' Errors such as a Start below 1 are logged and the function returns Nothing.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sends two application message lines to the printer. It returns True on success or a minor
    ''' error and False otherwise.
    ''' </summary>
    Public Function EpsonConfiguraAplicativoECF(ByVal aplTexto1 As String, ByVal aplTexto2 As String, ByVal Erro As Boolean) As Boolean
        EpsonConfiguraAplicativoECF = False
        frmClear(-1)

        Try
            iRET = 0

            ' Each text is cut to 42 characters; shorter texts pass through unchanged.
            Dim app1 = Meio(aplTexto1, 1, 42)
            Dim app2 = Meio(aplTexto2, 1, 42)

            iRET = EPSON_Config_Mensagem_Aplicacao_Auto(app1, app2)

            If iRET <> 0 Then
                ' With Erro False a failure returns False at once, without reading the printer's
                ' error.
                If Erro = True Then
                    EpsonRetornoErro = EpsonRetornoECF(True)
                Else
                    EpsonConfiguraAplicativoECF = False
                    Exit Function
                End If

                ' ErroLeve is checked only after EpsonRetornoECF has run; a minor error still
                ' counts as success.
                If ErroLeve Then
                    EpsonConfiguraAplicativoECF = True
                    Exit Function

                Else
                    EpsonConfiguraAplicativoECF = False
                    Exit Function
                End If
            End If

            EpsonConfiguraAplicativoECF = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Exit Function
        End Try

    End Function

End Module
