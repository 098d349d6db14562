' Holds the process-wide state and helper routines of the fiscal printer (ECF) manager. licenca
' parses a fixed-width licence record into Config and the temTef and temGecf flags, checking the
' machine key, expiry and run count. retornoConfig loads the printer model, port, serial and
' drawer model from the local configuration table into module fields. gaveta, executaComando and
' finaliza then pass those fields to the shared ComECF driver object, and executaComando
' dispatches commands queued by a till to the matching ComECF call. Most helpers catch exceptions,
' show the message and return False, so callers see failure only through the return value.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO
Imports System
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports TorneVan
Imports ClassesMisterChefNet
Imports System.Windows.Forms
Imports Stimulsoft
Imports System.Management
Imports SegurancaMisterChef
Module Modulo

    ''' <summary>
    ''' Filled by retornoConfig. The ECF calls below pass configModelo, and most also pass
    ''' configSerie, so retornoConfig must succeed before them.
    ''' </summary>
    Public configModelo As String
    Public configPorta As String
    Public configGaveta As String
    Public configSerie As String
    ''' <summary>
    ''' Set by licenca from the licence record; each stays False when its flag field in the record
    ''' is blank.
    ''' </summary>
    Public temTef As Boolean
    Public temGecf As Boolean
    Public senhaOk As Boolean = False

    ''' <summary>
    ''' Single shared instances created when the module is first used. The helpers here route
    ''' through them, so state kept inside them, such as ComCLS.comTempECF or the Retorno values, is
    ''' visible to every caller.
    ''' </summary>
    Public ComECF As New ClassesFiscais
    Public ComCLS As New ClasseFuncoesGerais
    Public ComTEF As New ClasseTEF
    Public ComSEG As New ClasseSegurancaInterna


    ''' <summary>
    ''' Gates both steps of finaliza; no code in this module sets it to True.
    ''' </summary>
    Public portaAberta As Boolean = False



    ''' <summary>
    ''' Reads the licence record (retorno) by fixed 1-based positions through meio. Each check that
    ''' fails shows a message and returns False before any Config value is written.
    ''' </summary>
    Public Function licenca(ByVal retorno As String, ByVal frm As Object) As Boolean
        licenca = False
        Try
            Dim ClasseCrip As New ClasseCriptografia
            Dim Chave1 As String = ClasseCrip.RetornaSerialHD

            ' The machine key from RetornaSerialHD must equal characters 1131-1230 of the record,
            ' compared case-insensitively after trimming the record side.
            If UCase(Chave1) = Trim(UCase(meio(retorno, 1131, 100))) Then
            Else
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !", MsgBoxStyle.Critical, "G-ECF")
                Exit Function
            End If

            ' Characters 1331-1340 hold the expiry date. Today is compared without its time part,
            ' so a licence is still accepted on the expiry day itself and refused from the next
            ' day on.
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(meio(retorno, 1331, 10)))) Then
                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "G-ECF")
                Exit Function
            End If

            ' Characters 1351-1360 are the runs used and 1361-1370 the runs allowed; for example,
            ' 10 used against 10 allowed is refused, while 9 against 10 passes.
            If Converters.C_dblCampo(meio(retorno, 1351, 10).Trim) >= Converters.C_dblCampo(meio(retorno, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, "G-ECF")
                Exit Function
            End If

            Config.ConfigLicenca = Trim(meio(retorno, 1, 10))
            ' Characters 11-12 give the till number. TerminalNumero adds 31 to the same digits
            ' through late-bound String + Integer addition, so "05" becomes 36.
            Config.CaixaNumero = CDbl(Trim(meio(retorno, 11, 2)))
            Config.TerminalNumero = Trim(meio(retorno, 11, 2)) + 31

            Config.ConfigProprietarioLicenca = UCase(Trim(meio(retorno, 31, 100)))
            Config.ConfigNomeFantasia = UCase(Trim(meio(retorno, 131, 100)))
            Config.ConfigEndereco = UCase(Trim(meio(retorno, 231, 100)))
            Config.ConfigCidade = UCase(Trim(meio(retorno, 531, 100)))
            Config.ConfigEstado = UCase(Trim(meio(retorno, 631, 100)))
            Config.ConfigCEP = UCase(Trim(meio(retorno, 731, 100)))
            Config.ConfigTelefone = UCase(Trim(meio(retorno, 831, 100)))
            Config.ConfigFax = UCase(Trim(meio(retorno, 931, 100)))
            Config.ConfigCNPJ = UCase(Trim(meio(retorno, 1031, 50)))
            Config.ConfigIE = UCase(Trim(meio(retorno, 1081, 50)))

            ' Of all the parsed fields, only the state is persisted to the ini file; the others
            ' live in Config for this run.
            ConfigFile.Gravar("Dados do Cliente", "Estado", Config.ConfigEstado, "C:\ms\misterchefnet\misterchefnet.ini")

            ' Characters 1641-1650: a blank field means no TEF; otherwise CBool2 converts the
            ' text.
            If vazio(meio(retorno, 1641, 10)) Then
                temTef = False
            Else
                temTef = Converters.CBool2(Trim(meio(retorno, 1641, 10)))
            End If

            ' Characters 1821-1860 carry the reseller phrase. When they are blank, a fixed default
            ' phrase is used; otherwise Left caps the text at 40 characters.
            If vazio(meio(retorno, 1821, 40)) Then
                Config.ConfigFraseRevenda = "MISTER CHEF " & Config.TelefoneMisterchefDivulgacao
            Else
                Config.ConfigFraseRevenda = Left(Trim(meio(retorno, 1821, 40)), 40)
            End If

            ComCLS.comTempECF = True


            ' Characters 2771-2780 hold the flag that decides the final result of licenca.
            If vazio(meio(retorno, 2771, 10)) Then
                temGecf = False
            Else
                temGecf = Converters.CBool2(Trim(meio(retorno, 2771, 10)))
            End If

            ' Unless the marker file exists, re-authentication is forced by a record shorter than
            ' 2821 characters or by an ini Versao below ConfigVersao.ConfigRelease. For example,
            ' ini 1.5 against program 1.6 triggers it when the Autenticar key is 1 or missing.
            If Util.File.existe("C:\Ms\MisterChefnet\Atualizacao.seg") = False Then
                If Len(retorno) < 2821 Or (Numero.c_double(Util.ConfigFile.Ler("Geral", "Versao", "0", Util.ConfigFile.file)) < Numero.c_double(Config.ConfigVersao & "." & Config.ConfigRelease)) Then
                    If ConfigFile.Ler("Geral", "Autenticar", "1", ConfigFile.file) = "1" Then
                        MsgBox("Para uso desta versão e necessário autenticar novamente esta licença !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Shell("c:\ms\misterchefnet\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)
                        ' Application.Exit alone only asks the message loops to close; End then
                        ' terminates the process at once, so nothing after this runs.
                        Application.Exit()
                        End
                    End If
                End If
            End If


            ' Only the flag read at 2771 decides the result; passing every earlier check still
            ' yields False unless temGecf is True.
            If temGecf Then
                licenca = True
            Else
                MsgBox("Licença de G-ECF não encontrada !", MsgBoxStyle.Exclamation, "G-ECF")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Treats Nothing, empty and whitespace-only text as empty; any other text falls off the end
    ''' and returns the default False.
    ''' </summary>
    Public Function vazio(ByVal texto As String) As Boolean
        If Trim(texto) = "" Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns a 1-based substring through Mid. A range past the end yields a shorter or empty
    ''' result, while a Start below 1 or a negative Length throws; the exception is shown and turned
    ''' into an empty string.
    ''' </summary>
    Public Function meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        meio = ""
        Try
            meio = Mid(Target, Start, Length)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Closes the printer driver and then resets the application identification, each step only
    ''' while portaAberta; an exception in the first step skips the second.
    ''' </summary>
    Public Sub finaliza()
        Try
            If portaAberta Then
                ComECF.FechaDriverECF(configModelo)

            End If
            If portaAberta Then
                ComECF.ConfiguraAplicativoECF(configModelo, "Nao Identificado", "Nao Identificado", False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True only when both directories pass VerificaDiretorio; the second is not checked if the
    ''' first fails.
    ''' </summary>
    Public Function ValidaDirTEF(ByVal CamTEF As String, ByVal CamRESP As String) As Boolean
        ValidaDirTEF = False
        Try
            If Not ComCLS.VerificaDiretorio(CamTEF) Then
                Exit Function
            End If
            If Not ComCLS.VerificaDiretorio(CamRESP) Then
                Exit Function
            End If
            ValidaDirTEF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Late-bound on Object, so it works with any control exposing Text, Enabled and Focus; a
    ''' missing member throws at run time and is shown as a message.
    ''' </summary>
    Public Sub focoApaga(ByVal objeto As Object, ByVal limpa As Boolean)
        Try
            If limpa Then
                objeto.text = ""
            End If
            objeto.Enabled = True
            objeto.focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the configured drawer model to the model name the driver expects; only the first case
    ''' passes True as the second argument. The result is True whenever no exception occurs,
    ''' whatever AbreGavetaECF returns, including when the model matches no case and nothing is
    ''' opened.
    ''' </summary>
    Public Function gaveta(ByVal modelo As String) As Boolean
        gaveta = False
        Try
            Select Case UCase(modelo)
                Case "G-ECF"
                    ComECF.AbreGavetaECF("G-ECF", True)

                Case "BEMATECH"
                    ComECF.AbreGavetaECF("BEMATECH MP20", False)
                Case "DARUMA"
                    ComECF.AbreGavetaECF("DARUMA 345", False)
                Case "ELGIN"
                    ComECF.AbreGavetaECF("ELGIN LOGGER", False)
                Case "EPSON"
                    ComECF.AbreGavetaECF("EPSON", False)
                Case "SWEDA"
                    ComECF.AbreGavetaECF("SWEDA MFD", False)
                Case "ZPM"
                    ComECF.AbreGavetaECF("ZPM", False)
            End Select
            gaveta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Carries out on this PC's ECF (configModelo) a command other than a sale that a till queued
    ''' for it, through the function the till calls on an ECF of its own, with what the till queued:
    ''' the command's row (comando) and its [G-ECF Pagamentos] row (dados). The dates of the
    ''' readings come as ddMMyyyy digits, a TEF slip as the text of its file. False when the ECF
    ''' refuses it (ComECF.RetornoErro) or the code is none of the tills'.
    ''' </summary>
    Public Function executaComando(ByVal comando As Model.GECFComandos, ByVal dados As Model.Venda) As Boolean
        ' Read on every call, so a change to the movement date or ECF number in Config applies to
        ' the next command.
        Dim dia As String = Config.Config_Data_Movimento_ECF
        Dim loja As String = ClasseFuncoesGerais.ConfigLoja
        Dim numero As String = Config.Config_Perifericos_Numero_ECF
        ' Format follows the current culture, so 150.5 becomes "150,50" under a comma-decimal
        ' culture and "150.50" otherwise.
        Dim valor As String = Format(dados.Dinheiro, "0.00")
        ' Also reused as table numbers for the transfer commands and as reduction counters for
        ' 0010.
        Dim inicio As String = CStr(dados.NumeroInicio), fim As String = CStr(dados.NumeroFinal)
        ' Turns a ddMMyyyy number into dd/MM/yyyy. Padding restores a lost leading zero on
        ' seven-digit values, and the slash at index 4 is inserted before the one at index 2 so
        ' that the first insert does not shift the second position.
        Dim data = Function(n As Integer) Format(n, "00000000").Insert(4, "/").Insert(2, "/")
        Select Case comando.Funcao
            Case "0002"
                Return ComECF.ImprimeRelatorioGerencialECF(configModelo, dados.TextoGerencial, comando.NomeGerencial, Config.ConfigEstado, ComCLS.comTempECF, configSerie, Config.ConexaoDadosLocal, dia, Config.CaixaNumero, loja, numero)
            Case "0003"
                ' Uses the drawer model (configGaveta), not the printer model.
                Return gaveta(configGaveta)
            Case "0004"
                Return ComECF.SangriaImprimeECF(configModelo, valor, configSerie, ComCLS.comTempECF, Config.ConexaoDadosLocal, dia, Config.CaixaNumero, loja, numero, Config.ConfigEstado, "")
            Case "0005"
                Return ComECF.SuprimentoImprimeECF(configModelo, valor, dados.TextoPromocional, configSerie, ComCLS.comTempECF, Config.ConexaoDadosLocal, dia, Config.CaixaNumero, loja, numero, Config.ConfigEstado)
            Case "0006", "0007"
                ' The slip text is written to a file named after the NSU because both TEF print
                ' calls take a file path; Encoding.Default writes it in the system ANSI code page.
                Dim arquivo As String = "C:\Ms\MisterChefNet\GECF" & comando.Nsu & ".tef"
                IO.File.WriteAllText(arquivo, dados.TextoGerencial, System.Text.Encoding.Default)
                ' Finally deletes the file after either print call returns or throws; there is no
                ' Catch, so exceptions still reach the caller.
                Try
                    If comando.Funcao = "0007" Then
                        Return ComECF.ImprimeTEFADMECF(configModelo, arquivo, ComTEF.Config_Vias_TEF, comando.NomeGerencial, CStr(ComCLS.comTempECF), Config.ConexaoDadosLocal, configSerie, dia, loja, numero, False)
                    End If
                    ' Card sale slip: dados.Cartao supplies both amount arguments, formatted the
                    ' same way as valor.
                    Return ComECF.ImprimeTEFECF(configModelo, arquivo, ComTEF.Config_Vias_TEF, Format(dados.Cartao, "0.00"), "Cartao", comando.NomeGerencial, ComCLS.comTempECF, Config.ConexaoDadosLocal, configSerie, dia, loja, numero, False, comando.NumCupom, Format(dados.Cartao, "0.00"))
                Finally
                    IO.File.Delete(arquivo)
                End Try
            Case "0008"
                Return ComECF.LeituraXECF(configModelo, "0", configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0009"
                Return ComECF.LeituraMemoriaDataECF(configModelo, data(dados.NumeroInicio), data(dados.NumeroFinal), dados.IsPorSerial, False, configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0010"
                Return ComECF.LeituraMemoriaReducoesECF(configModelo, inicio, fim, dados.IsPorSerial, False, configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0011"
                Return ComECF.PeriodoInicializaECF(configModelo, valor, ComCLS.comTempECF)
            Case "0012"
                Return ComECF.TransfereMesaTotalECFRestaurante(configModelo, inicio, fim)
            Case "0013"
                Return ComECF.TransfereMesaItemECFRestaurante(configModelo, inicio, fim, loja, dados.TextoGerencial, False, "")
            Case "0014"
                Return ComECF.MapaResumoECF(configModelo, configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0015"
                Return ComECF.Relatorio60AECF(configModelo, configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0017"
                Return ComECF.Relatorio60MECF(configModelo, configSerie, ComCLS.comTempECF, Config.ConfigEstado)
            Case "0018"
                ' An empty CNPJ from the printer returns False without touching the database;
                ' otherwise the CNPJ is stored through GECF_DAL.
                Dim cnpj As String = Trim(ComECF.CNPJMFD(configModelo))
                If cnpj = "" Then Return False
                Call New DAL.GECF_DAL(ComCLS).GravarCnpjEcf(cnpj)
                Return True
            Case "0019"
                Return ComECF.CardapioECFRestaurante(configModelo)
            Case "0020"
                Return ComECF.CancelaUltimoCupomECF(configModelo, comando.NumCupom, comando.Vinculado, CStr(ComCLS.comTempECF), Config.ConexaoDadosLocal, configSerie, numero, Config.ConfigEstado, Config.CaixaNumero, loja, dia, False, Nothing)
            Case "0021"
                Return ComECF.RelatorioMovimentoAbertoECF(configModelo)
            Case "0022"
                Return ComECF.CotepeArquivoECF(configModelo, data(dados.NumeroInicio), data(dados.NumeroFinal))
            Case "0023"
                Return ComECF.DownloadMemoriaECF("1", configModelo, data(dados.NumeroInicio), data(dados.NumeroFinal), configSerie, ComCLS.comTempECF, Config.ConfigEstado, "", False)
        End Select
        ' Any code not listed, for example 0001 or 0016, returns False. No exception handler wraps
        ' the Select, so driver errors propagate to the caller.
        Return False
    End Function

    Public Function retornoConfig() As Boolean
        retornoConfig = False
        Try
            ' Reads the four named columns of the configuration table; the code takes Retorno1 to
            ' Retorno4 in the order the columns are listed. On failure the previous module values
            ' are left as they were.
            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, "SELECT * FROM [G-ECF Configurações]", False, True, "Modelo ECF", "Porta ECF", "Série ECF", "Modelo Gaveta") Then
                Exit Function
            End If
            configModelo = ComCLS.Retorno1
            configPorta = ComCLS.Retorno2
            configSerie = ComCLS.Retorno3
            configGaveta = ComCLS.Retorno4
            retornoConfig = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' ECF_OK is cleared before the modal dialog, so True comes only from the form setting it;
    ''' otherwise, or on an exception, the function ends with the default False.
    ''' </summary>
    Public Function chacagem() As Boolean
        Try
            Dim frm As New FRM_Checagem_ECF
            frm.ECF_OK = False
            frm.ShowDialog()
            If frm.ECF_OK Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Late-bound: removes the shortcut and hides the item without disabling it; any error is
    ''' silently ignored.
    ''' </summary>
    Public Sub bloqueia(ByVal botao)
        Try
            botao.Shortcut = Shortcut.None
            botao.visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of bloqueia: enables the item, restores the given shortcut and shows it; errors are
    ''' ignored.
    ''' </summary>
    Public Sub desbloqueia(ByVal botao As Object, ByVal atalho As Shortcut)
        Try
            botao.Enabled = True
            botao.Shortcut = atalho
            botao.visible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True only when the module-level senhaOk is True after the dialog closes; this function never
    ''' assigns senhaOk, so the form must set it.
    ''' </summary>
    Public Function senha() As Boolean
        Try
            Dim frm As New FRM_Password
            frm.ShowDialog()
            If senhaOk Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Module
