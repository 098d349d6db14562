' Reads fiscal data from a Bematech fiscal printer (ECF) through the printer library and turns it
' into files and database rows. BematechArquivoTipoE has the library build the type E records text
' file from the MFD download, signs it with PAFGeraEAD and copies it to the program folder. ComTHC
' reads a flag from BemaFI32.ini, and BematechRetornaUltimaZ uses that flag to choose between two
' sets of printer calls. BematechRetornaUltimaZ reads the last Z reduction buffer, slices fixed
' positions into counters, tax rates and totals, rebuilds the [ECF Aliquotas] table and inserts a
' [Mapa Resumo] row. Results go back to callers through ComCLS.Retorno1, Retorno2 and Retorno3 and
' through BematechRetornoTexto.
Imports ECF.Bematech
Imports ClassesMisterChefNet.Configuracoes
Imports Util.File
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet
Imports System.Text.RegularExpressions

Partial Public Class ClassesBematech

    '
    '--------------------------------------------
    ' Função: BematechArquivoTipoE
    ' Finalidade: Gera um arquivo com dados do ECF
    '
    Public Function BematechArquivoTipoE(ByVal dayOne As String, ByVal dayTwo As String, ByVal razao As String, ByVal logradouro As String, ByVal tipo As String, ByVal numSerie As String, ByVal StringConexao As String) As Boolean
        ' Starts as False, so every early Exit Function, and any exception caught before the
        ' success line, leaves the result False.
        BematechArquivoTipoE = False
        frmClear(-1)

        Try
            ' A stale download.txt is removed first, so the existence check after generation shows
            ' that the library wrote a new file.
            If System.IO.File.Exists("C:\Bematech\download.txt") Then System.IO.File.Delete("C:\Bematech\download.txt")

            ' Only type 2 downloads the MFD first. On success, the period passed in is replaced by
            ' ComCLS.Retorno1 and Retorno2, converted by C_Date.
            If tipo = "2" Then
                Dim adicionarData As String = ""
                If Not BematechDownloadMFD(tipo, dayOne, dayTwo, True, adicionarData, True, "") Then
                    BematechArquivoTipoE = False
                    Exit Function
                Else
                    dayOne = C_Date(ComCLS.Retorno1, False)
                    dayTwo = C_Date(ComCLS.Retorno2, False)
                End If
            End If

            iRet = 1
            ' The library reads download.mfd and writes the type E records for the dayOne to
            ' dayTwo period to download.txt, with razao and logradouro as header data. A return of
            ' 1 means success.
            iRet = BemaGeraRegistrosTipoE("C:\Bematech\download.mfd", "C:\Bematech\download.txt", dayOne, dayTwo, razao, logradouro, "", "1", "", "", "", "", "", "", "", "", "", "", "", "", "")
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                ' When BematechRetornoECF flags the error as light (ErroLeve), the function
                ' reports success and stops without signing or copying the file.
                If ErroLeve Then
                    BematechArquivoTipoE = True
                    Exit Function
                End If
                BematechArquivoTipoE = False
                Exit Function
            End If

            ' Even after a success code, the function fails if no output file was written.
            If Not System.IO.File.Exists("C:\Bematech\download.txt") Then
                BematechArquivoTipoE = False
                Exit Function
            End If

            ' PAFGeraEAD signs download.txt. A non-empty return is a message shown to the user,
            ' and the function still goes on to report success.
            Dim retorno As String = ComSEG.PAFGeraEAD("C:\Bematech\download.txt")
            If retorno <> "" Then
                MsgBox(retorno)
            End If

            ' The result is set before the copy, so an exception from the copy or the message box
            ' is logged while the function still returns True.
            BematechArquivoTipoE = True

            ' The copy keeps the name download.txt in C:\Ms\MisterChefNet\, the path the message
            ' then reports.
            ComCLS.CopyPath("C:\Bematech\download.txt", "C:\Ms\MisterChefNet\")
            MsgBox("O arquivo (C:\Ms\MisterChefNet\download.txt) foi gerado !", vbInformation, Config.paf_nome)
        Catch ex As Exception
            ' Errors are only logged; the result keeps whatever value it had when the exception
            ' was raised.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the Impressora key in the MFD section of BemaFI32.ini, in the Windows
    ''' system directory, reads "1". Without the key the default "0" applies and the result is
    ''' False, and any exception also gives False. BematechRetornaUltimaZ calls this to pick between
    ''' two sets of printer calls.
    ''' </summary>
    Public Function ComTHC() As Boolean
        ComTHC = False
        Try
            If ComCLS.ReadConfig("MFD", "Impressora", "0", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") = "1" Then
                ComTHC = True
            Else
                ComTHC = False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the last Z reduction from the printer. With ComBD it records it: the tax rate table is
    ''' rebuilt and a [Mapa Resumo] row is inserted, unless one already exists for the same ECF
    ''' number, serial and CRZ. Without ComBD only the raw buffer is handed back, in
    ''' BematechRetornoTexto. confVersao switches tax rates and bases to the CV0909 buffer, parsed
    ''' by regex. Any failed printer call shows a message and returns False.
    ''' </summary>
    Public Function BematechRetornaUltimaZ(ByVal arzCaixa As String, ByVal arzLoja As String, ByVal ConnR As String, ByVal ConnL As String, ByVal hrEmissao As String, ByVal ValorBruto As String, ByVal ComBD As Boolean, ByVal TemVB As Boolean, ByVal SerieECF As String, ByVal NumeroECF As String, Optional ByVal ModoBackGround As Boolean = False, Optional ByVal modeloEcf As String = "") As Boolean

        BematechRetornaUltimaZ = False

        Dim strValorBruto As String
        Dim retorno As String
        Dim dataDoECF As String
        Dim dataSintegra As String
        Dim cro As String
        Dim crz As String
        Dim reducao As String
        Dim HeadModel As String
        Dim idxIPP As String
        Dim AliqECF As String
        Dim idxAliq As String
        Dim idxStr As Integer
        Dim tipoECF As String
        Dim firmware As String
        Dim Subst As String
        Dim cnpj As String
        Dim ie As String
        Dim LastX As String
        Dim DataGrav As String
        Dim Arquivo As String
        Dim ValAcDec As String
        Dim IndiceArr As Integer
        Dim MFAdicional As String
        Dim pathRZ As String
        Dim strValorAdicional As String
        Dim confVersao As Boolean
        '
        Try
            'Ver 6.68
            frmClear(-1)
            Arquivo = "C:\Bematech\RETORNO.TXT"

            ' The buffers are filled with spaces to the length each printer call writes into.
            ' strValorBruto holds the 1279-character last-reduction record that all later Mid and
            ' Meio offsets index into.
            strValorBruto = Space(1279)
            ValAcDec = ""
            AliqECF = Space(80)
            idxAliq = Space(49)
            idxIPP = Space(16)
            HeadModel = Space(21)
            tipoECF = Space(8)
            Subst = Space(5)
            firmware = Space(7)
            ' reducao is a String; the 0 becomes "0" and later serves as the running sum of 28
            ' fields.
            reducao = 0
            ie = Space(20)
            cnpj = Space(21)
            DataGrav = Space(21)
            LastX = Space(21)
            MFAdicional = Space(2)
            cro = Space(6)
            ' Folder where the raw reduction buffer is saved, one file per CRZ, before a new [Mapa
            ' Resumo] row is written.
            pathRZ = "C:\Ms\Misterchefnet\PAF\RZ\"
            confVersao = ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909()
            If confVersao = True Then
                strValorAdicional = Space(879)
                ' In CV0909 mode this 879-character buffer supplies the tax rates and their bases,
                ' in place of the separate rate and ISS index calls made further down.
                iRet = BemaFI32.Bematech_FI_DadosUltimaReducaoCV0909(strValorAdicional)
                If iRet <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                    Exit Function
                End If
                ComCLS.ArrayZeraBase()
                ComCLS.ArrayZeraAliquota()
                ' Each match is a tax type T or S, a four-digit rate and a base of any length. For
                ' example, "T,1800,12345" fills one slot with type T, rate VirgulaColoca("1800")
                ' and base VirgulaColoca("12345").
                Dim rgx As New Regex("(?<tributo>[TS]),(?<aliquota>\d{4}),(?<basecalculo>\d+)")
                Dim itr As Integer = 1
                ' All 16 slots are reset first to rate "00,00", type T and a two-digit index "01"
                ' to "16", so slots with no match in the buffer still hold defined values.
                For itr = 1 To 16
                    ComCLS.Aliquota(itr).Valor = "00,00"
                    ComCLS.Aliquota(itr).Tipo = "T"
                    ComCLS.Aliquota(itr).Indice = itr.ToString().PadLeft(2, "0")
                    ComCLS.CalculoBase(itr).Valor = "00,00"
                Next
                itr = 1
                ' Matches fill slots in buffer order starting at 1. The loop stops after the 16th,
                ' so any further matches are ignored.
                For Each item As Match In rgx.Matches(strValorAdicional)
                    ComCLS.Aliquota(itr).Indice = itr.ToString().PadLeft(2, "0")
                    ComCLS.Aliquota(itr).Tipo = item.Groups("tributo").Value
                    ComCLS.Aliquota(itr).Valor = ComCLS.VirgulaColoca(item.Groups("aliquota").Value)
                    ' PadLeft(4,"0") gives short bases at least four digits before VirgulaColoca;
                    ' for example, "5" becomes "0005".
                    ComCLS.CalculoBase(itr).Valor = ComCLS.VirgulaColoca(item.Groups("basecalculo").Value.PadLeft(4, "0"))
                    itr += 1
                    If itr = 17 Then
                        Exit For
                    End If
                Next
            End If
            iRet = 0
            ' This read happens in both modes. Its return code is what the later iRet checks see
            ' whenever a mode skips one of the calls below.
            iRet = DeclaracoesBematech.Bematech_FI_DadosUltimaReducaoMFD(strValorBruto)
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            If IsDate(ConverteTempo(ClassesEpson.Meio(strValorBruto, 1273, 6), "")) Then
                ' The date comes from the six characters at 1273 when they convert to a valid
                ' date, otherwise from 1271. dataSintegra gets the same value for the Sintegra
                ' call.
                dataDoECF = ConverteTempo(ClassesEpson.Meio(strValorBruto, 1273, 6), "")
                dataSintegra = ConverteTempo(ClassesEpson.Meio(strValorBruto, 1273, 6), "")
            Else
                dataDoECF = ConverteTempo(ClassesEpson.Meio(strValorBruto, 1271, 6), "")
                dataSintegra = ConverteTempo(ClassesEpson.Meio(strValorBruto, 1271, 6), "")
            End If
            '
            crz = ClassesEpson.Meio(strValorBruto, 9, 4)
            ' CRZ is the four characters at position 9 and CRO the six at 14. Both are read before
            ' the splice further down changes the buffer.
            cro = ClassesEpson.Meio(strValorBruto, 14, 6)
            '
            If Not IsDate(dataDoECF) Then
                ' An unreadable date is replaced by today in dd/MM/yy form.
                dataDoECF = Now.ToString("dd/MM/yy")
            End If
            '
            If Not IsDate(dataDoECF) And Not ComBD Then
                MsgBox("A data retornada pelo ECF não é valida !", vbCritical, "ECF")
                Exit Function
            End If
            '
            If ComBD Then
                ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & C_numCampo(Val(NumeroECF), False) & _
                " AND [Nº Serie ECF] = " & C_strCampo(SerieECF, False, 1, False) & _
                " AND [CRZ] = " & crtNumero(CDbl2(crz) - 1), False, False, "CRZ", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                ' If [Mapa Resumo] already has this CRZ for the same ECF number and serial, the
                ' reduction counts as recorded. The function returns True with only Retorno3 set
                ' to the CRO, and nothing is saved or inserted.
                If ComCLS.CampoOptional(ConnR, "SELECT [CRZ] FROM [Mapa Resumo] WHERE [Nº ECF] = " & C_numCampo(Val(NumeroECF), False) & _
                " AND [Nº Serie ECF] = " & C_strCampo(SerieECF, False, 1, False) & _
                " AND [CRZ] = " & crtNumero(crz), False, False, "CRZ", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    BematechRetornaUltimaZ = True
                    ComCLS.Retorno3 = cro
                    Exit Function
                End If
                'VERIFICA SE A PASTA DE RZ EXISTE
                If Not System.IO.Directory.Exists(pathRZ) Then System.IO.Directory.CreateDirectory(pathRZ)
                ' Otherwise the raw buffer is saved to a file named RZ plus the CRZ, for example
                ' RZ0042, and the folder is created first if needed.
                grava(pathRZ & "RZ" & crz, strValorBruto)
            End If
            '
            If Not ComTHC() Then
                ' DadosSintegra is called for the single day only when ComTHC is False. With
                ' ComTHC True, the check below sees the iRet of the last-reduction read.
                iRet = 0
                iRet = BemaFI32.Bematech_FI_DadosSintegra(dataSintegra, dataSintegra)

            End If
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler CRZ e CRO !", vbCritical, "ECF")
                Exit Function
            End If

            ' In the non-MFD case, characters 4 to 7 are replaced by the number at position 40 of
            ' RETORNO.TXT, and characters 9 to 12 (the CRZ field) by the one at position 34. Each
            ' is formatted to four digits, so 42 becomes "0042". The crz variable keeps the value
            ' read before the splice.
            If Not ComTHC() Then
                strValorBruto = ClassesEpson.Meio(strValorBruto, 1, 3) & _
                CDbl2(ClassesEpson.Meio(Util.FileIO.ReaderFileIO(Arquivo, True), 40, 4)).ToString("0000") & ClassesEpson.Meio(strValorBruto, 8, (strValorBruto.Length - 7))

                strValorBruto = ClassesEpson.Meio(strValorBruto, 1, 8) & _
                CDbl2(ClassesEpson.Meio(Util.FileIO.ReaderFileIO(Arquivo, True), 34, 4)).ToString("0000") & ClassesEpson.Meio(strValorBruto, 13, (strValorBruto.Length - 12))
            End If

            ' Without ComBD the function stops here and returns the trimmed buffer in
            ' BematechRetornoTexto; none of the calls below run.
            If Not ComBD Then
                BematechRetornoTexto = [Trim](strValorBruto)
                BematechRetornaUltimaZ = True
                Exit Function
            End If
            '
            If Not ComTHC() Then
                iRet = 0
                ' The non-MFD call fills only HeadModel. idxIPP and tipoECF stay blank, and the
                ' insert passes them to CampoIsNull with the defaults ECF-IF and BEMATECH.
                iRet = BemaFI32.Bematech_FI_ModeloImpressora(HeadModel)
            Else
                iRet = 0
                iRet = BemaFI32.Bematech_FI_MarcaModeloTipoImpressoraMFD(idxIPP, HeadModel, tipoECF)
            End If
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler marca, modelo e tipo do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            iRet = 0
            iRet = BemaFI32.Bematech_FI_NumeroSubstituicoesProprietario(Subst)
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler número de substituições de proprietário do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            iRet = 0
            iRet = BemaFI32.Bematech_FI_VersaoFirmwareMFD(firmware)
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler versão do firmware do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            iRet = 0
            ' The IE is read only after the CNPJ read succeeds; either failure reaches the check below.
            iRet = DeclaracoesBematech.Bematech_FI_CNPJMFD(cnpj)
            If iRet = 1 Then iRet = DeclaracoesBematech.Bematech_FI_InscricaoEstadualMFD(ie)

            If iRet <> 1 Then
                MsgBox("Erro ao ler CNPJ/IE do ECF !", vbCritical, "ECF")
                Exit Function
            End If

            ' When BematechChecaZPendenteECF reports a pending reduction, the trimmed ExibeRetorno
            ' text replaces "0". The software-basic date read is then skipped with iRet kept at 1,
            ' and LastX stays blank.
            Dim bckup_pendente As String = "0"
            If BematechChecaZPendenteECF(modeloEcf) Then
                bckup_pendente = ExibeRetorno.Trim()
            End If

            iRet = 1
            If bckup_pendente = "0" Then
                ' Fills DataGrav, LastX and MFAdicional. LastX is the value later stored as the
                ' software-basic install date and time.
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional(DataGrav, LastX, MFAdicional)
            End If
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler data/hora gravação do software básico !", vbCritical, "ECF")
                Exit Function
            End If
            '
            If Not confVersao Then
                ' In CV0909 mode the rate and ISS index calls are skipped. iRet still holds 1 from
                ' the previous step, so both checks pass.
                iRet = 0
                iRet = BemaFI32.Bematech_FI_RetornoAliquotas(AliqECF)
            End If
            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler alíquotas do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            If Not confVersao Then
                iRet = 0
                iRet = BemaFI32.Bematech_FI_VerificaIndiceAliquotasIss(idxAliq)
            End If

            '
            If iRet <> 1 Then
                MsgBox("Erro ao ler índices de alíquotas do ECF !", vbCritical, "ECF")
                Exit Function
            End If
            '
            AliqECF = [Trim](Replace(AliqECF, Chr(0), ""))
            idxAliq = [Trim](Replace(idxAliq, Chr(0), ""))
            '
            idxStr = 1
            IndiceArr = 1

            ' All existing rows in [ECF Aliquotas] on ConnL are deleted before the 16 rows are
            ' inserted; a failed delete returns False.
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, "DELETE FROM [ECF Aliquotas]", False, True, False) Then
                '
                BematechRetornaUltimaZ = False
                '
                Exit Function
            End If
            '
            If Not confVersao Then
                ComCLS.ArrayZeraBase()
                ComCLS.ArrayZeraAliquota()
            End If
            '
            If Not confVersao Then
                'Ver 1.0.40
                For IndiceArr = 1 To 16
                    ' AliqECF holds 16 four-digit rates, five characters apart. For example, with
                    ' "1800,0700,...", slot 1 reads "1800" as "18,00" and slot 2, from position 6,
                    ' gets "07,00". Indices here are "1" to "16", not the two-digit ones of CV0909
                    ' mode.
                    ComCLS.Aliquota(IndiceArr).Valor = [Left](Mid(AliqECF, idxStr, 4), 2) & "," & Right(Mid(AliqECF, idxStr, 4), 2)
                    ComCLS.Aliquota(IndiceArr).Tipo = "T" '
                    ComCLS.Aliquota(IndiceArr).Indice = CStr(IndiceArr)
                    idxStr += 5
                Next
            End If
            '
            idxStr = 1
            IndiceArr = 1
            '
            If Not confVersao Then
                For IndiceArr = 1 To 16
                    ' idxAliq lists ISS indices as two-digit numbers, three characters apart. A
                    ' slot whose index equals one of them becomes type S and the others stay T;
                    ' the compare is numeric, so "03" matches "3". With "03,04", only slots 3 and
                    ' 4 become S.
                    idxStr = 1
                    Do While idxStr <= Len(idxAliq.Trim)
                        ' Verifica se a alíquota é de ISS
                        If Util.Conversoes.Converters.CDbl2(ComCLS.Aliquota(IndiceArr).Indice) <> Util.Conversoes.Converters.CDbl2(Mid(idxAliq, idxStr, 2)) Then
                            idxStr += 3
                            ComCLS.Aliquota(IndiceArr).Tipo = "T"
                        Else
                            ComCLS.Aliquota(IndiceArr).Tipo = "S"
                            Exit Do
                        End If
                    Loop
                Next
            End If
            '
            For IndiceArr = 1 To 16
                ' Each slot is inserted through the ECF_Aliquotas_Insert procedure. A failure
                ' returns False and leaves the rows inserted so far in the table.
                If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, "Execute ECF_Aliquotas_Insert " & C_numCampo(ComCLS.Aliquota(IndiceArr).Indice, False) & "," & C_numCampo(ComCLS.Aliquota(IndiceArr).Valor, False) & "," & C_strCampo(ComCLS.Aliquota(IndiceArr).Tipo, False, 1, False), False, True, False) Then
                    retorno = ""
                Else
                    BematechRetornaUltimaZ = False
                    Exit Function
                End If
            Next
            '
            idxStr = 1
            IndiceArr = 1
            '
            If Not confVersao Then
                For IndiceArr = 1 To 16
                    ' The 16 bases are 14-character fields in the 224 characters from position
                    ' 335; non-digits are stripped and VirgulaColoca is applied.
                    ComCLS.CalculoBase(IndiceArr).Valor = ComCLS.SomenteNumeros(Mid(Mid(strValorBruto, 335, 224), idxStr, 14))
                    ComCLS.CalculoBase(IndiceArr).Valor = ComCLS.VirgulaColoca(ComCLS.CalculoBase(IndiceArr).Valor)
                    idxStr += 14
                Next
            End If
            '
            'Ver 1.0.31
            Dim ValorBrutoECF As String
            ' The gross total is computed from the buffer of the active mode. The caller's
            ' ValorBruto is kept when TemVB is True and replaced by this total otherwise.
            If Not confVersao Then
                ValorBrutoECF = BematechValorBrutoECF(strValorBruto, TemVB, ValAcDec)
            Else
                ValorBrutoECF = BematechValorBrutoECFCV0909(strValorAdicional, TemVB, ValAcDec)
            End If
            If Not TemVB Then ValorBruto = ValorBrutoECF
            'Fim Ver 1.0.31
            '
            idxStr = 1
            IndiceArr = 1
            '
            For IndiceArr = 1 To 28
                ' Sums 28 fields of 14 characters, from the 392 characters at position 740, into
                ' reducao, each passed through VirgulaColoca and CDbl2.
                reducao = Util.Conversoes.Converters.CDbl2(reducao) + Util.Conversoes.Converters.CDbl2(ComCLS.VirgulaColoca(Mid(Mid(strValorBruto, 740, 392), idxStr, 14)))
                idxStr += 14
            Next
            '
            'Gravando CNPJ e IE na tabela ECFs
            If CDbl(Config.LeDadoArquivoIni("Homologando", "PAF2.01", CStr(0), "C:\Ms\Misterchefnet\Misterchefnet.ini")) = 1 Then
                ' The ECFs rows in the remote and local databases are updated only when the
                ' Homologando setting in Misterchefnet.ini equals 1 and LastX is not blank. The
                ' update writes the install date, MFAdicional, CNPJ, IE cut to 15 characters and
                ' the substitution count.
                If Not String.IsNullOrEmpty(LastX.Replace(Chr(0), "").Trim) Then
                    ie = ie.Replace(Chr(0), "").Trim
                    If ie.Length >= 15 Then ie = ie.Substring(0, 15)
                    Dim sql As String = "UPDATE [ECFs] SET [DATA/HORA INSTALACAO SB] = {0}, [MFAdicional] = {1}, [Cnpj] = {2}, [IE] = {3}, [NumeroOrdemUsuario] = {4}, [Data/Hora Estoque] = GETDATE() WHERE [Serie ECF] = {5} AND [Nº Caixa] = {6}"
                    sql = String.Format(sql, crtdtHora(LastX.Replace(Chr(0), "").Trim), crtTexto(MFAdicional.Replace(Chr(0), "").Trim), crtTexto(cnpj.Replace(Chr(0), "").Trim), crtTexto(ie), crtTexto(Subst), crtTexto(SerieECF), crtTexto(Config.CaixaNumero))
                    Call ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB)
                    Call ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDadosLocal, sql, Config.TemWEB)
                End If
            End If
            ' Besides the tax slots, the insert receives 14-character fields at a 15-character
            ' step: twelve from 560 to 725 and five from 1133 to 1193. It also gets the CRO from
            ' 14, the spliced field from 4 and the total at 316. A failed insert returns False.
            If Not ComCLS.MapaResumoInsert(ConnL, False, dataDoECF, [Trim](Mid(SerieECF, 1, 20)), [Trim](Replace(MFAdicional, Chr(0), "")), CampoIsNull([Trim](tipoECF), "ECF-IF"), CampoIsNull([Trim](idxIPP), "BEMATECH"), CampoIsNull([Trim](HeadModel), "BEMATECH MP2000"), ConverteFimware([Trim](Replace(firmware, Chr(0), ""))), [Trim](Replace(LastX, Chr(0), "")), NumeroECF, Subst, crz, Mid(strValorBruto, 14, 6), ClassesEpson.Meio(strValorBruto, 4, 4), hrEmissao, ValorBruto, ComCLS.VirgulaColoca(Mid(strValorBruto, 316, 18)), Mid(strValorBruto, 2, 1), ComCLS.Aliquota(1).Valor, ComCLS.Aliquota(2).Valor, ComCLS.Aliquota(3).Valor, ComCLS.Aliquota(4).Valor, ComCLS.Aliquota(5).Valor, ComCLS.Aliquota(6).Valor, ComCLS.Aliquota(7).Valor, ComCLS.Aliquota(8).Valor, ComCLS.Aliquota(9).Valor, ComCLS.Aliquota(10).Valor, ComCLS.Aliquota(11).Valor, ComCLS.Aliquota(12).Valor, ComCLS.Aliquota(13).Valor, ComCLS.Aliquota(14).Valor, ComCLS.Aliquota(15).Valor, ComCLS.Aliquota(16).Valor, ComCLS.Aliquota(1).Tipo, ComCLS.Aliquota(2).Tipo, ComCLS.Aliquota(3).Tipo, ComCLS.Aliquota(4).Tipo, ComCLS.Aliquota(5).Tipo, ComCLS.Aliquota(6).Tipo, ComCLS.Aliquota(7).Tipo, ComCLS.Aliquota(8).Tipo, ComCLS.Aliquota(9).Tipo, ComCLS.Aliquota(10).Tipo, ComCLS.Aliquota(11).Tipo, ComCLS.Aliquota(12).Tipo, ComCLS.Aliquota(13).Tipo, ComCLS.Aliquota(14).Tipo, ComCLS.Aliquota(15).Tipo, ComCLS.Aliquota(16).Tipo, ComCLS.CalculoBase(1).Valor, ComCLS.CalculoBase(2).Valor, ComCLS.CalculoBase(3).Valor, ComCLS.CalculoBase(4).Valor, ComCLS.CalculoBase(5).Valor, ComCLS.CalculoBase(6).Valor, ComCLS.CalculoBase(7).Valor, ComCLS.CalculoBase(8).Valor, ComCLS.CalculoBase(9).Valor, ComCLS.CalculoBase(10).Valor, ComCLS.CalculoBase(11).Valor, ComCLS.CalculoBase(12).Valor, ComCLS.CalculoBase(13).Valor, ComCLS.CalculoBase(14).Valor, ComCLS.CalculoBase(15).Valor, ComCLS.CalculoBase(16).Valor, arzCaixa, arzLoja, ComCLS.VirgulaColoca(Mid(strValorBruto, 560, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 575, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 590, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 605, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 620, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 635, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 650, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 665, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 680, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 695, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 710, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 725, 14)), reducao, ComCLS.VirgulaColoca(Mid(strValorBruto, 1133, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 1148, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 1163, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 1178, 14)), ComCLS.VirgulaColoca(Mid(strValorBruto, 1193, 14)), "S", [Trim](Replace(cnpj, Chr(0), "")), [Trim](Replace(ie, Chr(0), "")), ValAcDec, True, False, 0, ModoBackGround, ComCLS.VerificaModeloECF(), False) Then
                '
                BematechRetornaUltimaZ = False
                '
                Exit Function
            End If
            'Ver 1.0.40
            ComCLS.Retorno2 = [Trim](Mid(SerieECF, 1, 20))
            ' After a full run, callers read the ECF date, serial and CRO from these shared
            ' fields.
            ComCLS.Retorno1 = dataDoECF
            ComCLS.Retorno3 = cro
            '
            BematechRetornaUltimaZ = True
            '
        Catch ex As Exception
            '
            MsgBox(ex.Message)
            '
        End Try
        '
    End Function
    '
End Class
