' Validates a fixed-width license string against this machine, the clock and the installed
' version, then loads its fields into shared module-level variables that the rest of the program
' reads. leSeguranca drives everything: it reads each field by start position and width through
' Meio, may call RevalidaLicenca at several checkpoints, and may show messages, launch the
' authenticator or the updater, or end the process outright. The field reads must follow the
' hardware-serial check, and the feature flags must be set before the ECF-serial rule and the
' update step that use them. A True result means startup may go on; False means it must stop.
Partial Module FuncoesDados


    Public Function leSeguranca(ByVal valor As String, ByVal tela As Object) As Boolean
        ' The result stays False unless the function reaches the final Return True; when an
        ' exception is caught it is shown in a message box and the function returns this False.
        leSeguranca = False
        Try

            Dim serialHD As String
            ' sc supplies the disk serial used just below and, later, the encrypt and decrypt
            ' calls for the weekly revalidation date file.
            Dim sc As SegurancaMisterChef.ClasseCriptografia = New SegurancaMisterChef.ClasseCriptografia
            serialHD = sc.RetornaSerialHD()
            ' revalidado lets each later checkpoint skip RevalidaLicenca once a call has already
            ' succeeded; a failed attempt leaves it False, so the next checkpoint tries again.
            Dim revalidado As Boolean = False
            ' The license is bound to one disk: the serial stored at position 1131 (100 wide),
            ' trimmed and uppercased, must equal the serial read from this machine, or validation
            ' stops with False before any field is loaded.
            If UCase(serialHD) <> Trim(UCase(Meio(valor, 1131, 100))) Then
                MsgBox("A chave de segurança 1 (" & serialHD & ")  encontrada no seu computador não confere com a da sua licença (" & Trim(UCase(Meio(valor, 1131, 100))) & "), entre em contato com seu revendedor !", MsgBoxStyle.Critical, "Segurança")
                Return False
            End If

            ' The renewal date is kept as text and converted with CDate at every comparison below,
            ' so it must be in a format CDate accepts.
            LicencaDataRenovacao = Trim(UCase(Meio(valor, 1331, 10)))
            Licenca_Trava = CBool2(Trim(UCase(Meio(valor, 1371, 10))))
            ConfigLicenca = Meio(valor, 1, 10).Trim
            ' CaixaNumero comes from the two characters at position 11, and TerminalNumero is that
            ' value plus 31; for example, register "03" gives CaixaNumero 3 and TerminalNumero 34.
            CaixaNumero = C_dblCampo(Meio(valor, 11, 2).Trim)
            TerminalNumero = C_dblCampo(Meio(valor, 11, 2).Trim) + 31
            ' Pre-expiry warning: if the renewal date is 5 days ahead, DateDiff gives 5, which is
            ' at most 7, so the code tries to revalidate early and warns twice if that fails. A
            ' past date gives a negative number, which also falls in here.
            If DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(LicencaDataRenovacao)) <= 7 Then
                ' A string shorter than 1890 characters cannot hold the ECF model and serial
                ' fields, so the process ends at once through End and does not return.
                If valor.Length < 1890 Then
                    MsgBox("É necessário usar o software autenticador, não foi possível validar automáticamente seu sistema !", MsgBoxStyle.Critical, paf_nome)
                    End
                Else
                    Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim
                    Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim
                End If
                If revalidado = False Then
                    ' The value passed from position 1231 is a separate 100-wide field, distinct
                    ' from the disk serial at 1131.
                    If RevalidaLicenca(tela, ConfigLicenca, CaixaNumero, serialHD, Trim(Meio(valor, 1231, 100))) Then
                        revalidado = True
                    Else
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automáticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(LicencaDataRenovacao)) & " dia(s) de uso !", MsgBoxStyle.Exclamation, "Segurança")
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automáticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(LicencaDataRenovacao)) & " dia(s) de uso !", MsgBoxStyle.Exclamation, "Segurança")
                    End If
                End If
            End If
            ' Expired license: a successful revalidation here still ends the process after asking
            ' for a restart, so the new license is read on the next launch; a failed one returns
            ' False. When the pre-expiry block above has already revalidated, this block only
            ' shows the expiry message and validation continues.
            If CDate(CDate2(CStr(Now))) > CDate(LicencaDataRenovacao) Then
                MsgBox("Data de execução expirada !" & Chr(13) & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "Segurança")
                If valor.Length < 1890 Then
                    MsgBox("É necessário usar o software autenticador, não foi possível validar automáticamente seu sistema.", MsgBoxStyle.Critical, paf_nome)
                    End
                Else
                    Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim
                    Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim
                End If
                If revalidado = False Then
                    If RevalidaLicenca(tela, ConfigLicenca, CaixaNumero, serialHD, Trim(Meio(valor, 1231, 100))) Then
                        revalidado = True
                        Util.Formulario.dorme(500)
                        MsgBox("Sistema validado com sucesso !!! Será necessário iniciar o sistema novamente !", MsgBoxStyle.Exclamation, "Segurança")
                        End
                    Else
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automáticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation, "Segurança")
                        Return False
                    End If
                End If
            End If
            ' The run counter at position 1351 is compared with the limit at 1361; for example, a
            ' counter of 100 against a limit of 100 counts as used up and forces revalidation, and
            ' failure returns False.
            If C_dblCampo(Meio(valor, 1351, 10).Trim) >= C_dblCampo(Meio(valor, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execuções expirado !" & Chr(13) & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "Segurança")
                If revalidado = False Then
                    If RevalidaLicenca(tela, ConfigLicenca, CaixaNumero, serialHD, Trim(Meio(valor, 1231, 100))) Then
                        revalidado = True
                    Else
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automáticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation, "Segurança")
                        Return False
                    End If
                End If
            End If
            ' The owner's registration data sits in consecutive 100-wide fields starting at
            ' position 31; CNPJ and IE are the two 50-wide fields at 1031 and 1081.
            ConfigProprietarioLicenca = UCase(Trim(Meio(valor, 31, 100)))
            ConfigNomeFantasia = UCase(Trim(Meio(valor, 131, 100)))
            ConfigEndereco = UCase(Trim(Meio(valor, 231, 100)))
            ConfigNumero = UCase(Trim(Meio(valor, 331, 100)))
            ConfigComplemento = UCase(Trim(Meio(valor, 431, 100)))
            ConfigCidade = UCase(Trim(Meio(valor, 531, 100)))
            ConfigEstado = UCase(Trim(Meio(valor, 631, 100)))
            ConfigCEP = UCase(Trim(Meio(valor, 731, 100)))
            ConfigTelefone = UCase(Trim(Meio(valor, 831, 100)))
            ConfigFax = UCase(Trim(Meio(valor, 931, 100)))
            ConfigCNPJ = UCase(Trim(Meio(valor, 1031, 50)))
            ConfigIE = UCase(Trim(Meio(valor, 1081, 50)))
            ' getPed decides which feature groups the license may enable. When it is True, Office,
            ' ECF, BNF, launch-terminal, Portaria and NF-e are forced off and only the NFD group
            ' is read; when it is False, the reverse is true.
            If getPed() Then
                Licenca_Office = False
                Licenca_Office_QTDE = "0"
            Else
                If Meio(valor, 1401, 10).Trim <> "" Then
                    ' Quantity fields double as flags: "3" turns the feature on with quantity 3,
                    ' while "1" or "0" goes through CBool, which gives True with 1 or False with
                    ' 0. A blank field leaves both variables unchanged from before this call.
                    If Val(Meio(valor, 1401, 10).Trim) > 1 Then
                        Licenca_Office = True
                        Licenca_Office_QTDE = Val(Meio(valor, 1401, 10).Trim)
                    Else
                        Licenca_Office = CBool(Meio(valor, 1401, 10).Trim)
                        Licenca_Office_QTDE = Val(Meio(valor, 1401, 10).Trim)
                    End If
                End If
            End If
            If Not getPed() Then
                Licenca_BalcaoNFD = False
                Licenca_MesaNFD = False
                Licenca_CartaoNFD = False
                Licenca_EntregaNFD = False
                Licenca_TouchNFD = False
            Else
                ' Each one-character flag is set only when its position is non-blank; a blank
                ' position keeps whatever value the variable already held.
                If Meio(valor, 1411, 1).Trim <> "" Then Licenca_BalcaoNFD = CBool(Meio(valor, 1411, 1).Trim)
                If Meio(valor, 1412, 1).Trim <> "" Then Licenca_MesaNFD = CBool(Meio(valor, 1412, 1).Trim)
                If Meio(valor, 1413, 1).Trim <> "" Then Licenca_CartaoNFD = CBool(Meio(valor, 1413, 1).Trim)
                If Meio(valor, 1414, 1).Trim <> "" Then Licenca_EntregaNFD = CBool(Meio(valor, 1414, 1).Trim)
                If Meio(valor, 1415, 1).Trim <> "" Then Licenca_TouchNFD = CBool(Meio(valor, 1415, 1).Trim)
            End If
            If getPed() Then
                Licenca_BalcaoECF = False
                Licenca_MesaECF = False
                Licenca_CartaoECF = False
                Licenca_EntregaECF = False
                Licenca_TouchECF = False
            Else
                If Meio(valor, 1511, 1).Trim <> "" Then Licenca_BalcaoECF = CBool(Meio(valor, 1511, 1).Trim)
                If Meio(valor, 1512, 1).Trim <> "" Then Licenca_MesaECF = CBool(Meio(valor, 1512, 1).Trim)
                If Meio(valor, 1513, 1).Trim <> "" Then Licenca_CartaoECF = CBool(Meio(valor, 1513, 1).Trim)
                If Meio(valor, 1514, 1).Trim <> "" Then Licenca_EntregaECF = CBool(Meio(valor, 1514, 1).Trim)
                If Meio(valor, 1515, 1).Trim <> "" Then Licenca_TouchECF = CBool(Meio(valor, 1515, 1).Trim)
            End If
            If Meio(valor, 1611, 10).Trim <> "" Then
                Licenca_MT = CInt(Meio(valor, 1611, 10).Trim)
            Else
                Licenca_MT = 0
            End If
            If Meio(valor, 1621, 10).Trim <> "" Then
                Licenca_RF = CInt(Meio(valor, 1621, 10).Trim)
            Else
                Licenca_RF = 0
            End If
            If Meio(valor, 1631, 10).Trim <> "" Then
                Licenca_Pocket = CInt(Meio(valor, 1631, 10).Trim)
            Else
                Licenca_Pocket = 0
            End If
            ' Unlike its neighbours, the TEF flag has no else branch, so a blank field leaves the
            ' previous value in place.
            If Meio(valor, 1641, 10).Trim <> "" Then Licenca_TEF = CBool(Meio(valor, 1641, 10).Trim)
            If Meio(valor, 1651, 10).Trim <> "" Then
                ' Multilojas needs a positive quantity and a readable local configuration. It is
                ' switched off when the quantity is zero or negative, when the [Seletor de
                ' Webservice] query fails, or when that stored selector converts to True; only a
                ' successful query with a false selector enables it.
                Licenca_Multilojas_QTDE = CInt(Meio(valor, 1651, 10).Trim)
                If Licenca_Multilojas_QTDE <= 0 Then
                    Licenca_Multilojas = False
                ElseIf Not UsarCLS.ProcuraCampoBD1("Seletor de Webservice", UsarCLS.ConexaoDadosLocal, "SELECT [Seletor de Webservice] FROM [Configurações Rede]", False) Then
                    Licenca_Multilojas = False
                ElseIf CBool2(UsarCLS.Retorno1) Then
                    Licenca_Multilojas = False
                Else
                    Licenca_Multilojas = True
                End If
            Else
                Licenca_Multilojas = False
            End If
            ' A monitoring quantity of 0, which includes a blank field, disables monitoring; any
            ' other value enables it and becomes the quantity.
            If C_dblCampo(Meio(valor, 1661, 10).Trim) = 0 Then
                Licenca_Monitoramento = False
                Licenca_Monitoramento_QTDE = 0
            Else
                Licenca_Monitoramento = True
                Licenca_Monitoramento_QTDE = C_dblCampo(Meio(valor, 1661, 10).Trim)
            End If
            If Meio(valor, 1671, 100).Trim = "" Then
                Licenca_DiretorioSite = ""
            Else
                Licenca_DiretorioSite = Meio(valor, 1671, 100).Trim
            End If
            If Meio(valor, 1771, 10).Trim = "" Then
                Licenca_VersaoLiberada = ""
            Else
                Licenca_VersaoLiberada = Meio(valor, 1771, 10).Trim
            End If
            Dim ptoSeparador As Integer
            ' The licensed version is compared only by its part before the first dot; for example,
            ' "12.5" gives a dot at position 3, Meio takes "12", and an installed ConfigVersao of
            ' 11 is rejected with False. A value with no dot skips this check.
            ptoSeparador = InStr(Licenca_VersaoLiberada, ".", CompareMethod.Binary)
            If ptoSeparador > 0 Then
                If UsarCLS.C_dblCampo(ConfigVersao) < UsarCLS.C_dblCampo(Meio(Licenca_VersaoLiberada, 1, ptoSeparador - 1)) Then
                    MsgBox("A versão instalada (" & UsarCLS.C_dblCampo(ConfigVersao) & ") é anterior a versão autorizada na licença (" & UsarCLS.C_dblCampo(Meio(Licenca_VersaoLiberada, 1, ptoSeparador - 1)) & "), atualize seu sistema." & Chr(13) & "Entre em contato com seu revendedor!", MsgBoxStyle.Critical, paf_nome)
                    Return False
                End If
            End If
            If getPed() Then
                Licenca_Portaria = False
                Licenca_Portaria_Quantidade = "0"
            Else
                If Meio(valor, 1781, 10).Trim = "" Then
                    Licenca_Portaria = False
                    Licenca_Portaria_Quantidade = "0"
                ElseIf Val(Meio(valor, 1781, 10).Trim) > 1 Then
                    Licenca_Portaria = True
                    Licenca_Portaria_Quantidade = Val(Meio(valor, 1781, 10).Trim)
                Else
                    Licenca_Portaria = CBool(Meio(valor, 1781, 10).Trim)
                    Licenca_Portaria_Quantidade = Val(Meio(valor, 1781, 10).Trim)
                End If
            End If
            ' Fields from 1791 onward may be absent from older license strings, so a short string
            ' falls back to "0" here instead of reading past its end.
            If valor.Length < 1790 Then
                Licenca_Webservice = "0"
            Else
                If Meio(valor, 1791, 10).Trim <> "" Then
                    Licenca_Webservice = Meio(valor, 1791, 10).Trim
                Else
                    Licenca_Webservice = "0"
                End If
            End If
            If Meio(valor, 1801, 10).Trim = "" Then
                Licenca_TerminalServer = "0"
                Licenca_Vendas = "0"
            Else
                Licenca_TerminalServer = Meio(valor, 1801, 10).Trim
                If Meio(valor, 1401, 10).Trim <> "" Then
                    ' The sales quantity is read from position 1811, while the condition checks
                    ' the Office field at 1401.
                    Licenca_Vendas = Val(Meio(valor, 1811, 10).Trim)
                Else
                    Licenca_Vendas = "0"
                End If
            End If
            If valor.Length < 1790 Then
                ConfigFraseRevenda = "SELLERIO " & telefoneContato
            Else
                If Meio(valor, 1821, 50).Trim <> "" Then
                    ' The reseller phrase is trimmed and then cut to its first 40 characters.
                    ConfigFraseRevenda = Mid(Meio(valor, 1821, 50).Trim, 1, 40)
                Else
                    ConfigFraseRevenda = "SELLERIO " & telefoneContato
                End If
            End If
            If Meio(valor, 1881, 10).Trim <> "" Then
                Licenca_Revenda = CBool(Meio(valor, 1881, 10).Trim)
            Else
                Licenca_Revenda = False
            End If
            ' A resale license replaces the trade name and reseller phrase with fixed texts,
            ' overriding the values loaded above.
            If Licenca_Revenda = True Then
                ConfigNomeFantasia = " LICENCA DE REVENDA "
                ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA"
            End If
            ' The ECF model and serial are loaded here for every license, because the earlier
            ' reads only happen inside the renewal and expiry branches.
            Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim
            Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim
            If getPed() Then
                Licenca_BalcaoBNF = False
                Licenca_MesaBNF = False
                Licenca_CartaoBNF = False
                Licenca_EntregaBNF = False
                Licenca_TouchBNF = False
            Else
                If Meio(valor, 2001, 1).Trim <> "" Then Licenca_BalcaoBNF = CBool(Meio(valor, 2001, 1).Trim)
                If Meio(valor, 2002, 1).Trim <> "" Then Licenca_MesaBNF = CBool(Meio(valor, 2002, 1).Trim)
                If Meio(valor, 2003, 1).Trim <> "" Then Licenca_CartaoBNF = CBool(Meio(valor, 2003, 1).Trim)
                If Meio(valor, 2004, 1).Trim <> "" Then Licenca_EntregaBNF = CBool(Meio(valor, 2004, 1).Trim)
                If Meio(valor, 2005, 1).Trim <> "" Then Licenca_TouchBNF = CBool(Meio(valor, 2005, 1).Trim)
            End If

            If getPed() Then
                Licenca_Terminal_Lancamento = False
                Licenca_Terminal_Lancamento_QTDE = 0
            Else
                If C_dblCampo(Meio(valor, 2101, 10).Trim) = 0 Then
                    Licenca_Terminal_Lancamento = False
                    Licenca_Terminal_Lancamento_QTDE = 0
                Else
                    Licenca_Terminal_Lancamento = True
                    Licenca_Terminal_Lancamento_QTDE = C_dblCampo(Meio(valor, 2101, 10).Trim)
                End If
            End If

            ' An ECF-enabled, non-resale license with a blank ECF model, in state SC or AL or with
            ' ComPAF set, launches the authenticator and quits. ComPAF here still holds its value
            ' from before this call, since the field at 2741 is read further down.
            If (Licenca_BalcaoECF Or Licenca_MesaECF Or Licenca_CartaoECF Or Licenca_EntregaECF Or Licenca_TouchECF) And
                Trim(UsarCLS.Licenca_Modelo_ECF) = "" And (ConfigEstado = "SC" Or ConfigEstado = "AL" Or ComPAF) And Not Licenca_Revenda Then
                MsgBox("Número de série do ECF em branco no arquivo auxiliar, é necessário autenticar novamente !", MsgBoxStyle.Exclamation, paf_nome)
                Shell(arqAUT, AppWinStyle.NormalFocus)
                Application.Exit()
                End
            End If

            ' Licenca_Loja is cleared whenever the field converts to 0 through C_dblCampo, and
            ' otherwise keeps the trimmed text.
            If C_dblCampo(Meio(valor, 2111, 50).Trim) = 0 Then
                Licenca_Loja = ""
            Else
                Licenca_Loja = Meio(valor, 2111, 50).Trim
            End If
            If Meio(valor, 2161, 50).Trim = "" Then
                Licenca_FTP = ""
            Else
                Licenca_FTP = Meio(valor, 2161, 50).Trim
            End If
            If Meio(valor, 2211, 50).Trim = "" Then
                Licenca_Usuario_FTP = ""
            Else
                Licenca_Usuario_FTP = Meio(valor, 2211, 50).Trim
            End If
            If Meio(valor, 2261, 50).Trim = "" Then
                Licenca_Senha_FTP = ""
            Else
                Licenca_Senha_FTP = Meio(valor, 2261, 50).Trim
            End If
            ' An executable whose last-write time is later than the current clock means the clock
            ' has been set back. The license file and the registry entry for this license and
            ' register are then deleted, ignoring individual failures, and the process exits so
            ' the user must fix the clock and authenticate again.
            If IO.File.GetLastWriteTime("C:\Ms\Sellerionet\Sellerionet.exe") > Now Then
                Try
                    If IO.File.Exists("C:\Ms\Sellerionet\Licenca.seg") Then
                        Try
                            IO.File.Delete("C:\Ms\Sellerionet\Licenca.seg")
                        Catch ex As Exception
                        End Try
                        Try
                            DeletaPastaRegistroWindows("Software", ConfigLicenca, CaixaNumero)
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                End Try
                MsgBox("Ajuste seu relógio e autentique novamente o sistema !", MsgBoxStyle.Exclamation, paf_nome)
                Application.Exit()
                End
            End If
            If Meio(valor, 2311, 10).Trim = "" Then
                ' CBool("0") evaluates to False, so a blank field means no forced update.
                Licenca_Atualizar = CBool("0")
            Else
                Licenca_Atualizar = CBool2(Meio(valor, 2311, 10).Trim)
            End If
            If Meio(valor, 2321, 50).Trim = "" Then
                Licenca_Data_Atualizacao = "0"
            Else
                Licenca_Data_Atualizacao = Meio(valor, 2321, 50).Trim
            End If
            ' The update link is read from position 2371, but its blank test uses the update-date
            ' field at 2321; with an empty date the link becomes "0".
            If Meio(valor, 2321, 50).Trim = "" Then
                Licenca_Link_Atualizacao = "0"
            Else
                Licenca_Link_Atualizacao = Meio(valor, 2371, 100).Trim
            End If
            If Meio(valor, 2471, 10).Trim = "" Then
                Licenca_Fidelidade = False
                Licenca_Fidelidade_QTDE = 0
            Else
                ' The loyalty field serves both as a flag, through CBool2, and as a quantity,
                ' through Val.
                Licenca_Fidelidade = CBool2(Meio(valor, 2471, 10).Trim)
                Licenca_Fidelidade_QTDE = Val(Meio(valor, 2471, 10).Trim)
            End If
            If Meio(valor, 2481, 50).Trim = "" Then
                Licenca_Endereco_FDLE = ""
            Else
                Licenca_Endereco_FDLE = Meio(valor, 2481, 50).Trim
            End If
            If Meio(valor, 2531, 50).Trim = "" Then
                Licenca_Banco_FDLE = ""
            Else
                Licenca_Banco_FDLE = Meio(valor, 2531, 50).Trim
            End If
            If Meio(valor, 2581, 50).Trim = "" Then
                Licenca_Usuario_FDLE = ""
            Else
                Licenca_Usuario_FDLE = Meio(valor, 2581, 50).Trim
            End If
            If Meio(valor, 2631, 50).Trim = "" Then
                Licenca_Senha_FDLE = ""
            Else
                Licenca_Senha_FDLE = Meio(valor, 2631, 50).Trim
            End If
            If Meio(valor, 2681, 10).Trim = "" Then
                Licenca_Franquia = False
            Else
                Licenca_Franquia = CBool2(Meio(valor, 2681, 10).Trim)
            End If
            If Meio(valor, 2691, 50).Trim = "" Then
                Licenca_Grupo_Multiloja = ""
            Else
                Licenca_Grupo_Multiloja = Meio(valor, 2691, 50).Trim
            End If
            If Meio(valor, 2741, 10).Trim = "" Then
                ComPAF = False
            Else
                ComPAF = CBool2(Meio(valor, 2741, 10).Trim)
            End If
            If Meio(valor, 2751, 10).Trim = "" Then
                ' ComPrint is the only flag here that defaults to True when its field is blank.
                ComPrint = True
            Else
                ComPrint = CBool2(Meio(valor, 2751, 10).Trim)
            End If
            If getPed() Then
                Licenca_NFe = False
                Licenca_Quantidade_NFe = "0"
            Else
                If C_dblCampo(Meio(valor, 2761, 10).Trim) = 0 Then
                    Licenca_NFe = False
                    Licenca_Quantidade_NFe = "0"
                Else
                    Licenca_NFe = True
                    Licenca_Quantidade_NFe = C_dblCampo(Meio(valor, 2761, 10).Trim)
                End If
            End If
            ' SeVazio receives the untrimmed field, while the non-blank branch trims it before
            ' conversion.
            If SeVazio(Meio(valor, 2771, 10)) Then
                Licenca_GECF = False
            Else
                Licenca_GECF = CBool2(Meio(valor, 2771, 10).Trim)
            End If
            If SeVazio(Meio(valor, 2781, 10)) Then
                Licenca_Promo = False
            Else
                Licenca_Promo = CBool2(Trim(Meio(valor, 2781, 10)))
            End If
            If SeVazio(Meio(valor, 2791, 10)) Then
                Licenca_Live = False
            Else
                Licenca_Live = CBool2(Trim(Meio(valor, 2791, 10)))
            End If
            If Trim(Meio(valor, 2801, 10)) = "" Then
                Config_User_Live = ""
            Else
                Config_User_Live = Trim(Meio(valor, 2801, 10))
            End If
            If Trim(Meio(valor, 2811, 10)) = "" Then
                Config_Pass_Live = ""
            Else
                Config_Pass_Live = Trim(Meio(valor, 2811, 10))
            End If
            If Trim(Meio(valor, 2821, 10)) = "" Then
                Config_Tempo_Live = "0"
            Else
                Config_Tempo_Live = Trim(Meio(valor, 2821, 10))
            End If

            ' Without the update marker file, reauthentication is required when the string stops
            ' before position 2821 or when the version stored in the config file is lower than the
            ' running version plus release. For example, a stored "3.4" against a running "3.5"
            ' triggers it, unless the Autenticar key, which defaults to "1", has been set to
            ' something else.
            If Not Util.File.existe("C:\Ms\SelleRionet\Atualizacao.seg") Then
                If Len(valor) < 2821 Or Util.Numero.c_double(Util.ConfigFile.Ler("Geral", "Versao", "0", Util.ConfigFile.file)) < Util.Numero.c_double(ConfigVersao & "." & ConfigRelease) Then
                    If Util.ConfigFile.Ler("Geral", "Autenticar", "1", Util.ConfigFile.file) = "1" Then
                        MsgBox("Para uso desta versão e necessário autenticar novamente esta licença !", MsgBoxStyle.Exclamation, paf_nome)
                        Shell(arqAUT, AppWinStyle.NormalFocus)
                        Application.Exit()
                        End
                    End If
                End If
            End If

            ' When CampoLeUpdater returns True, the application exits at this point instead of
            ' returning.
            If CampoLeUpdater(False, "") Then
                Application.Exit()
                End
            Else
                If Not Licenca_Atualizar Then
                    If Licenca_Franquia Then
                        ' Franchise licenses without a pending forced update revalidate on
                        ' Wednesdays at most once per day. The date of the last successful
                        ' revalidation is stored encrypted in Autenticacao.txt, and the file is
                        ' written only on success, so a failed attempt is retried on the next
                        ' start.
                        If CDate(Now).DayOfWeek = DayOfWeek.Wednesday Then
                            If Not System.IO.File.Exists("C:\Ms\Sellerionet\Autenticacao.txt") Then
                                If Not revalidado Then
                                    If RevalidaLicenca(tela, ConfigLicenca, CaixaNumero, serialHD, Trim(Meio(valor, 1231, 100))) Then
                                        revalidado = True
                                        UsarCLS.WriteFileIO("C:\Ms\Sellerionet\Autenticacao.txt", sc.Criptografa(CDate2(CStr(Now)), True, "<CRYPTO_KEY>"), True)
                                    End If
                                End If
                            Else
                                ' The file contents go through Criptografa with False to recover
                                ' the stored date; any date other than today causes a new
                                ' revalidation.
                                If CDate(CDate2(CStr(Now))) <> CDate(sc.Criptografa(UsarCLS.LeArquivoTexto("C:\Ms\Sellerionet\Autenticacao.txt", False), False, "<CRYPTO_KEY>")) Then
                                    If Not revalidado Then
                                        If RevalidaLicenca(tela, ConfigLicenca, CaixaNumero, serialHD, Trim(Meio(valor, 1231, 100))) Then
                                            revalidado = True
                                            UsarCLS.WriteFileIO("C:\Ms\Sellerionet\Autenticacao.txt", sc.Criptografa(CDate2(CStr(Now)), True, "<CRYPTO_KEY>"), True)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Once the forced-update date arrives, ValidaAtualizacaoMaster must also
                    ' agree. If the update marker file is absent, the user is warned, the updater
                    ' is started from the link when that path exists locally, or otherwise
                    ' downloaded over FTP into C:\Ms\ and started only if the download succeeds,
                    ' and False is returned so startup stops.
                    If CDate(Licenca_Data_Atualizacao) <= CDate(CDate2(CStr(Now))) Then
                        If ValidaAtualizacaoMaster() Then
                            If Not System.IO.File.Exists("C:\Ms\SelleRionet\Atualizacao.seg") Then
                                MsgBox("MUITA ATENÇÃO !!! Seu sistema será atualizado neste momento. Não desligue o computador e certifique-se que a internet está operacional. Aguarde e acompanhe a instalação junto ao computador para iniciar o sistema. Em caso de problemas durante a atualização, entre em contato com o suporte no telefone indicado em sua etiqueta.", MsgBoxStyle.Exclamation, "Segurança")
                                If System.IO.File.Exists(Licenca_Link_Atualizacao) Then
                                    Dim proc As Process = Process.Start(Licenca_Link_Atualizacao, "")
                                Else
                                    If UsarNET.DownloadFileFTP("C:\Ms\", "AtualizadorSelleRionet", "ftp.updates.example", "Atualizador", "<FTP_PASSWORD>", "InstaladorSelleRioAtualizador.exe", False, False, False) Then
                                        Dim proc As Process = Process.Start("C:\Ms\InstaladorSelleRioAtualizador.exe", "")
                                    End If
                                End If
                                Return False
                            End If
                        End If
                    ElseIf DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(Licenca_Data_Atualizacao)) <= 7 Then
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Seu sistema deve ser atualizado até o dia: " & CDate2(Licenca_Data_Atualizacao) & ", restam " & DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(Licenca_Data_Atualizacao)) & " dia(s) de uso. Programe-se para iniciar o sistema mais cedo neste dia." & vbCrLf & " Execute a atualização em todos os seus computadores. Em caso de problemas entrar em contato com o suporte SelleRio.net", MsgBoxStyle.Information, "Segurança")
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Seu sistema deve ser atualizado até o dia: " & CDate2(Licenca_Data_Atualizacao) & ", restam " & DateDiff(DateInterval.Day, CDate2(CStr(Now)), CDate(Licenca_Data_Atualizacao)) & " dia(s) de uso. Programe-se para iniciar o sistema mais cedo neste dia." & vbCrLf & " Execute a atualização em todos os seus computadores. Em caso de problemas entrar em contato com o suporte SelleRio.net", MsgBoxStyle.Information, "Segurança")
                    End If
                End If
                ' This is the only successful exit, reached after every check has passed and all
                ' license fields have been loaded.
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Module
