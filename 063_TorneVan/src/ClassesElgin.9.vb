Imports ClassesMisterChefNet
Imports Util.Conversoes.Converters

''' <summary>
''' The Elgin routines ClassesFiscais and the other Elgin pieces call, written as their Bematech
''' counterparts on the Elgin driver (the same commands and answer layouts).
''' </summary>
Partial Public Class ClassesElgin

    Function ElginVerificaRelatorioGerencialECF(ByVal sRel As String, ByVal RG As String, ByRef NewCad As Boolean) As Boolean
        ElginVerificaRelatorioGerencialECF = False
        Try
            Dim Inst As Integer = InStr(UCase(sRel), UCase(RG))
            If Inst = 0 Then
                Dim x As Integer = 0
                Do While x <= 30
                    If Trim(Mid(sRel, (x * 22) + 5, 15)) = "" Then
                        iRET = Elgin_NomeiaRelatorioGerencialMFD(CStr(x + 1), Mid(RG, 1, 17))
                        If iRET <> 1 Then
                            ElginRetornoErro = ElginRetornoECF(True, True)
                            If Not ErroLeve Then Exit Try
                        End If
                        Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr(x + 1), "c:\ms\sellerionet\PDV\ECF.ini")
                        NewCad = True
                        Exit Do
                    End If
                    x += 1
                Loop
            Else
                If Not Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr((Inst - 5) / 22 + 1), "c:\ms\sellerionet\PDV\ECF.ini") Then Exit Try
            End If
            ElginVerificaRelatorioGerencialECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the last Z (when strDadosUltimaReducao is blank, which is then filled) and sums the
    ''' taxed totals (liquid) and, without TemVB, the gross sale.
    ''' </summary>
    Public Function ElginValorBrutoECF(ByRef strDadosUltimaReducao As String, ByVal TemVB As Boolean, Optional ByRef retValorLiquido As String = "", Optional ByRef retValorBruto As String = "") As String
        ElginValorBrutoECF = ""
        Try
            Dim vBrutoDF As String = ""
            Dim vLiquido As String = ""
            Dim inicio As Integer = 1
            If Trim(strDadosUltimaReducao) = "" Then
                strDadosUltimaReducao = Space(1278)
                iRET = Elgin_DadosUltimaReducaoMFD(strDadosUltimaReducao)
                If iRET <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If
            End If
            For X As Integer = 1 To 22
                If X > 16 OrElse ComCLS.Aliquota(X).Tipo = "T" Then
                    vLiquido = CDbl2(vLiquido) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), inicio, 14)))
                End If
                If Not TemVB Then
                    vBrutoDF = CDbl2(vBrutoDF) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), inicio, 14)))
                End If
                inicio = inicio + 14
            Next
            If Not TemVB Then
                vBrutoDF = CDbl2(vBrutoDF) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 650, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 665, 14))) +
                           CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 710, 14))) + CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 725, 14)))
            End If
            retValorLiquido = vLiquido
            retValorBruto = vBrutoDF
            ElginValorBrutoECF = vBrutoDF
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "RetornoUltimaZ: " & strDadosUltimaReducao, False)
        End Try
    End Function

    ''' <summary>
    ''' Reads the last Z from the printer and, with ComBD, stores it in [Mapa Resumo] (and the
    ''' rates in [ECF Aliquotas]); Retorno1 = the Z date, Retorno2 = serial, Retorno3 = CRO.
    ''' </summary>
    Public Function ElginRetornaUltimaZ(ByVal arzCaixa As String, ByVal arzLoja As String, ByVal ConnR As String, ByVal ConnL As String, ByVal hrEmissao As String, ByVal ValorBruto As String, ByVal ComBD As Boolean, ByVal TemVB As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ElginRetornaUltimaZ = False
        Try
            Dim Bema As ClassesBematech = Singleton(Of ClassesBematech).Instance()
            Dim strValorBruto As String = Space(1279)
            Dim Marca As String = Space(16), Modelo As String = Space(21), Tipo As String = Space(8)
            Dim Subst As String = Space(5), firmware As String = Space(7), cnpj As String = Space(21), ie As String = Space(20)
            Dim DataSW As String = Space(21), HoraSW As String = Space(21)
            Dim AliqECF As String = Space(80), idxAliq As String = Space(49)
            Dim ValAcDec As String = ""
            Dim reducao As String = "0"
            Dim pathRZ As String = "C:\Ms\Misterchefnet\PAF\RZ\"
            Dim SerieECF As String = Config.ConfigSerieECF
            Dim NumeroECF As String = Config.Config_Perifericos_Numero_ECF

            iRET = Elgin_DadosUltimaReducaoMFD(strValorBruto)
            If iRET <> 1 Then
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            Dim dataDoECF As String = Bema.ConverteTempo(ClassesEpson.Meio(strValorBruto, 1273, 6))
            If Not IsDate(dataDoECF) Then dataDoECF = Bema.ConverteTempo(ClassesEpson.Meio(strValorBruto, 1271, 6))
            If Not IsDate(dataDoECF) Then dataDoECF = Now.ToString("dd/MM/yy")
            Dim crz As String = ClassesEpson.Meio(strValorBruto, 9, 4)
            Dim cro As String = ClassesEpson.Meio(strValorBruto, 14, 6)

            If Not ComBD Then
                ElginRetornoTexto = Trim(strValorBruto)
                ElginRetornaUltimaZ = True
                Exit Function
            End If
            ' The same Z read again adds no second summary row.
            If ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & C_numCampo(Val(NumeroECF), False) &
                " AND [Nº Serie ECF] = " & C_strCampo(SerieECF, False, 1, False) & " AND [CRZ] = " & crtNumero(crz), False, False, "CRZ") Then
                ElginRetornaUltimaZ = True
                ComCLS.Retorno3 = cro
                Exit Function
            End If
            If Not System.IO.Directory.Exists(pathRZ) Then System.IO.Directory.CreateDirectory(pathRZ)
            Util.FileIO.Grava_Arquivo_Texto(pathRZ & "RZ" & crz, strValorBruto)

            If Elgin_MarcaModeloTipoImpressoraMFD(Marca, Modelo, Tipo) <> 1 Then
                MsgBox("Erro ao ler marca, modelo e tipo do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If Elgin_NumeroSubstituicoesProprietario(Subst) <> 1 Then
                MsgBox("Erro ao ler número de substituições de proprietário do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If Elgin_VersaoFirmware(firmware) <> 1 Then
                MsgBox("Erro ao ler versão do firmware do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If Elgin_CGC_IE(cnpj, ie) <> 1 Then
                MsgBox("Erro ao ler CNPJ/IE do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            If Elgin_DataHoraSoftwareBasico(DataSW, HoraSW) <> 1 Then
                MsgBox("Erro ao ler data/hora gravação do software básico !", vbCritical, "ECF")
                Exit Function
            End If
            If Elgin_RetornoAliquotas(AliqECF) <> 1 Or Elgin_VerificaIndiceAliquotasIss(idxAliq) <> 1 Then
                MsgBox("Erro ao ler alíquotas do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            AliqECF = Trim(Replace(AliqECF, Chr(0), ""))
            idxAliq = Trim(Replace(idxAliq, Chr(0), ""))

            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, "DELETE FROM [ECF Aliquotas]", False, True, False) Then Exit Function
            ComCLS.ArrayZeraBase()
            ComCLS.ArrayZeraAliquota()
            Dim idxStr As Integer = 1
            For i As Integer = 1 To 16
                ComCLS.Aliquota(i).Valor = Left(Mid(AliqECF, idxStr, 4), 2) & "," & Right(Mid(AliqECF, idxStr, 4), 2)
                ComCLS.Aliquota(i).Indice = CStr(i)
                ComCLS.Aliquota(i).Tipo = If(InStr("," & idxAliq & ",", "," & i.ToString("00") & ",") > 0, "S", "T")
                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, "Execute ECF_Aliquotas_Insert " & C_numCampo(ComCLS.Aliquota(i).Indice, False) & "," & C_numCampo(ComCLS.Aliquota(i).Valor, False) & "," & C_strCampo(ComCLS.Aliquota(i).Tipo, False, 1, False), False, True, False) Then Exit Function
                ComCLS.CalculoBase(i).Valor = ComCLS.VirgulaColoca(ComCLS.SomenteNumeros(Mid(Mid(strValorBruto, 335, 224), (i - 1) * 14 + 1, 14)))
                idxStr += 5
            Next
            Dim ValorBrutoECF As String = ElginValorBrutoECF(strValorBruto, TemVB, ValAcDec)
            If Not TemVB Then ValorBruto = ValorBrutoECF
            For i As Integer = 0 To 27
                reducao = CDbl2(reducao) + CDbl2(ComCLS.VirgulaColoca(Mid(Mid(strValorBruto, 740, 392), i * 14 + 1, 14)))
            Next
            Dim A = ComCLS.Aliquota, B = ComCLS.CalculoBase
            Dim V = Function(p As Integer) ComCLS.VirgulaColoca(Mid(strValorBruto, p, 14))
            If Not ComCLS.MapaResumoInsert(ConnL, False, dataDoECF, Trim(Mid(SerieECF, 1, 20)), "", Bema.CampoIsNull(Trim(Tipo), "ECF-IF"), Bema.CampoIsNull(Trim(Marca), "ELGIN"), Bema.CampoIsNull(Trim(Modelo), "ELGIN LOGGER"), Bema.ConverteFimware(Trim(Replace(firmware, Chr(0), ""))), Trim(DataSW) & " " & Trim(HoraSW), NumeroECF, Subst, crz, Mid(strValorBruto, 14, 6), ClassesEpson.Meio(strValorBruto, 4, 4), hrEmissao, ValorBruto, ComCLS.VirgulaColoca(Mid(strValorBruto, 316, 18)), Mid(strValorBruto, 2, 1),
                    A(1).Valor, A(2).Valor, A(3).Valor, A(4).Valor, A(5).Valor, A(6).Valor, A(7).Valor, A(8).Valor, A(9).Valor, A(10).Valor, A(11).Valor, A(12).Valor, A(13).Valor, A(14).Valor, A(15).Valor, A(16).Valor,
                    A(1).Tipo, A(2).Tipo, A(3).Tipo, A(4).Tipo, A(5).Tipo, A(6).Tipo, A(7).Tipo, A(8).Tipo, A(9).Tipo, A(10).Tipo, A(11).Tipo, A(12).Tipo, A(13).Tipo, A(14).Tipo, A(15).Tipo, A(16).Tipo,
                    B(1).Valor, B(2).Valor, B(3).Valor, B(4).Valor, B(5).Valor, B(6).Valor, B(7).Valor, B(8).Valor, B(9).Valor, B(10).Valor, B(11).Valor, B(12).Valor, B(13).Valor, B(14).Valor, B(15).Valor, B(16).Valor,
                    arzCaixa, arzLoja, V(560), V(575), V(590), V(605), V(620), V(635), V(650), V(665), V(680), V(695), V(710), V(725), reducao, V(1133), V(1148), V(1163), V(1178), V(1193),
                    "S", Trim(Replace(cnpj, Chr(0), "")), Trim(Replace(ie, Chr(0), "")), ValAcDec, True, False, 0, ModoBackGround, ComCLS.VerificaModeloECF(), False) Then
                Exit Function
            End If
            ComCLS.Retorno2 = Trim(Mid(SerieECF, 1, 20))
            ComCLS.Retorno1 = dataDoECF
            ComCLS.Retorno3 = cro
            ElginRetornaUltimaZ = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads CRO, CRZ and GT of the Z with the given COO from the MFD (ClassesFiscais.CRO_ESP,
    ''' CRZ_ESP, GT_ESP).
    ''' </summary>
    Public Function ElginRetornaZEspecifica(COO_Z As String) As Boolean
        ElginRetornaZEspecifica = False
        Try
            ComCLS.ZeraRetornos10()
            If System.IO.File.Exists("C:\Elgin\Download.txt") Then System.IO.File.Delete("C:\Elgin\Download.txt")
            If Not System.IO.File.Exists("C:\Elgin\Download.mfd") Then
                Dim Subst As String = Space(5)
                iRET = Elgin_NumeroSubstituicoesProprietario(Subst)
                iRET = Elgin_DownloadMFD("C:\Elgin\Download.mfd", "2", COO_Z, COO_Z, Trim(Subst))
            End If
            If System.IO.File.Exists("C:\Elgin\Download.mfd") Then
                iRET = Elgin_FormatoDadosMFD("C:\Elgin\Download.mfd", "C:\Elgin\Download.txt", "0", "2", COO_Z, COO_Z, "1")
            End If
            If Not System.IO.File.Exists("C:\Elgin\Download.txt") Then Return True
            For Each sLinha As String In System.IO.File.ReadAllLines("C:\Elgin\Download.txt", System.Text.Encoding.Default)
                If InStr(UCase(Mid(sLinha, 1, 32)), "CONTADOR DE REINÍCIO DE OPERAÇÃO") > 0 Then ClassesFiscais.CRO_ESP = Mid(sLinha, 34).Trim()
                If InStr(UCase(Mid(sLinha, 1, 22)), "CONTADOR DE REDUÇÕES Z") > 0 Then ClassesFiscais.CRZ_ESP = Mid(sLinha, 24).Trim()
                If InStr(UCase(Mid(sLinha, 1, 17)), "TOTALIZADOR GERAL") > 0 Then ClassesFiscais.GT_ESP = Mid(sLinha, 19).Trim()
            Next
            ElginRetornaZEspecifica = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Type E file of the period from the MFD (the MFD is read with the Bematech type-E
    ''' generator), signed and copied to C:\Ms\MisterChefNet\.
    ''' </summary>
    Public Function ElginArquivoTipoE(ByVal dayOne As String, ByVal dayTwo As String, ByVal razao As String, ByVal logradouro As String, ByVal tipo As String) As Boolean
        ElginArquivoTipoE = False
        Try
            If System.IO.File.Exists("C:\Elgin\download.txt") Then System.IO.File.Delete("C:\Elgin\download.txt")
            If Not ElginDownloadMFD("1", dayOne, dayTwo, "Download.txt", False) Then Exit Function
            iRET = ClassesBematech.BemaGeraRegistrosTipoE("C:\Elgin\Download.mfd", "C:\Elgin\download.txt", dayOne, dayTwo, razao, logradouro, "", "1", "", "", "", "", "", "", "", "", "", "", "", "", "")
            If iRET <> 1 Or Not System.IO.File.Exists("C:\Elgin\download.txt") Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                Exit Function
            End If
            Dim retorno As String = ComSEG.PAFGeraEAD("C:\Elgin\download.txt")
            If retorno <> "" Then MsgBox(retorno)
            ComCLS.CopyPath("C:\Elgin\download.txt", "C:\Ms\MisterChefNet\")
            MsgBox("O arquivo (C:\Ms\MisterChefNet\download.txt) foi gerado !", vbInformation, Config.paf_nome)
            ElginArquivoTipoE = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Public Function ElginAcionaGuilhotina() As Boolean
        Try
            ElginAcionaGuilhotina = Elgin_AcionaGuilhotinaMFD(0) = 1
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ' Each reader below: on a failed call the printer's error text goes to ExibeErro, and a light
    ' error (ErroLeve) still answers True.
    Private Function ElginResultado(ByVal iRet As Integer) As Boolean
        If iRet = 1 Then Return True
        ElginRetornoErro = ElginRetornoECF(True, True)
        Return ErroLeve
    End Function

    Public Function ElginMarcaModeloTipoImpressora(ByRef arzMarca As String, ByRef arzModelo As String, ByRef arztipo As String) As Boolean
        arzMarca = Space(16)
        arzModelo = Space(21)
        arztipo = Space(8)
        Try
            Return ElginResultado(Elgin_MarcaModeloTipoImpressoraMFD(arzMarca, arzModelo, arztipo))
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Public Function ElginVersaoFirmware() As Boolean
        Try
            Dim versao As String = Space(6)
            If Not ElginResultado(Elgin_VersaoFirmware(versao)) Then Return False
            ElginRetornoTexto = Trim(versao)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Public Function ElginDataHoraSoftwareBasico() As Boolean
        Try
            Dim DataSW As String = Space(21), HoraSW As String = Space(21)
            If Not ElginResultado(Elgin_DataHoraSoftwareBasico(DataSW, HoraSW)) Then Return False
            ElginRetornoTexto = Trim(DataSW) & " " & Trim(HoraSW)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Public Function ElginRetornaCNPJMDF() As Boolean
        Try
            Dim strCNPJ As String = Space(18), strIE As String = Space(15)
            If Not ElginResultado(Elgin_CGC_IE(strCNPJ, strIE)) Then Return False
            ElginRetornoTexto = Trim(strCNPJ)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' ExibeRetorno gets the automatic-Z flag as the printer gives it.
    ''' </summary>
    Public Function ElginValidaZAutomatica() As Boolean
        Try
            Dim ValidaZAut As Short = 0
            If Elgin_VerificaReducaoZAutomatica(ValidaZAut) <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                Return False
            End If
            ElginRetornoTexto = CStr(ValidaZAut)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' True only when the fiscal flags say no Z was done today (bit 8 clear).
    ''' </summary>
    Public Function ElginValidaZEmitidaECF() As Boolean
        Try
            Dim Flags As Short = 0
            If Elgin_FlagsFiscais(Flags) <> 1 Then Return False
            Return (Flags And BematechFlagsFiscais.JaHouveReducaoZNoDia) = 0
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Public Function ElginRecebimentoNaoFiscal(ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        Return ElginRecebimentoNaoFiscal(ComCLS.ReadConfig("ECF", "IndiceCredito", "01", "c:\ms\sellerionet\sellerionet.ini"), Valor, formaPagamento)
    End Function

    Public Function ElginRecebimentoNaoFiscal(ByVal indiceTotalizador As String, ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        Try
            Return ElginResultado(Elgin_RecebimentoNaoFiscal(indiceTotalizador, ComCLS.C_moneyCampo(Valor), ClassesEpson.Meio(formaPagamento, 1, 16)))
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Lists each set fiscal flag on its own line (vbCr), or the printer's error text.
    ''' </summary>
    Public Function AnalisaFlagsFiscais(ByVal Exibe As Boolean) As String
        Try
            Dim Flags As Short = 0
            If Elgin_FlagsFiscais(Flags) <> 1 Then
                ElginRetornoErro = ElginRetornoECF(Exibe, True)
                Return ElginRetornoErro
            End If
            Dim strResultado As String = String.Empty
            If (Flags And BematechFlagsFiscais.MemoriaFiscalSemEspaço) <> 0 Then strResultado &= "Memória fiscal lotada" & vbCr
            If (Flags And BematechFlagsFiscais.PermiteCancelamentoDoCupomFiscal) <> 0 Then strResultado &= "Permite o cancelamento do cupom" & vbCr
            If (Flags And BematechFlagsFiscais.JaHouveReducaoZNoDia) <> 0 Then strResultado &= "Já houve redução 'Z' no dia" & vbCr
            If (Flags And BematechFlagsFiscais.HorarioDeVeraoHabilitado) <> 0 Then strResultado &= "Horário de verão selecionado" & vbCr
            If (Flags And BematechFlagsFiscais.FechamentoDasFormasDePagamentoIniciado) <> 0 Then strResultado &= "Fechamento de formas de pagamento iniciado" & vbCr
            If (Flags And BematechFlagsFiscais.CupomFiscalAberto) <> 0 Then strResultado &= "Cupom fiscal aberto" & vbCr
            Return strResultado
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Public Function ElginBuscaaDataHoraECF(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        Try
            Dim lDataECF As String = Space(7), lHoraECF As String = Space(7)
            If Elgin_DataHoraImpressora(lDataECF, lHoraECF) <> 1 Then Return ElginResultado(0)
            DataECF = Mid(lDataECF, 1, 2) & "/" & Mid(lDataECF, 3, 2) & "/" & Mid(lDataECF, 5, 2)
            HoraECF = Mid(lHoraECF, 1, 2) & ":" & Mid(lHoraECF, 3, 2) & ":" & Mid(lHoraECF, 5, 2)
            If Not IsDate(DataECF) Then
                MsgBox("Data/hora retornada pelo ECF inválida !", vbExclamation, "ECF")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginBuscaDataMovimentoECF(ByRef data As String) As Boolean
        Try
            Dim lData As String = Space(7)
            If Elgin_DataMovimento(lData) <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                Return False
            End If
            data = Mid(lData, 1, 2) & "/" & Mid(lData, 3, 2) & "/" & Mid(lData, 5, 2)
            If Not IsDate(data) Then data = lData
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginBuscaDataHoraReducao(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        Try
            Dim lDataECF As String = Space(7), lHoraECF As String = Space(7)
            If Elgin_DataHoraReducao(lDataECF, lHoraECF) <> 1 Then Return ElginResultado(0)
            DataECF = Mid(lDataECF, 1, 2) & "/" & Mid(lDataECF, 3, 2) & "/" & Mid(lDataECF, 5, 2)
            HoraECF = Mid(lHoraECF, 1, 2) & ":" & Mid(lHoraECF, 3, 2) & ":" & Mid(lHoraECF, 5, 2)
            If Not IsDate(DataECF) Then
                MsgBox("Data RDZ retornada pelo ECF inválida !", vbExclamation, "ECF")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
