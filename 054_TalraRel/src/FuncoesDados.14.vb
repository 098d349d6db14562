' Validates a fixed-layout license string at startup and loads its fields into shared
' configuration and license flags. leSeguranca first compares the string with the disk serial
' returned by ClasseCriptografia. It then runs the renewal-date, expiry and run-count checks,
' which may call RevalidaLicenca. After that it copies customer data, module flags, quantities,
' remote-service settings and update settings into Config, ComCLS and the Licenca_ globals.
' Several branches end the process with End, or start an external authenticator or updater instead
' of returning; br is attached to a downloader's completion event to launch the downloaded
' updater.
Imports ClassesDraveDex.Configuracoes
Imports TalraRel.VendasDados
Imports System.Windows.Forms
Imports SegurancaMisterChef.ClasseCriptografia
Imports System.Drawing.Printing
Imports Util.NetworkDiscovery
Imports RalreTix.Models
Partial Public Module FuncoesDados
#Region "Leitura de Dados e Conexão"
    ''' <summary>
    ''' Returns True only when every check passes and the last line is reached; explicit failures,
    ''' the early exits in the update branch and any exception caught at the end all leave the
    ''' Boolean default False. tela is passed on to RevalidaLicenca and CampoLeUpdater, and when it
    ''' is not Nothing it is cast to Form to read its Name, so it must be a Form or Nothing. Fields
    ''' are read from valor with Meio at fixed offsets; for example the customer blocks start at 31,
    ''' 131 and 231, each 100 wide.
    ''' </summary>
    Function leSeguranca(ByVal valor As String, ByVal tela As Object) As Boolean 'Valor de leitura, pode ser entrada ou da licença
        Dim hdSerial As String
        Dim lnum As Integer
        Dim criptografia As SegurancaMisterChef.ClasseCriptografia
        Dim numeroSerie As String
        Dim ChaveAltera As String
        ' Shared by every revalidation point below: once one RevalidaLicenca call succeeds, the
        ' later checks skip theirs, so a run makes at most one successful revalidation request.
        Dim validado As Boolean = False
        Try
            criptografia = New SegurancaMisterChef.ClasseCriptografia
            hdSerial = criptografia.RetornaSerialHD()
            validado = False
            ' The upper-cased disk serial is compared with the trimmed, upper-cased license field;
            ' the serial itself is not trimmed, so surrounding spaces in it would fail the match.
            numeroSerie = Trim(UCase(Meio(valor, 1131, 100)))
            If UCase(hdSerial) <> numeroSerie Then
                MsgBox("A chave de segurança 1 (" & hdSerial & ")  encontrada no seu computador não confere com a da sua licença (" & numeroSerie & "), entre em contato com seu revendedor !", MsgBoxStyle.Critical, "Segurança")
                leSeguranca = False
                Exit Function
            End If
            ' Kept as text; the CDate calls below parse it, and an unparsable value throws into
            ' the final Catch, which yields False.
            LicencaDataRenovacao = Trim(UCase(Meio(valor, 1331, 10)))
            Licenca_Trava = CBool2(Trim(UCase(Meio(valor, 1371, 10))))
            ' The license number and register number come from the first twelve characters; both
            ' also identify the registry folder that is removed when the clock is found set back.
            Config.ConfigLicenca = Meio(valor, 1, 10).Trim()
            Config.CaixaNumero = CStr(C_dblCampo(Meio(valor, 11, 2).Trim()))
            ' The terminal number is the register number plus 31: a field of "05" gives
            ' CaixaNumero "5" and TerminalNumero "36".
            Config.TerminalNumero = CStr(C_dblCampo(Meio(valor, 11, 2).Trim()) + 31)

            ' Revalidation is attempted up to a week before the renewal date: with renewal five
            ' days ahead DateDiff gives 5, and 5 <= 7, so RevalidaLicenca runs. Strings shorter
            ' than 1890 lack the ECF model and serial fields and end the program here.
            If DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(LicencaDataRenovacao)) <= 7 Then
                If valor.Length < 1890 Then
                    MsgBox("É necessário usar o software autenticador, não foi possível validar automaticamente seu sistema !", MsgBoxStyle.Critical, Config.paf_nome)
                    End
                Else
                    Config.Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim()
                    Config.Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim()
                End If
                If Not validado Then
                    If RevalidaLicenca(tela, Config.ConfigLicenca, Config.CaixaNumero, hdSerial, Trim(Meio(valor, 1231, 100))) Then
                        validado = True
                    Else
                        ' Inside the grace week a failed revalidation only warns twice with the
                        ' remaining day count, and startup continues.
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(LicencaDataRenovacao)) & " dia(s) de uso !", MsgBoxStyle.Exclamation, "Segurança")
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(LicencaDataRenovacao)) & " dia(s) de uso !", MsgBoxStyle.Exclamation, "Segurança")
                    End If
                End If
            End If

            ' Past the renewal date a successful revalidation still terminates the process, so the
            ' next start reads the renewed license; a failed one returns False.
            If CDate(CDate2(CStr(Now))) > CDate(LicencaDataRenovacao) Then
                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "Segurança")
                If valor.Length < 1890 Then
                    MsgBox("É necessário usar o software autenticador, não foi possível validar automaticamente seu sistema.", MsgBoxStyle.Critical, Config.paf_nome)
                    End
                Else
                    Config.Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim()
                    Config.Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim()
                End If
                If Not validado Then
                    If RevalidaLicenca(tela, Config.ConfigLicenca, Config.CaixaNumero, hdSerial, Trim(Meio(valor, 1231, 100))) Then
                        validado = True
                        Util.Formulario.dorme(500)
                        MsgBox("Sistema validado com sucesso !!! Será necessário iniciar o sistema novamente !", MsgBoxStyle.Exclamation, "Segurança")
                        End
                    Else
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation, "Segurança")
                        leSeguranca = False
                        Exit Function
                    End If
                End If
            End If

            ' Triggers when the first counter is not below the second, e.g. 50 against a limit of
            ' 50; a successful revalidation lets startup go on.
            If C_dblCampo(Meio(valor, 1351, 10).Trim()) >= C_dblCampo(Meio(valor, 1361, 10).Trim()) Then
                MsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "Segurança")
                If Not validado Then
                    If RevalidaLicenca(tela, Config.ConfigLicenca, Config.CaixaNumero, hdSerial, Trim(Meio(valor, 1231, 100))) Then
                        validado = True
                    Else
                        Util.Formulario.dorme(500)
                        MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation, "Segurança")
                        leSeguranca = False
                        Exit Function
                    End If
                End If
            End If

            ' Customer identification fields fill consecutive 100-character blocks from 31 to
            ' 1030, followed by CNPJ and IE in 50-character blocks.
            Config.ConfigProprietarioLicenca = UCase(Trim(Meio(valor, 31, 100)))
            Config.ConfigNomeFantasia = UCase(Trim(Meio(valor, 131, 100)))
            Config.ConfigEndereco = UCase(Trim(Meio(valor, 231, 100)))
            Config.ConfigNumero = UCase(Trim(Meio(valor, 331, 100)))
            Config.ConfigComplemento = UCase(Trim(Meio(valor, 431, 100)))
            Config.ConfigCidade = UCase(Trim(Meio(valor, 531, 100)))
            Config.ConfigEstado = UCase(Trim(Meio(valor, 631, 100)))
            Config.ConfigCEP = UCase(Trim(Meio(valor, 731, 100)))
            Config.ConfigTelefone = UCase(Trim(Meio(valor, 831, 100)))
            Config.ConfigFax = UCase(Trim(Meio(valor, 931, 100)))
            Config.ConfigCNPJ = UCase(Trim(Meio(valor, 1031, 50)))
            Config.ConfigIE = UCase(Trim(Meio(valor, 1081, 50)))
            ' The state is also written to the ini file under Dados do Cliente.
            Util.ConfigFile.Gravar("Dados do Cliente", "Estado", Config.ConfigEstado, "C:\ms\dravedex\dravedex.ini")

            ' When getPed() is True the office license is off. Otherwise a value above 1 is a
            ' quantity that also switches it on: "3" gives True and "3", while "1" or "0" go
            ' through CBool and give True/"1" or False/"0". An empty field leaves both globals
            ' unchanged.
            If getPed() Then
                Licenca_Office = False
                Licenca_Office_QTDE = "0"
            ElseIf Meio(valor, 1401, 10).Trim() <> "" Then
                If Val(Meio(valor, 1401, 10).Trim()) > 1 Then
                    Licenca_Office = True
                    Licenca_Office_QTDE = CStr(Val(Meio(valor, 1401, 10).Trim()))
                Else
                    Licenca_Office = CBool(Meio(valor, 1401, 10).Trim())
                    Licenca_Office_QTDE = CStr(Val(Meio(valor, 1401, 10).Trim()))
                End If
            End If

            ' The five one-character NFD flags are loaded only when getPed() is True; otherwise
            ' they are forced off. An empty character keeps the flag's previous value.
            If Not getPed() Then
                Licenca_BalcaoNFD = False
                Licenca_MesaNFD = False
                Licenca_CartaoNFD = False
                Licenca_EntregaNFD = False
                Licenca_TouchNFD = False
            Else
                If Meio(valor, 1411, 1).Trim() <> "" Then
                    Licenca_BalcaoNFD = CBool(Meio(valor, 1411, 1).Trim())
                End If
                If Meio(valor, 1412, 1).Trim() <> "" Then
                    Licenca_MesaNFD = CBool(Meio(valor, 1412, 1).Trim())
                End If
                If Meio(valor, 1413, 1).Trim() <> "" Then
                    Licenca_CartaoNFD = CBool(Meio(valor, 1413, 1).Trim())
                End If
                If Meio(valor, 1414, 1).Trim() <> "" Then
                    Licenca_EntregaNFD = CBool(Meio(valor, 1414, 1).Trim())
                End If
                If Meio(valor, 1415, 1).Trim() <> "" Then
                    Licenca_TouchNFD = CBool(Meio(valor, 1415, 1).Trim())
                End If
            End If

            ' Licenca_PED is computed from the raw NFD characters whatever getPed() returns, so it
            ' can be True even when the NFD flags above were cleared.
            Licenca_PED = (Meio(valor, 1411, 1).Trim() <> "" AndAlso CBool(Meio(valor, 1411, 1).Trim())) Or _
                          (Meio(valor, 1412, 1).Trim() <> "" AndAlso CBool(Meio(valor, 1412, 1).Trim())) Or _
                          (Meio(valor, 1413, 1).Trim() <> "" AndAlso CBool(Meio(valor, 1413, 1).Trim())) Or _
                          (Meio(valor, 1414, 1).Trim() <> "" AndAlso CBool(Meio(valor, 1414, 1).Trim())) Or _
                          (Meio(valor, 1415, 1).Trim() <> "" AndAlso CBool(Meio(valor, 1415, 1).Trim()))

            ' The ECF flags follow the opposite rule to NFD: they are cleared when getPed() is
            ' True and read from offsets 1511 to 1515 otherwise.
            If getPed() Then
                Licenca_BalcaoECF = False
                Licenca_MesaECF = False
                Licenca_CartaoECF = False
                Licenca_EntregaECF = False
                Licenca_TouchECF = False
            Else
                If Meio(valor, 1511, 1).Trim() <> "" Then
                    Licenca_BalcaoECF = CBool(Meio(valor, 1511, 1).Trim())
                End If
                If Meio(valor, 1512, 1).Trim() <> "" Then
                    Licenca_MesaECF = CBool(Meio(valor, 1512, 1).Trim())
                End If
                If Meio(valor, 1513, 1).Trim() <> "" Then
                    Licenca_CartaoECF = CBool(Meio(valor, 1513, 1).Trim())
                End If
                If Meio(valor, 1514, 1).Trim() <> "" Then
                    Licenca_EntregaECF = CBool(Meio(valor, 1514, 1).Trim())
                End If
                If Meio(valor, 1515, 1).Trim() <> "" Then
                    Licenca_TouchECF = CBool(Meio(valor, 1515, 1).Trim())
                End If
            End If

            ' Empty counts become 0; a non-numeric value makes CInt throw into the Catch.
            If Meio(valor, 1611, 10).Trim() <> "" Then
                Licenca_MT = CInt(Meio(valor, 1611, 10).Trim())
            Else
                Licenca_MT = 0
            End If
            If Meio(valor, 1621, 10).Trim() <> "" Then
                Licenca_RF = CInt(Meio(valor, 1621, 10).Trim())
            Else
                Licenca_RF = 0
            End If
            If Meio(valor, 1631, 10).Trim() <> "" Then
                Licenca_Pocket = CInt(Meio(valor, 1631, 10).Trim())
            Else
                Licenca_Pocket = 0
            End If
            If Meio(valor, 1641, 10).Trim() <> "" Then
                Licenca_TEF = CBool(Meio(valor, 1641, 10).Trim())
            End If

            ' Multi-store is on only when the quantity is positive, the local query for the
            ' webservice selector succeeds, and the value it leaves in ComCLS.Retorno1 reads as
            ' false through CBool2.
            If Meio(valor, 1651, 10).Trim() <> "" Then
                Licenca_Multilojas_QTDE = CInt(Meio(valor, 1651, 10).Trim())
                If Licenca_Multilojas_QTDE <= 0 Then
                    Licenca_Multilojas = False
                ElseIf Not ComCLS.ProcuraCampoBD1("Seletor de Webservice", Config.ConexaoDadosLocal, "SELECT [Seletor de Webservice] FROM [Configurações Rede]", False, True) Then
                    Licenca_Multilojas = False
                ElseIf CBool2(ComCLS.Retorno1) Then
                    Licenca_Multilojas = False
                Else
                    Licenca_Multilojas = True
                End If
            Else
                Licenca_Multilojas = False
            End If

            ' A monitoring quantity that C_dblCampo reads as zero, including an empty field,
            ' disables monitoring; any other number enables it and is stored as text.
            If C_dblCampo(Meio(valor, 1661, 10).Trim()) = 0 Then
                Licenca_Monitoramento = False
                Licenca_Monitoramento_QTDE = CStr(0)
            Else
                Licenca_Monitoramento = True
                Licenca_Monitoramento_QTDE = CStr(C_dblCampo(Meio(valor, 1661, 10).Trim()))
            End If

            If Meio(valor, 1671, 100).Trim() = "" Then
                Licenca_DiretorioSite = ""
            Else
                Licenca_DiretorioSite = Meio(valor, 1671, 100).Trim()
            End If
            If Meio(valor, 1771, 10).Trim() = "" Then
                Licenca_VersaoLiberada = ""
            Else
                Licenca_VersaoLiberada = Meio(valor, 1771, 10).Trim()
            End If

            ' Only the part before the first dot of the licensed version is compared: "12.4" gives
            ' lnum 3 and "12", so an installed ConfigVersao of 11 returns False. A value without a
            ' dot skips the check.
            lnum = InStr(Licenca_VersaoLiberada, ".")
            If lnum > 0 AndAlso Util.Conversoes.Converters.C_dblCampo(Config.ConfigVersao) < Util.Conversoes.Converters.C_dblCampo(Meio(Licenca_VersaoLiberada, 1, lnum - 1)) Then
                MsgBox("A versão instalada (" & Util.Conversoes.Converters.C_dblCampo(Config.ConfigVersao) & ") é anterior a versão autorizada na licença (" & Util.Conversoes.Converters.C_dblCampo(Meio(Licenca_VersaoLiberada, 1, lnum - 1)) & "), atualize seu sistema." & vbCr & "Entre em contato com seu revendedor!", MsgBoxStyle.Critical, Config.paf_nome)
                leSeguranca = False
                Exit Function
            End If

            ' Same pattern as the office field: forced off when getPed() is True or the field is
            ' empty, a quantity above 1 enables it, otherwise CBool decides.
            If getPed() Then
                Licenca_Portaria = False
                Licenca_Portaria_Quantidade = "0"
            ElseIf Meio(valor, 1781, 10).Trim() = "" Then
                Licenca_Portaria = False
                Licenca_Portaria_Quantidade = "0"
            ElseIf Val(Meio(valor, 1781, 10).Trim()) > 1 Then
                Licenca_Portaria = True
                Licenca_Portaria_Quantidade = CStr(Val(Meio(valor, 1781, 10).Trim()))
            Else
                Licenca_Portaria = CBool(Meio(valor, 1781, 10).Trim())
                Licenca_Portaria_Quantidade = CStr(Val(Meio(valor, 1781, 10).Trim()))
            End If

            ' Shorter strings fall back to "0" for the webservice setting.
            If valor.Length < 1790 Then
                Licenca_Webservice = "0"
            ElseIf Meio(valor, 1791, 10).Trim() <> "" Then
                Licenca_Webservice = Meio(valor, 1791, 10).Trim()
            Else
                Licenca_Webservice = "0"
            End If

            ' An empty terminal-server field sets both it and sales to "0"; otherwise sales are
            ' read from 1811 only when the field at 1401 is non-empty.
            If Meio(valor, 1801, 10).Trim() = "" Then
                Licenca_TerminalServer = "0"
                Licenca_Vendas = "0"
            Else
                Licenca_TerminalServer = Meio(valor, 1801, 10).Trim()
                If Meio(valor, 1401, 10).Trim() <> "" Then
                    Licenca_Vendas = CStr(Val(Meio(valor, 1811, 10).Trim()))
                Else
                    Licenca_Vendas = "0"
                End If
            End If

            ' Shorter strings, or an empty phrase field, get a fixed phrase followed by the
            ' contact telephone.
            If valor.Length < 1790 Then
                Config.ConfigFraseRevenda = "SELLERIO " & Config.telefoneContato
            ElseIf Meio(valor, 1821, 40).Trim() <> "" Then
                Config.ConfigFraseRevenda = Left(Meio(valor, 1821, 40).Trim(), 40)
            Else
                Config.ConfigFraseRevenda = "SELLERIO " & Config.telefoneContato
            End If

            If Meio(valor, 1881, 10).Trim() <> "" Then
                Licenca_Revenda = CBool(Meio(valor, 1881, 10).Trim())
            Else
                Licenca_Revenda = False
            End If
            ' A reseller license overrides the trade name and phrase loaded above, so this block
            ' must stay after those assignments.
            If Licenca_Revenda Then
                Config.ConfigNomeFantasia = " LICENCA DE REVENDA "
                Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA"
            End If

            ' Loaded unconditionally here, overwriting any value the date branches set from the
            ' same offsets.
            Config.Licenca_Modelo_ECF = UCase(Meio(valor, 1890, 60)).Trim()
            Config.Licenca_Serie_ECF = UCase(Meio(valor, 1950, 50)).Trim()

            ' With getPed() True, both the counter and touch flags come from the single character
            ' at 2001 and the other BNF flags are off; otherwise each flag has its own character
            ' from 2001 to 2005.
            If getPed() Then
                If Meio(valor, 2001, 1).Trim() <> "" Then
                    Licenca_BalcaoBNF = CBool(Meio(valor, 2001, 1).Trim())
                End If
                Licenca_MesaBNF = False
                Licenca_CartaoBNF = False
                Licenca_EntregaBNF = False
                If Meio(valor, 2001, 1).Trim() <> "" Then
                    Licenca_TouchBNF = CBool(Meio(valor, 2001, 1).Trim())
                End If
            Else
                If Meio(valor, 2001, 1).Trim() <> "" Then
                    Licenca_BalcaoBNF = CBool(Meio(valor, 2001, 1).Trim())
                End If
                If Meio(valor, 2002, 1).Trim() <> "" Then
                    Licenca_MesaBNF = CBool(Meio(valor, 2002, 1).Trim())
                End If
                If Meio(valor, 2003, 1).Trim() <> "" Then
                    Licenca_CartaoBNF = CBool(Meio(valor, 2003, 1).Trim())
                End If
                If Meio(valor, 2004, 1).Trim() <> "" Then
                    Licenca_EntregaBNF = CBool(Meio(valor, 2004, 1).Trim())
                End If
                If Meio(valor, 2005, 1).Trim() <> "" Then
                    Licenca_TouchBNF = CBool(Meio(valor, 2005, 1).Trim())
                End If
            End If

            If getPed() Then
                Licenca_Terminal_Lancamento = False
                Licenca_Terminal_Lancamento_QTDE = CStr(0)
            ElseIf C_dblCampo(Meio(valor, 2101, 10).Trim()) = 0 Then
                Licenca_Terminal_Lancamento = False
                Licenca_Terminal_Lancamento_QTDE = CStr(0)
            Else
                Licenca_Terminal_Lancamento = True
                Licenca_Terminal_Lancamento_QTDE = CStr(C_dblCampo(Meio(valor, 2101, 10).Trim()))
            End If

            ' An enabled ECF flag with a blank ECF model launches the authenticator and ends the
            ' program, unless the license is a reseller one. comTempECF is set True further down
            ' in this function, so on a later call in the same process the state test no longer
            ' limits this to SC or AL.
            If (Licenca_BalcaoECF Or Licenca_MesaECF Or Licenca_CartaoECF Or Licenca_EntregaECF Or Licenca_TouchECF) And Trim(Config.Licenca_Modelo_ECF) = "" And (Config.ConfigEstado = "SC" Or Config.ConfigEstado = "AL" Or ComCLS.comTempECF) And Not Licenca_Revenda Then
                MsgBox("Número de série do ECF em branco no arquivo auxiliar, é necessário autenticar novamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Shell("c:\ms\dravedex\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End
            End If

            ' The store field is kept only when C_dblCampo reads it as non-zero; otherwise it is
            ' cleared.
            If C_dblCampo(Meio(valor, 2111, 50).Trim()) = 0 Then
                Licenca_Loja = ""
            Else
                Licenca_Loja = Meio(valor, 2111, 50).Trim()
            End If
            If Meio(valor, 2161, 50).Trim() = "" Then
                Licenca_FTP = ""
            Else
                Licenca_FTP = Meio(valor, 2161, 50).Trim()
            End If
            If Meio(valor, 2211, 50).Trim() = "" Then
                Licenca_Usuario_FTP = ""
            Else
                Licenca_Usuario_FTP = Meio(valor, 2211, 50).Trim()
            End If
            If Meio(valor, 2261, 50).Trim() = "" Then
                Licenca_Senha_FTP = ""
            Else
                Licenca_Senha_FTP = Meio(valor, 2261, 50).Trim()
            End If

            ' A PDV executable whose write time is later than the current clock is taken as the
            ' clock being set back. The local license file and the registry folder for this
            ' license and register are then removed, with each failure ignored, and the program
            ' ends.
            If System.IO.File.GetLastWriteTime("c:\ms\dravedex\PDV\Dravedex.exe") > Now Then
                Try
                    If System.IO.File.Exists("C:\ms\dravedex\Licenca.seg") Then
                        Try
                            System.IO.File.Delete("C:\ms\dravedex\Licenca.seg")
                        Catch ex As Exception
                        End Try
                        Try
                            ComCLS.DeletaPastaRegistroWindows("Software", Config.ConfigLicenca, Config.CaixaNumero)
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                End Try
                MsgBox("Ajuste seu relógio e autentique novamente o sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Application.Exit()
                End
            End If

            ' Update settings are a flag, a deadline date and an installer location; an empty date
            ' field stores "0" for both the date and the location.
            If Meio(valor, 2311, 10).Trim() = "" Then
                Licenca_Atualizar = CBool("0")
            Else
                Licenca_Atualizar = CBool2(Meio(valor, 2311, 10).Trim())
            End If
            If Meio(valor, 2321, 50).Trim() = "" Then
                Licenca_Data_Atualizacao = "0"
            Else
                Licenca_Data_Atualizacao = Meio(valor, 2321, 50).Trim()
            End If
            If Meio(valor, 2321, 50).Trim() = "" Then
                Licenca_Link_Atualizacao = "0"
            Else
                Licenca_Link_Atualizacao = Meio(valor, 2371, 100).Trim()
            End If

            ' The loyalty field is read twice: CBool2 gives the flag and Val the quantity.
            If Meio(valor, 2471, 10).Trim() = "" Then
                Licenca_Fidelidade = False
                Licenca_Fidelidade_QTDE = CStr(0)
            Else
                Licenca_Fidelidade = CBool2(Meio(valor, 2471, 10).Trim())
                Licenca_Fidelidade_QTDE = CStr(Val(Meio(valor, 2471, 10).Trim()))
            End If
            If Meio(valor, 2481, 50).Trim() = "" Then
                Licenca_Endereco_FDLE = ""
            Else
                Licenca_Endereco_FDLE = Meio(valor, 2481, 50).Trim()
            End If
            If Meio(valor, 2531, 50).Trim() = "" Then
                Licenca_Banco_FDLE = ""
            Else
                Licenca_Banco_FDLE = Meio(valor, 2531, 50).Trim()
            End If
            If Meio(valor, 2581, 50).Trim() = "" Then
                Licenca_Usuario_FDLE = ""
            Else
                Licenca_Usuario_FDLE = Meio(valor, 2581, 50).Trim()
            End If
            If Meio(valor, 2631, 50).Trim() = "" Then
                Licenca_Senha_FDLE = ""
            Else
                Licenca_Senha_FDLE = Meio(valor, 2631, 50).Trim()
            End If
            ' The franchise flag drives the Wednesday revalidation below.
            If Meio(valor, 2681, 10).Trim() = "" Then
                Licenca_Franquia = False
            Else
                Licenca_Franquia = CBool2(Meio(valor, 2681, 10).Trim())
            End If
            If Meio(valor, 2691, 50).Trim() = "" Then
                Licenca_Grupo_Multiloja = ""
            Else
                Licenca_Grupo_Multiloja = Meio(valor, 2691, 50).Trim()
            End If

            ' Set on every run that reaches this line; the print flag after it defaults to True
            ' when its field is empty.
            ComCLS.comTempECF = True
            If Meio(valor, 2751, 10).Trim() = "" Then
                ComCLS.ComPrint = True
            Else
                ComCLS.ComPrint = CBool2(Meio(valor, 2751, 10).Trim())
            End If

            ' NFe is off when getPed() is True or its quantity is zero; otherwise the quantity is
            ' stored as text.
            If getPed() Then
                Licenca_NFe = False
                Licenca_Quantidade_NFe = "0"
            ElseIf C_dblCampo(Meio(valor, 2761, 10).Trim()) = 0 Then
                Licenca_NFe = False
                Licenca_Quantidade_NFe = "0"
            Else
                Licenca_NFe = True
                Licenca_Quantidade_NFe = CStr(C_dblCampo(Meio(valor, 2761, 10).Trim()))
            End If

            ' For the optional flags and credentials below, an empty field falls back to False, an
            ' empty string or "0".
            If SeVazio(Meio(valor, 2771, 10)) Then
                Licenca_GECF = False
            Else
                Licenca_GECF = CBool2(Meio(valor, 2771, 10).Trim())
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
            If Trim(Meio(valor, 2831, 10)) = "" Then
                ComCLS.nfe_Emite = False
            Else
                ComCLS.nfe_Emite = CBool2(Trim(Meio(valor, 2831, 10)))
            End If
            If SeVazio(Meio(valor, 2841, 10)) Then
                Licenca_Gerador_Relatorio = False
            Else
                Licenca_Gerador_Relatorio = CBool2(Meio(valor, 2841, 10).Trim())
            End If
            If Meio(valor, 2921, 10).Trim() = "" Then
                Licenca_PedidoOnline = False
            Else
                Licenca_PedidoOnline = Util.Conversoes.Converters.CBool2(Meio(valor, 2921, 10).Trim())
            End If
            If SeVazio(Meio(valor, 2851, 10)) Then
                Licenca_Entrega_Programada = False
            Else
                Licenca_Entrega_Programada = CBool2(Meio(valor, 2851, 10).Trim())
            End If

            ' Forces reauthentication when three things hold: no update marker file exists, the
            ' ini switch Autenticar is "1" (its default), and either the string is shorter than
            ' 2821 or the ini Versao is below the running version and release joined with a dot.
            If Not Util.File.existe("C:\Ms\DraveDex\Atualizacao.seg") AndAlso (Len(valor) < 2821 Or Util.Numero.c_double(Util.ConfigFile.Ler("Geral", "Versao", "0", Util.ConfigFile.file)) < Util.Numero.c_double(Config.ConfigVersao & "." & Config.ConfigRelease)) AndAlso Util.ConfigFile.Ler("Geral", "Autenticar", "1", Util.ConfigFile.file) = "1" Then
                MsgBox("Para uso desta versão e necessário autenticar novamente esta licença !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Shell("c:\ms\dravedex\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End
            End If

            ' When CampoLeUpdater returns True the program ends here.
            If CampoLeUpdater(False, "", tela) Then
                Application.Exit()
                End
                Exit Function
            End If

            ' Without a pending update, franchise licenses revalidate on Wednesdays. The stored
            ' file text is passed through Criptografa and compared as a date with today. If the
            ' file is missing or the date differs and revalidation succeeds, today's date is
            ' written back through Criptografa, so later runs on the same Wednesday skip the call.
            If Not Licenca_Atualizar Then
                If Licenca_Franquia Then
                    If Now.DayOfWeek = DayOfWeek.Wednesday Then
                        If Not System.IO.File.Exists("C:\Ms\Dravedex\Autenticacao.txt") OrElse CDate(CDate2(CStr(Now))) <> CDate(criptografia.Criptografa(Util.FileIO.LeArquivoTexto("C:\Ms\Dravedex\Autenticacao.txt", False), False, "CHAVE_AUTENTICACAO")) Then
                            If Not validado Then
                                If RevalidaLicenca(tela, Config.ConfigLicenca, Config.CaixaNumero, hdSerial, Trim(Meio(valor, 1231, 100))) Then
                                    validado = True
                                    ComCLS.WriteFileIO("C:\Ms\Dravedex\Autenticacao.txt", criptografia.Criptografa(CDate2(CStr(Now)), True, "CHAVE_AUTENTICACAO"), True)
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf CDate(Licenca_Data_Atualizacao) <= CDate(CDate2(CStr(Now))) Then
                ' Once the update deadline is reached, ValidaAtualizacaoMaster accepts the form's
                ' name and no marker file exists, an installer is started and the function exits
                ' without setting True, so the caller sees False. The licensed installer location
                ' is tried first if it exists as a file, then the local updater in silent mode,
                ' and otherwise a download whose completion runs br.
                If tela IsNot Nothing Then
                    If ValidaAtualizacaoMaster(CType(tela, Form).Name) AndAlso Not System.IO.File.Exists("C:\Ms\DraveDex\Atualizacao.seg") Then
                        MsgBox("MUITA ATENÇÃO !!! Seu sistema será atualizado neste momento. Não desligue o computador e certifique-se que a internet está operacional. Aguarde e acompanhe a instalação junto ao computador para iniciar o sistema. Em caso de problemas durante a atualização, entre em contato com o suporte.", MsgBoxStyle.Exclamation, "Segurança")
                        If System.IO.File.Exists(Licenca_Link_Atualizacao) Then
                            Dim processoAtualizacao As Process = Process.Start(Licenca_Link_Atualizacao, "")
                            Exit Function
                        End If
                        If System.IO.File.Exists("C:\Ms\Atualizador\Atualizador.exe") Then
                            Dim processoAtualizador As Process = Process.Start("C:\Ms\Atualizador\Atualizador.exe", "/SILENT")
                        Else
                            Dim gerenciador As New Util.AsyncManager()
                            gerenciador.MessageProgressBar = "Baixando atualizador automático. Aguarde ..."
                            Dim downloader As New RenroNex.Web.FileDownloader()
                            AddHandler downloader.ProgressChanged, Sub()
                                                                   End Sub
                            ' br receives the downloaded file name and starts it with the same
                            ' silent switch as the local updater.
                            AddHandler downloader.DownloadCompleted, AddressOf br
                            gerenciador.InvokeAsync(Sub()
                                                    End Sub, True)
                        End If
                        Exit Function
                    End If
                End If
            ElseIf DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(Licenca_Data_Atualizacao)) <= 7 Then
                ' Within seven days of the update deadline two identical notices show the date and
                ' the remaining days, and startup then continues.
                Util.Formulario.dorme(500)
                MsgBox("MUITA ATENÇÃO !!! Seu sistema deve ser atualizado até o dia: " & CDate2(Licenca_Data_Atualizacao) & ", restam " & DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(Licenca_Data_Atualizacao)) & " dia(s) de uso. Programe-se para iniciar o sistema mais cedo neste dia." & vbCrLf & " Execute a atualização em todos os seus computadores. Em caso de problemas entrar em contato com o suporte Pririro SelleRio", MsgBoxStyle.Information, "Segurança")
                Util.Formulario.dorme(500)
                MsgBox("MUITA ATENÇÃO !!! Seu sistema deve ser atualizado até o dia: " & CDate2(Licenca_Data_Atualizacao) & ", restam " & DateDiff(DateInterval.Day, CDate(CDate2(CStr(Now))), CDate(Licenca_Data_Atualizacao)) & " dia(s) de uso. Programe-se para iniciar o sistema mais cedo neste dia." & vbCrLf & " Execute a atualização em todos os seus computadores. Em caso de problemas entrar em contato com o suporte Pririro SelleRio", MsgBoxStyle.Information, "Segurança")
            End If

            ' Reached only when no check above failed or ended the program.
            leSeguranca = True
        Catch ex As Exception
            ' Any exception, including a failed date or number conversion of a license field, is
            ' shown to the user and leaves the result False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The updater download has finished: it is run as the installed Atualizador.exe is above.
    ''' </summary>
    Private Sub br(ByVal fileName As String)
        ' Process.Start returns as soon as the updater is launched, without waiting for it to
        ' finish.
        Process.Start(fileName, "/SILENT")
    End Sub

#End Region

End Module
