' Checks a connected fiscal printer (ECF) against the program's auxiliary security data: serial
' number, grand total and file-list MD5. It also reads reduction-Z counters, checks the
' automatic-Z flag and prints the report of documents issued in emergency mode. Each device
' operation is chosen by the model string and sent to a per-brand helper. That helper's ExibeErro
' or ExibeRetorno is copied into the shared RetornoErro and RetornoTexto fields, which later steps
' and callers read. serieCompara and totalCompara may call CorrigeFileAuxiliarECF when the device
' and the stored values disagree, and exceptions are caught and shown in a message box.
Imports System.Data.SqlClient
Imports Util
Imports ECF.Bematech
Imports ClassesSelleRioNet.Extencoes
Imports System.Drawing.Printing
Imports ClassesSelleRioNet.Configuracoes
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.BancoDados.Util


Partial Public Class ClassesFiscais
    ''ExibeRetorno é usado para retornar valores
    ''ExibeErro é usando para retornar os tipos de erros acontecido


#Region "Comparações"

    ''' <summary>
    ''' For models with a device check, this returns True when the brand's serial check succeeds and
    ''' ComCLS.EquivaleLicencaECF also accepts Config.ConfigSerieECF. Models with an empty case go
    ''' straight to the license check. An exception is shown in a message box and leaves the result
    ''' False.
    ''' </summary>
    Public Function serieCompara(ModeloECF As String, comTempECF As Boolean, UF As String, Optional ExibeErro As Boolean = True) As Boolean

        serieCompara = False

        Try
            frmClear("")
            ''Se o modelo do ECF estiver como G-ECF, retorna verdadeiro ....
            If Trim(ModeloECF) = "G-ECF" Then
                ' G-ECF is reported as matching without any check, and before the security globals
                ' below are reset.
                serieCompara = True
                Exit Function
            End If
            '6/5/2014 - Reiniciar as variaveis globais dos dados de seguranca...
            ComCLS.AtualizaEcfSegVersao(False)

            ' An empty model falls back to the configured peripheral model. An empty stored serial
            ' is filled from GetSerieEcf before FileAuxiliarECF is called with it.
            If ModeloECF Is Nothing Or ModeloECF = "" Then
                ModeloECF = Config.Config_Perifericos_Modelo_ECF
            End If
            If Config.ConfigSerieECF Is Nothing Or Config.ConfigSerieECF = "" Then
                Config.ConfigSerieECF = GetSerieEcf(ModeloECF)
            End If
            '' --------
            FileAuxiliarECF(ModeloECF, True, Config.ConfigSerieECF, 0)
            ' Each branch passes the stored serial to the brand's check. On failure the brand's
            ' error text goes to RetornoErro and the function returns False; on success the
            ' brand's return text goes to RetornoTexto for the comparison below. AFRAC, G-ECF and
            ' DARUMA318 have no body and skip the device call.
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaSerieECF(Config.ConfigSerieECF, 0, True, ModeloECF, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If
                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    If _ecfBema.BematechChecaSerieECF(Config.ConfigSerieECF, 0, True, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaSerieECF(Config.ConfigSerieECF, 0, True, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If
                Case "Epson MFD"

                    If ClassesEpson.EpsonChecaSerieECF(Config.ConfigSerieECF, 0, True, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If
                Case "ZPM"
                    ' The ZPM check takes no display flag, so ExibeErro has no effect for this
                    ' model.
                    If ClassesZPM.ZPMChecaSerieECF(Config.ConfigSerieECF, 0, True) = False Then
                        serieCompara = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = ClassesZPM.ExibeRetorno

                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaSerieECF(Config.ConfigSerieECF, 0, True, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = _ecfElgin.ExibeRetorno

                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaSerieECF(Config.ConfigSerieECF, 0, True, ExibeErro) = False Then
                        serieCompara = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        serieCompara = True
                        RetornoTexto = ClassesSweda.ExibeRetorno

                    End If
                ' Model names must match exactly, including case: "Epson MFD" and "EPSON" are
                ' separate branches, and anything else ends here.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    serieCompara = False
                    Exit Function
            End Select
            ' When the stored serial differs from RetornoTexto, CorrigeFileAuxiliarECF is called
            ' for the configured peripheral model rather than the ModeloECF argument. The license
            ' check that follows still uses Config.ConfigSerieECF.
            If Config.ConfigSerieECF <> RetornoTexto Then
                CorrigeFileAuxiliarECF(Config.Config_Perifericos_Modelo_ECF, True, True)
            End If
            ' A license that does not agree with the configured serial is reported in a message
            ' box and makes the check fail.
            If Me.ComCLS.EquivaleLicencaECF(comTempECF, Config.ConfigSerieECF) = True Then
                serieCompara = True
            Else
                MsgBox("O número de série do ECF liberado para o uso é diferente do encontrado no arquivo de configuração auxiliar !", MsgBoxStyle.Critical, "PAF-ECF")
                serieCompara = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Compares the device grand total with Config.ConfigGrandeECF and tolerates small gaps. It
    ''' returns False on device failure, an unknown model or a mismatch that cannot be corrected. An
    ''' exception leaves it False after the message box.
    ''' </summary>
    Public Function totalCompara(ModeloECF As String, Optional MostraErro As Boolean = True) As Boolean

        totalCompara = False
        Dim SubTele As Decimal
        Dim GT As String
        Try
            frmClear("")

            GT = ""

            If Trim(ModeloECF) = "G-ECF" Then
                totalCompara = True
                Exit Function
            End If

            ' When the serial capture fails and the stored total is not numeric, the auxiliary
            ' file is corrected first. Only a total that is still blank after trimming aborts, so
            ' a non-blank value goes on to the comparison.
            If ComCLS.CapturaSerieECF(True) = False AndAlso Not IsNumeric(Config.ConfigGrandeECF) Then
                CorrigeFileAuxiliarECF(Config.Config_Perifericos_Modelo_ECF, True, True)
                If String.IsNullOrEmpty(Config.ConfigGrandeECF.Trim()) Then
                    MsgBox("Erro ao ler o grande total do arquivo de configuração auxiliar do ECF !" & vbCr & vbCr & "Valor: " & Config.ConfigGrandeECF, MsgBoxStyle.Critical, "ECF")
                    totalCompara = False
                    Exit Function
                End If
            End If

            ' Each branch puts the device total, as text, into GT. Models without a body leave GT
            ' empty.
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaGrandeTotal() = False Then
                        totalCompara = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(DARUMA32.ExibeRetorno)

                    End If
                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaGrandeTotal("", MostraErro) = False Then
                        totalCompara = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(_ecfBema.ExibeRetorno)
                        ' Bematech and Elgin totals pass through ComCLS.VirgulaColoca before
                        ' comparison; the other brands' text is used as returned.
                        GT = ComCLS.VirgulaColoca(GT)

                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaGrandeTotal() = False Then
                        totalCompara = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(ClassesEpson.ExibeRetorno)

                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaGrandeTotal() = False Then
                        totalCompara = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(ClassesSweda.ExibeRetorno)

                    End If
                Case "ZPM"
                    ' For ZPM the total comes from ZPMChecaVendaBruta rather than a grand-total
                    ' call.
                    If ClassesZPM.ZPMChecaVendaBruta() = False Then
                        totalCompara = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(ClassesZPM.ExibeRetorno)
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaGrandeTotal() = False Then
                        totalCompara = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        totalCompara = True
                        GT = Trim(_ecfElgin.ExibeRetorno)
                        GT = ComCLS.VirgulaColoca(GT)
                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    totalCompara = False
                    Exit Function
            End Select


            If CDbl2(Config.ConfigGrandeECF) = CDbl2(GT) Then
                totalCompara = True
            Else
                ' The stored total minus the device total picks the path. For example, stored
                ' 1000.10 and device 1000.00 gives 0.10, which is within 0.15, so the file is
                ' corrected with the last flag False and the check passes. A 0.20 gap calls
                ' CorrigeFileAuxiliarECF with the last flag True and passes only if that call
                ' returns True.
                SubTele = CDbl2(Config.ConfigGrandeECF) - CDbl2(GT)
                If Math.Abs(SubTele) <= 0.15 Then
                    CorrigeFileAuxiliarECF(ModeloECF, False, False)
                    totalCompara = True
                    Exit Function
                Else
                    If CorrigeFileAuxiliarECF(ModeloECF, False, True) Then
                        totalCompara = True
                        Exit Function
                    End If
                End If

                ' This is reached only when the correction call returned False. Both totals are
                ' shown with five decimals.
                MsgBox("O grande total do ECF é diferente do software !" & vbCr & vbCr & "ECF: " & FormatNumber(GT, 5) & vbCr & "Software: " & FormatNumber(Config.ConfigGrandeECF, 5), MsgBoxStyle.Critical, "ECF")
                totalCompara = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Compares the MD5 stored in configuration with the one GeraMD5AnexoIII computes now, ignoring
    ''' case. It returns False when serial capture fails, when the stored value is not 32
    ''' characters, or when neither the new MD5 nor the backup MD5 matches. An exception leaves the
    ''' Boolean default False.
    ''' </summary>
    Public Function MD5Compara(comTempECF As Boolean, UF As String) As Boolean
        Try
            If Not ClassesSelleRioNet.ClasseFuncoesGerais.CapturaSerieECF(True) Then
                MD5Compara = False
                Exit Function
            End If
            ' An MD5 written in hexadecimal has 32 characters, so any other length is treated as
            ' unreadable.
            If Len(Config.ConfigMD5ECF) <> 32 Then
                MsgBox("Erro ao ler o MD5 do arquivo de configuração auxliar do ECF !", MsgBoxStyle.Critical, "ECF")
                MD5Compara = False
                Exit Function
            End If
            Dim MD5Novo As String = ClassesSelleRioNet.ClasseFuncoesGerais.GeraMD5AnexoIII
            If UCase(Config.ConfigMD5ECF) <> UCase(MD5Novo) Then
                ' A stored MD5 equal to Config.paf_md5ArqTextoBkp is accepted as the previous
                ' version. The security text is regenerated with the current serial, grand total
                ' and new MD5 and written to Config.arqECFseg, so on the next run the stored value
                ' equals the computed one.
                If UCase(Config.ConfigMD5ECF) <> UCase(Config.paf_md5ArqTextoBkp) Then
                    Dim Msgx As String = "O MD5 encontado:" & vbCrLf & vbCrLf
                    Msgx = Msgx & Config.ConfigMD5ECF & vbCrLf & vbCrLf
                    Msgx = Msgx & "não corresponde ao MD5 da relação de arquivos:" & vbCrLf & vbCrLf
                    Msgx = Msgx & MD5Novo
                    ' The backup MD5 is added to the error message only when it is not blank.
                    If Trim(UCase(Config.paf_md5ArqTextoBkp)) <> "" Then
                        Msgx = Msgx & vbCrLf & vbCrLf
                        Msgx = Msgx & "Versão anterior:" & vbCrLf & vbCrLf
                        Msgx = Msgx & Config.paf_md5ArqTextoBkp
                    End If
                    MsgBox(Msgx, MsgBoxStyle.Critical, Config.paf_nome)
                    MD5Compara = False
                    Exit Function
                Else
                    'Gravar os dados no arquivo de auxiliar do PAF....
                    Dim TextoEcfSeg As String = ComCLS.GeraTextoECFSeguranca(Config.ConfigSerieECF, Config.ConfigGrandeECF, MD5Novo)
                    ComCLS.WriteFileIO(Config.arqECFseg, TextoEcfSeg, True)
                End If
            End If
            MD5Compara = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "BNF"

    ''' <summary>
    ''' Prints, as a management report, the rows flagged CNFM = 1 and not yet emitted whose movement
    ''' date is before today, then marks them in both log tables. It returns True when there is
    ''' nothing to print or when every step succeeds. Because printing comes before marking, a
    ''' failed update leaves the rows to be printed again on a later run.
    ''' </summary>
    Public Function EmiteCupomBNF(ByVal StringConnL As String, ModeloECF As String, UF As String, comTempECF As Boolean, ByVal SerieECF As String, TemBox As Boolean, ConnL As String, DayECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, ConfigDia As String) As Boolean
        EmiteCupomBNF = False
        Try
            Dim TextoBNFECF As String
            Dim DS As New DataSet

            Dim sql As String = String.Empty
            sql = " SELECT "
            sql += vbTab & "[COO], "
            sql += vbTab & "[Total Documento], "
            sql += vbTab & "[Data/Hora Emissao], "
            sql += vbTab & "[Cancelado] "
            sql += " FROM "
            sql += vbTab & "[ECF Log Local] "
            sql += " WHERE "
            ' Movement dates must be strictly before today, so today's rows wait for a later day.
            ' Rows are listed in emission order, then by COO.
            sql += vbTab & "[Data Movimento] < " & Util.Conversoes.Converters.C_dateCampo(Now.Date)
            sql += " AND [CNFM] = 1 AND [Emitido] = 0 "
            sql += " ORDER BY "
            sql += "    [Data/Hora Emissao], "
            sql += vbTab & " [COO]"

            ' A failed query is treated as nothing to print and returns True.
            If ComCLS.RetornaConsulta(DS, StringConnL, sql, False, True) = False Then
                EmiteCupomBNF = True
                Exit Function
            End If

            ' The header is built before the empty check and is dropped when no rows come back.
            TextoBNFECF += Space(1) + vbCrLf
            TextoBNFECF += "----DOC EMITIDOS EM MODO EMERGENCIAL----" & vbCrLf
            TextoBNFECF += "Numero    Data/Hora       Canc.    Valor" & vbCrLf
            TextoBNFECF += "----------------------------------------" & vbCrLf
            TextoBNFECF += Space(1) + vbCrLf

            If DS.Tables(0).Rows.Count = 0 Then
                EmiteCupomBNF = True
                Exit Function
            End If

            For i = 0 To DS.Tables(0).Rows.Count - 1
                ' Each line holds the COO zero-padded to 8 digits (123 becomes 00000123), the
                ' emission date, the time fixed to 5 characters, the Cancelado value and the total
                ' fixed to 8 characters, separated by spaces.
                TextoBNFECF += Util.Conversoes.Converters.C_dblCampo(DS.Tables(0).Rows(i).Item("COO").ToString).ToString("00000000") & Space(2)
                TextoBNFECF += Util.Conversoes.Converters.C_Date(DS.Tables(0).Rows(i).Item("Data/Hora Emissao").ToString, False) & Space(1)

                TextoBNFECF += Util.Conversoes.Converters.C_fixoCampo(Util.Conversoes.Converters.CHora2(DS.Tables(0).Rows(i).Item("Data/Hora Emissao").ToString), 5, 1) & Space(2)

                TextoBNFECF += DS.Tables(0).Rows(i).Item("Cancelado") & Space(2)
                TextoBNFECF += Util.Conversoes.Converters.C_fixoCampo(ComCLS.FormataPreco(DS.Tables(0).Rows(i).Item("Total Documento").ToString), 8, 3) & vbCrLf
            Next

            ' The dataset is released before printing. If ZeraConsulta fails, nothing is printed
            ' or marked.
            If Me.ComCLS.ZeraConsulta(DS) = False Then
                EmiteCupomBNF = False
                Exit Function
            End If

            ' The connection, day, store, cashier and number values are passed straight through to
            ' ImprimeRelatorioGerencialECF under the title "DOCS. EMERGEN.".
            If Me.ImprimeRelatorioGerencialECF(ModeloECF, TextoBNFECF, "DOCS. EMERGEN.", UF, comTempECF, SerieECF, ConnL, DayECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") = False Then
                EmiteCupomBNF = False
                Exit Function
            End If

            ' Both updates repeat the selection's filter on CNFM, Emitido and Data Movimento, and
            ' both run on StringConnL. The marked rows drop out of the next selection.
            sql = "UPDATE [ECF Log Local] SET [Emitido] = 1 "
            sql += " Where [CNFM] = 1 AND [Emitido] = 0"
            sql += " AND [Data Movimento] < " & Util.Conversoes.Converters.C_dateCampo(Now.Date)
            If DBUtil.QueryExecuteBD(StringConnL, sql, False, True, False) = False Then
                EmiteCupomBNF = False
                Exit Function
            End If
            sql = "UPDATE [ECF Log] SET [Emitido] = 1 "
            sql += " Where [CNFM] = 1 AND [Emitido] = 0"
            sql += " AND [Data Movimento] < " & Util.Conversoes.Converters.C_dateCampo(Now.Date)
            If DBUtil.QueryExecuteBD(StringConnL, sql, False, True, False) = False Then
                EmiteCupomBNF = False
                Exit Function
            End If
            ' TemBox only decides whether the confirmation box appears; the rows are marked either
            ' way.
            If TemBox = False Then
                EmiteCupomBNF = True
                Exit Function
            End If
            MsgBox("Relatório de documentos emitidos em modo emergêncial impresso !", MsgBoxStyle.Information, "PAF-ECF")
            EmiteCupomBNF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Fills CRZ and CRO from the last reduction-Z data that RetornaDadosUltimaZ leaves in
    ''' RetornoTexto. Results come back only through the ByRef arguments, because no return value is
    ''' ever assigned. If the read fails or the model has no case below, CRZ and CRO keep their
    ''' incoming values.
    ''' </summary>
    Public Function RetornaChavesUltimaZ(ModeloECF As String, serieECF As String, numeroECF As String, ByRef CRZ As String, ByRef CRO As String)

        If Me.RetornaDadosUltimaZ(ModeloECF, "", "", "", "", "", False, serieECF, numeroECF) = False Then
            Exit Function
        End If
        ' Each model has fixed start and width values passed to ClassesEpson.Meio. DARUMA 600 uses
        ' 927 and 923 with width 4; Bematech and Sweda use 9 and 4 with width 4; EPSON uses 27 and
        ' 33 with width 6.
        Select Case ModeloECF
            Case "DARUMA 600"
                CRZ = ClassesEpson.Meio(RetornoTexto, 927, 4)
                CRO = ClassesEpson.Meio(RetornoTexto, 923, 4)
            Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                CRZ = ClassesEpson.Meio(RetornoTexto, 9, 4)
                CRO = ClassesEpson.Meio(RetornoTexto, 4, 4)
            Case "ELGIN LOGGER"
                ' Elgin returns comma-separated fields: the third is CRZ and the second is CRO.
                ' Fewer than three fields throws IndexOutOfRangeException, and this function has
                ' no Try block.
                Dim Campos() As String = Split(RetornoTexto.Trim, ",")
                CRZ = Campos(2)
                CRO = Campos(1)
            Case "EPSON"
                CRZ = ClassesEpson.Meio(RetornoTexto, 27, 6)
                CRO = ClassesEpson.Meio(RetornoTexto, 33, 6)
            Case "SWEDA MFD"
                CRZ = ClassesEpson.Meio(RetornoTexto, 9, 4)
                CRO = ClassesEpson.Meio(RetornoTexto, 4, 4)
        End Select
        Exit Function

    End Function

#Region "FLAG"

    ''' <summary>
    ''' Decides whether the automatic reduction-Z flag lets work continue. The result starts True
    ''' and stays True on an exception and for models with an empty case. A FlagZ INI entry that
    ''' converts to today's date also returns True without asking the device.
    ''' </summary>
    Public Function ValidaFlagZ(ModeloECF As String) As Boolean
        ValidaFlagZ = True
        frmClear("")
        Try
            ' A non-blank entry is passed through EmPAF.CriptografaSelleRio with False before
            ' being parsed as a date. A blank entry goes straight to the device query.
            Dim fzdia As String = ComCLS.ReadConfig("ECF", "FlagZ", "", "C:\ms\sellerionet\sellerionet.ini")
            If Trim(fzdia) <> "" Then
                fzdia = EmPAF.CriptografaSelleRio(fzdia, False)
            End If

            If fzdia.Length > 0 Then
                If IsDate(fzdia) Then
                    Dim fdata As Date = CDate(fzdia)
                    ' The parsed date must equal today's date exactly, so a value that carries a
                    ' time of day other than midnight never matches.
                    If fdata = Now.Date Then
                        ValidaFlagZ = True
                        Exit Function
                    End If
                End If
            End If
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                Case "DARUMA 600"

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechValidaZAutomatica() = False Then
                        ValidaFlagZ = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        ' Bematech and Elgin report the flag as a number: 0 gives True and any
                        ' non-zero value gives False.
                        If ClassesSelleRioNet.Extencoes.CDbl2(_ecfBema.ExibeRetorno) = 0 Then '' 2 = Sim
                            ValidaFlagZ = True
                            Exit Function
                        Else
                            ValidaFlagZ = False
                            Exit Function
                        End If
                    End If

                Case "EPSON"

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaValidaZAutomatica() = False Then
                        ValidaFlagZ = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        ' Sweda returns True whenever the query succeeds, whatever the device text
                        ' says; that text is kept in RetornoTexto for callers.
                        ValidaFlagZ = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                Case "ZPM"

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginValidaZAutomatica() = False Then
                        ValidaFlagZ = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        If CDbl2(_ecfElgin.ExibeRetorno) = 0 Then '' 2 = Sim
                            ValidaFlagZ = True
                            Exit Function
                        Else
                            ValidaFlagZ = False
                            Exit Function
                        End If
                    End If
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


End Class
