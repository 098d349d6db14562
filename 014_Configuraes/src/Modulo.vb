' Holds shared state and helpers for the configuration program: connection strings, the session
' and provisional user, licence data, and single instances of helper classes used across forms.
' licencas checks a disk serial and an expiry date, then parses a fixed-width licence record into
' those fields. sistemaAbertura checks an operator's comma-separated passwords and screen
' permissions, then stores the operator as session or provisional user. TelaSenha shows the
' password form and reads the module-wide acessoOk flag left behind when it closes. The remaining
' routines open cash drawers by printer model, fill grids, show the product list, and probe the
' local and server databases, ending the program when a required connection fails.
Imports System.Data.SqlClient
Imports SegurancaSelleRio
Imports TorneVan
Imports Util
Imports ClassesSelleRioNet.Configuracoes.Config

Module Modulo
    Public produtoCodigo As String
    ''' <summary>
    ''' Single instances shared by every caller in the program; ComCLS also passes query results
    ''' between calls through its Retorno1 and Retorno2 properties, which sistemaAbertura relies on.
    ''' </summary>
    Public seg As New ClassesSelleRioNet.ClasseSegurancaInterna
    Public ComECF As New ClassesFiscais
    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    Public cErro As New ClassesSelleRioNet.claErro
    Public FTPFlex As New ClassesSelleRioNet.FTP
    ''' <summary>
    ''' Built once, when the module is first used, from the Config values at that moment, so later
    ''' changes to those settings do not reach these strings. Pooling = false makes each Open create
    ''' a new physical connection, so the probes in localConexao and servidorConexao reach the
    ''' server each time rather than reuse a pooled connection.
    ''' </summary>
    Public redeConfig As String = "data source=" & ClassesSelleRioNet.Configuracoes.Config.TestarInstancia(ClassesSelleRioNet.Configuracoes.Config.InstanciaDadosLocal, ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC()) & ";database=" & ClassesSelleRioNet.Configuracoes.Config.BancoDadosLocal & "; UID=" & ClassesSelleRioNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesSelleRioNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
    ''' <summary>
    ''' Same local database as redeConfig, but the instance is resolved against ServidorDadosLocal
    ''' instead of ConsultaNomePC; localConexao probes this one.
    ''' </summary>
    Public redeConfigSemTimeout As String = "data source=" & ClassesSelleRioNet.Configuracoes.Config.TestarInstancia(ClassesSelleRioNet.Configuracoes.Config.InstanciaDadosLocal, ClassesSelleRioNet.Configuracoes.Config.ServidorDadosLocal) & ";DataBase=" & ClassesSelleRioNet.Configuracoes.Config.BancoDadosLocal & ";UID=" & ClassesSelleRioNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesSelleRioNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
    ''' <summary>
    ''' Built from the server settings (ServidorDados, BancoDados, UsuarioDados) and probed by
    ''' servidorConexao.
    ''' </summary>
    Public redeConfigTimeout As String = "data source=" & ClassesSelleRioNet.Configuracoes.Config.TestarInstancia(ClassesSelleRioNet.Configuracoes.Config.InstanciaDados, ClassesSelleRioNet.Configuracoes.Config.ServidorDados) & ";DataBase=" & ClassesSelleRioNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesSelleRioNet.Configuracoes.Config.UsuarioDados & "; pwd=" & ClassesSelleRioNet.Configuracoes.Config.SenhaDados & ";Pooling = false;"
    ''' <summary>
    ''' Module-wide result flag that TelaSenha reads after the password dialog closes.
    ''' </summary>
    Public acessoOk As Boolean
    Public ConfigUsuarioCodigo As String
    Public ConfigUsuarioNome As String
    ''' <summary>
    ''' Filled by sistemaAbertura outside program opening, so a one-off authorisation does not
    ''' replace the session user held in ConfigUsuarioCodigo.
    ''' </summary>
    Public ConfigUsuarioCodigo_Provisorio As String
    Public ConfigUsuarioNome_Provisorio As String
    Public ConfigCaixa As String
    Public ConfigTerminal As String
    Public ConfigLicenca As String
    Public ConfigProprietarioLicenca As String
    Public ConfigNomeFantasia As String
    Public ConfigEndereco As String
    Public ConfigBairro As String
    Public ConfigCidade As String
    Public ConfigEstado As String
    Public ConfigCEP As String
    Public ConfigDDD As String
    Public ConfigTelefone As String
    Public ConfigFax As String
    Public ConfigCGC As String
    Public ConfigIE As String
    Public ConfigPais As String
    Public ConfigSocioTorcedor As String
    ''' <summary>
    ''' Filled by licencas from one-character or ten-character fields; each flag keeps its previous
    ''' value when its field is blank.
    ''' </summary>
    Public Licenca_Office As Boolean
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_TEF As Boolean
    ''' <summary>
    ''' Counts filled by licencas; a blank field sets them to 0.
    ''' </summary>
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    ''' <summary>
    ''' Failed-password counter shared by all sistemaAbertura calls and never reset here; the
    ''' program closes when it reaches exactly 3 during opening.
    ''' </summary>
    Public tentativaAbrir As Integer = 0
    ''' <summary>
    ''' Returns True only when the dialog has left acessoOk True; otherwise it falls off the end and
    ''' returns False, as it also does after a caught exception.
    ''' </summary>
    Public Function TelaSenha(ByVal abertura As Boolean, ByVal tela As String, ByVal tipoAcesso As String) As Boolean
        Try
            ' Reset first so that a True left by an earlier call cannot grant access this time.
            acessoOk = False
            Dim objFrm As New Configurações.FRM_Senha
            objFrm.setAbertura(abertura)
            objFrm.setTela(tela)
            objFrm.setAcesso(tipoAcesso)
            objFrm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released
            ' explicitly here.
            objFrm.Dispose()

            If acessoOk = True Then
                Return acessoOk
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads retorno as a fixed-width record using 1-based Mid offsets, e.g. the owner name at
    ''' 31..130 and CGC at 1031..1080. Returns True only after both checks pass and every field is
    ''' read; an early Exit Function or a caught exception returns False, possibly with some fields
    ''' already written.
    ''' </summary>
    Public Function licencas(ByVal retorno As String) As Boolean
        Dim Serial1 As String
        Try
            Dim clFunc2 As New ClasseCriptografia
            ' ------------------------------------------------------------------
            ' SERIAL 1 - HARDDRIVE
            ' ------------------------------------------------------------------
            Serial1 = clFunc2.RetornaSerialHD
            ' The disk serial must equal the 100-character field starting at 1131, compared in
            ' upper case with the field trimmed; a mismatch stops before any licence field is
            ' written.
            If UCase(Serial1) <> Trim(UCase(Mid(retorno, 1131, 100))) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor!", MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            'VERIRIFCA DATA DE EXP
            If Date.Compare(DateValue(Now().ToShortDateString), CDate(Trim(UCase(Mid(retorno, 1331, 10))))) > 0 Then
                MsgBox("Data de execução expirada!", MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ConfigLicenca = Mid(retorno, 1, 10).Trim()
            ConfigProprietarioLicenca = UCase(Mid(retorno, 31, 100)).Trim()
            ConfigNomeFantasia = UCase(Mid(retorno, 131, 100)).Trim()
            ConfigEndereco = UCase(Mid(retorno, 231, 100)).Trim()
            ConfigCidade = UCase(Mid(retorno, 531, 100)).Trim()
            ConfigEstado = UCase(Mid(retorno, 631, 100)).Trim()
            ConfigCEP = UCase(Mid(retorno, 731, 100)).Trim()
            ConfigTelefone = UCase(Mid(retorno, 831, 100)).Trim()
            ConfigFax = UCase(Mid(retorno, 931, 100)).Trim()
            ConfigCGC = UCase(Mid(retorno, 1031, 50)).Trim()
            ConfigIE = UCase(Mid(retorno, 1081, 50)).Trim()

            ' Caixa and terminal both come from the same 2-character field at 11; "05" gives caixa
            ' 5 and terminal 5 + 31 = 36, both stored as text.
            ConfigCaixa = Numero.c_double(Mid(retorno, 11, 2).Trim())
            ConfigTerminal = Numero.c_double(Mid(retorno, 11, 2).Trim()) + 31

            ' Mid returns an empty string when the start lies past the end of retorno, so a
            ' shorter record leaves these optional fields blank and the guards skip them. The text
            ' is converted implicitly to Boolean, so it must read as True/False or as a number;
            ' any other text throws into the Catch.
            If Mid(retorno, 1401, 10).Trim <> "" Then
                Licenca_Office = Mid(retorno, 1401, 10).Trim
            End If
            If Mid(retorno, 1411, 1).Trim <> "" Then
                Licenca_BalcaoNFD = Mid(retorno, 1411, 1).Trim
            End If
            If Mid(retorno, 1412, 1).Trim <> "" Then
                Licenca_MesaNFD = Mid(retorno, 1412, 1).Trim
            End If
            If Mid(retorno, 1413, 1).Trim <> "" Then
                Licenca_CartaoNFD = Mid(retorno, 1413, 1).Trim
            End If
            If Mid(retorno, 1414, 1).Trim <> "" Then
                Licenca_EntregaNFD = Mid(retorno, 1414, 1).Trim
            End If
            If Mid(retorno, 1415, 1).Trim <> "" Then
                Licenca_TouchNFD = Mid(retorno, 1415, 1).Trim
            End If

            If Mid(retorno, 1511, 1).Trim <> "" Then
                Licenca_BalcaoECF = Mid(retorno, 1511, 1).Trim
            End If
            If Mid(retorno, 1512, 1).Trim <> "" Then
                Licenca_MesaECF = Mid(retorno, 1512, 1).Trim
            End If
            If Mid(retorno, 1513, 1).Trim <> "" Then
                Licenca_CartaoECF = Mid(retorno, 1513, 1).Trim
            End If
            If Mid(retorno, 1514, 1).Trim <> "" Then
                Licenca_EntregaECF = Mid(retorno, 1514, 1).Trim
            End If
            If Mid(retorno, 1515, 1).Trim <> "" Then
                Licenca_TouchECF = Mid(retorno, 1515, 1).Trim
            End If

            ' Counts default to 0 when the field is blank; non-numeric text throws into the Catch.
            If Mid(retorno, 1611, 10).Trim <> "" Then
                Licenca_MT = Mid(retorno, 1611, 10).Trim
            Else
                Licenca_MT = 0
            End If

            If Mid(retorno, 1621, 10).Trim <> "" Then
                Licenca_RF = Mid(retorno, 1621, 10).Trim
            Else
                Licenca_RF = 0
            End If

            If Mid(retorno, 1631, 10).Trim <> "" Then
                Licenca_Pocket = Mid(retorno, 1631, 10).Trim
            Else
                Licenca_Pocket = 0
            End If
            If Mid(retorno, 1641, 10).Trim <> "" Then
                Licenca_TEF = Mid(retorno, 1641, 10).Trim
            End If

            ' Multilojas is switched on only by a store count above 0; a blank or zero count
            ' switches it off, while Licenca_Multilojas_Lojas keeps its old value when the field
            ' is blank.
            If Mid(retorno, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(retorno, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then
                    Licenca_Multilojas = True
                Else
                    Licenca_Multilojas = False
                End If
            Else
                Licenca_Multilojas = False
            End If


            If Mid(retorno, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = Mid(retorno, 1661, 10).Trim
            Else
                Licenca_Monitoramento = 0
            End If

            If Mid(retorno, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(retorno, 1671, 10).Trim
            Else
                Licenca_DiretorioSite = ""
            End If

            If Mid(retorno, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(retorno, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            ' Records shorter than 1790 characters, or with a blank 40-character field at 1821,
            ' get the default phrase built from TelefoneMisterchefDivulgacao.
            If retorno.Length < 1790 Then
                ConfigFraseRevenda = "SELLERIO " & TelefoneMisterchefDivulgacao
            Else
                If Mid(retorno, 1821, 40).Trim <> "" Then
                    ConfigFraseRevenda = Microsoft.VisualBasic.Left(Mid(retorno, 1821, 40).Trim, 40)
                Else
                    ConfigFraseRevenda = "SELLERIO " & TelefoneMisterchefDivulgacao
                End If
            End If


            ' Past the end of a short record Mid yields an empty string, so ConfigSocioTorcedor
            ' becomes blank instead of failing.
            ConfigSocioTorcedor = Mid(retorno, 2871, 10).Trim()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the product list modally with the search index, search type and product/ingredient
    ''' choice; returns True once the dialog closes, and False only if showing it throws.
    ''' </summary>
    Public Function TelaCardapio(ByVal IndiceBusca As Integer, ByVal TipoBusca As String, ByVal ProdutosInsumos As Boolean, ByVal WebS As Boolean) As Boolean
        Try
            Dim objFrm As New FRM_Lista_Produtos
            objFrm.IndiceBusca = IndiceBusca
            objFrm.TipoBusca = TipoBusca
            objFrm.ProdutosInsumos = ProdutosInsumos
            objFrm.ShowDialog()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Controle is late-bound, so any object with a DataSource property works; it receives the
    ''' first table of the DataSet that CarregaGridTotal builds from the query. A missing table or
    ''' member throws, the message is shown and False is returned.
    ''' </summary>
    Public Function gradeCarrega(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean
        Try

            Controle.DataSource = ComCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The port comes from the IMPRESSORA CAIXA section of the ini, defaulting to LPT1. Models are
    ''' matched in upper case, and a model not listed below does nothing yet still returns True.
    ''' </summary>
    Public Function abreGaveta(ByVal Modelo As String, Optional ByVal Impresso As Boolean = False) As Boolean
        Try


            Dim Porta, ip As String
            Porta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "LPT1", "C:\Ms\Sellerionet\Sellerionet.ini")
            Select Case UCase(Modelo)
                ' Fiscal models go through ComECF with the driver name it expects, which for
                ' several entries differs from the model text, e.g. DARUMA FISCAL is passed as
                ' DARUMA 345.
                Case "G-ECF"
                    ComECF.AbreGavetaECF("G-ECF", True)

                Case "EPSON FISCAL"
                    ComECF.AbreGavetaECF("EPSON", False)

                Case "SWEDA MFD"
                    ComECF.AbreGavetaECF("SWEDA MFD", False)

                Case "DARUMA FISCAL"
                    ComECF.AbreGavetaECF("DARUMA 345", False)

                Case "BEMATECH FISCAL"
                    ComECF.AbreGavetaECF("BEMATECH MP20", False)

                Case "BEMATECH NAO FISCAL", "ELGIN WIND", "ELGIN THEA"
                    ' A port of ETH, in any case, means a network printer: the IP is read from the
                    ' same ini section, the port is opened, the escape sequence is sent with its
                    ' own length, and the port is closed so the next call can reopen it.
                    If Porta.Equals("ETH", StringComparison.CurrentCultureIgnoreCase) Then
                        ip = ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\ms\sellerionet\sellerionet.ini")
                        ClassesSelleRioNet.ImpressoraNaoFiscal.Abre_Porta_Bematech(ip, "0", True)
                        ClassesSelleRioNet.ImpressoraNaoFiscal.ComandoTX(Chr(27) & "v" & Chr(140), (Chr(27) & "v" & Chr(140)).Length)
                        ClassesSelleRioNet.ImpressoraNaoFiscal.FechaPorta()
                    Else
                        GalreVia.GavetaDeDinheiro.AbrirGaveta(Porta)
                    End If

                Case "DARUMA DS600"
                    ' Printers on a local port get a raw escape sequence written to the configured
                    ' port through WriteOnHardwareTwice.
                    GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p", Porta)
                Case "DARUMA DUAL"
                    GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p", Porta)
                Case "DARUMA DR700"
                    ' The DR700 call receives both the port and the IP from the ini.
                    DARUMA32.AcionaGavetaDR700(Porta, ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\Ms\Sellerionet\Sellerionet.ini"))

                Case "MECAF 423"
                    GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "&0" & Chr(12) & "0", Porta)

                Case "EPSON", "MECAF MATRICIAL"
                    GalreVia.HardwareCommunicator.WriteOnHardwareTwice(Chr(27) & "p0", Porta)

                Case "ZPM"
                    ComECF.AbreGavetaECF("ZPM", False)

                Case "ELGIN FIT"
                    ComECF.AbreGavetaECF("ELGIN LOGGER", False)

            End Select
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Late-bound on Objeto: optionally clears Text, then enables the control and gives it focus;
    ''' an object without those members throws and the message is shown.
    ''' </summary>
    Public Sub LimpaeFoco(ByVal Objeto As Object, Optional ByVal Limpa As Boolean = False)
        Try
            If Limpa Then
                Objeto.text = ""
            End If
            Objeto.Enabled = True
            Objeto.focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks operator against senha, which may hold several comma-separated candidates, then
    ''' checks screen permission unless the operator is 9999. On success it returns True and records
    ''' the operator as session user when abertura is set, otherwise as provisional user; every
    ''' denial leaves through Exit Function and returns False.
    ''' </summary>
    Public Function sistemaAbertura(ByVal tela As String, ByVal operador As String, ByVal senha As String, ByVal abertura As Boolean, ByVal campo As String, ByVal tipoAcesso As String) As Boolean
        Dim i1 As Integer
        Dim NomeFuncionario As String
        Dim vetor() As String
        Try
            i1 = 0
            ' Split always yields at least one element, so the loops below run at least once; an
            ' empty senha becomes one empty candidate.
            vetor = senha.Split(",")
            'Quando o usuário ainda não possuí senha cadastrada e possuí permissão para cadastrar, o primeiro produto cadastrado já inseri a permissão do mesmo.
            'Durante este insert, esta função é acionada e finaliza a inserção caso o operador não tenha permissão para salvar o cadastro. Então caso a tabela não possua nenhum
            'usuário cadastrado, esta função irá inserir o usuário master.
            If Not ComCLS.CampoOptional(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Numero.banco(operador) & "," & Numero.banco(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja), False, False, "Senha", "Nome Funcionário", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                If operador.Equals("9999") = False Then
                    MsgBox("Acesso negado!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                If ComCLS.UsuarioMasterInsert(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) = False Then
                    MsgBox("Ocorreu um erro ao criar o usuário Máster!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If
            ' Operator 9999 is checked only against the master password; the first matching
            ' candidate sets the name to USUARIO MASTER.
            If operador.Equals("9999") Then
                For i1 = 0 To vetor.Length - 1
                    If ComCLS.RetornaMasterPassword(vetor(i1)) = True Then
                        ComCLS.Retorno2 = "USUARIO MASTER"
                        Exit For
                    Else
                        ' Failure is declared only at the last candidate, so with senha "a,b" a
                        ' match on b still succeeds.
                        If i1 = vetor.Length - 1 Then
                            tentativaAbrir = tentativaAbrir + 1
                            MsgBox("Acesso negado!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                            ' The third failure during opening stops the process at once with End.
                            If abertura And tentativaAbrir = 3 Then
                                End
                            End If
                            Exit Function
                        End If
                    End If
                Next
            Else
                For i1 = 0 To vetor.Length - 1
                    ' For other operators the stored value in Retorno1 is trimmed, passed through
                    ' CriptografaSelleRio and compared without regard to case with each typed
                    ' candidate.
                    If seg.CriptografaSelleRio(Trim(ComCLS.Retorno1)).ToUpper = vetor(i1).ToUpper Then
                        Exit For
                    Else
                        If i1 = vetor.Length - 1 Then
                            tentativaAbrir = tentativaAbrir + 1
                            MsgBox("Acesso negado!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                            ' The third failure during opening asks the application to exit; Exit
                            ' Function still runs and returns False.
                            If abertura And tentativaAbrir = 3 Then
                                System.Windows.Forms.Application.Exit()
                            End If
                            Exit Function
                        End If
                    End If
                Next
            End If
            NomeFuncionario = Trim(ComCLS.Retorno2)
            If operador <> "9999" Then
                Dim eConsulta As String = String.Empty
                Dim eTela As String = String.Empty
                Dim eAlterar As String = String.Empty
                Dim eExcluir As String = String.Empty
                ' At opening with no access type, permissions are checked through the operator's
                ' profile when the operator belongs to one.
                If abertura And tipoAcesso = "" Then
                    If Not ComCLS.CampoOptional(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Numero.banco(operador) & " AND [Loja] = " & Numero.banco(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja), False, True, "Membro de Perfil", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                        Return False
                    End If

                    'descobrindo o codigo do usuario caso o mesmo seja um membro de perfil
                    Dim codigoUsuario As String
                    ' A nonzero Membro de Perfil in Retorno1 means the profile's code is used for
                    ' permissions; 0 or blank falls back to the operator's own code.
                    If Not Numero.c_double(ComCLS.Retorno1) = 0 Then
                        codigoUsuario = ComCLS.Retorno1
                    Else
                        codigoUsuario = operador
                    End If

                    ' Reads the permission column named by campo for this screen, store and
                    ' RETAGUARDA; no result means access is denied.
                    If Not ComCLS.CampoOptional(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Numero.banco(codigoUsuario) & "," & Texto.banco(tela) & "," & Numero.banco(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & ", 'RETAGUARDA'", False, False, campo, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                        MsgBox("Acesso negado!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                Else
                    ' Each access type sets exactly one of the four flags to 1 for acessoConfirma;
                    ' the flags are strings holding 0 or 1, and an unlisted type leaves all four
                    ' empty.
                    If tipoAcesso = "Incluir" Then
                        eConsulta = 1
                        eAlterar = 0
                        eExcluir = 0
                        eTela = 0
                    End If
                    If tipoAcesso = "Gravar" Then
                        eConsulta = 0
                        eAlterar = 1
                        eExcluir = 0
                        eTela = 0
                    End If
                    If tipoAcesso = "Excluir" Then
                        eConsulta = 0
                        eAlterar = 0
                        eExcluir = 1
                        eTela = 0
                    End If
                    If tipoAcesso = "Visualizar" Then
                        eConsulta = 0
                        eAlterar = 0
                        eExcluir = 0
                        eTela = 1
                    End If
                    ' With no access type outside opening, the operator is only stored as
                    ' provisional user in Config, and the function returns without True.
                    If tipoAcesso = "" Then
                        ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio = operador
                        ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = NomeFuncionario
                        Exit Function
                    End If
                    If Not ComCLS.acessoConfirma(tela, operador, 1, eConsulta, eAlterar, eExcluir, eTela, False) Then
                        MsgBox("Acesso negado!", vbExclamation + vbOKOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' Operator 9999 reaches this point with no permission check.
            If abertura Then
                ConfigUsuarioCodigo = operador
                ConfigUsuarioNome = NomeFuncionario
            Else
                ConfigUsuarioCodigo_Provisorio = operador
                ConfigUsuarioNome_Provisorio = NomeFuncionario
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Probes the local database through redeConfigSemTimeout. Any failure to open is taken to mean
    ''' the database is not attached, so the MDF and LDF files under C:\Ms\SelleRioNet\Dados are
    ''' attached; if that fails, the program ends.
    ''' </summary>
    Public Sub localConexao()
        Try
            Dim con As New SqlClient.SqlConnection(redeConfigSemTimeout)
            con.Open()
            con.Close()
        Catch ex As Exception
            MsgBox("O banco de dados SELLERIONET será anexado agora, não desligue o computador antes de terminar esta operação!", vbExclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

            If ClassesSelleRioNet.BancoDados.Util.DBUtil.AtacharSQL(ClassesSelleRioNet.Configuracoes.Config.dtBaseMDB, "C:\Ms\SelleRioNet\Dados\SELLERIONET.MDF", "C:\Ms\SelleRioNet\Dados\SELLERIONET_log.LDF") = False Then
                MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente!", vbExclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                End
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Probes the server through redeConfigTimeout; if the connection cannot be opened the user is
    ''' told and the process ends with End, so a caller never carries on without the server.
    ''' </summary>
    Public Sub servidorConexao()
        Try
            Dim con As New SqlClient.SqlConnection(redeConfigTimeout)
            con.Open()
            con.Close()
        Catch ex As Exception
            MsgBox("Servidor fora do ar, este programa sera encerrado!", vbExclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
            End
        End Try
    End Sub
End Module
