' Holds module-wide state and helpers for a back-office program. Public fields keep the logged-in
' user, store data and licence flags, and licencas fills them by parsing a fixed-position licence
' string. The other helpers check operator passwords and screen permissions, open cash drawers on
' many printer models and probe database connections. licencas must run before code reads the
' Config* or Licenca_* fields, since only it sets them. Failures show a MsgBox and mostly end in a
' False result, but some login and connection failures end the whole process with End.
Imports System.IO.Ports
Imports System.ServiceProcess
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports GalreVia.HardwareCommunicator
Imports Util

Module Modulo


    Public produtoCodigo As String


    ''' <summary>
    ''' Shared instance; sistemaAbertura uses it to transform the stored password before comparing
    ''' it with the typed candidates.
    ''' </summary>
    Public seg As New ClassesMisterChefNet.ClasseSegurancaInterna

    ''' <summary>
    ''' Single shared fiscal-printer helper used by abreGaveta for the fiscal drawer models.
    ''' </summary>
    Public ComECF As New TorneVan.ClassesFiscais
    ''' <summary>
    ''' Single shared general-functions object; besides queries it carries state such as ConfigLoja,
    ''' Retorno1 and Retorno2 that the methods here read after each call.
    ''' </summary>
    Public ComCLS1 As New ClassesMisterChefNet.ClasseFuncoesGerais
    ''' <summary>
    ''' Module field initializers run once, when the module is first touched, so these connection
    ''' strings keep the Config values of that moment; Pooling = false makes each Open create a new
    ''' physical connection.
    ''' </summary>
    Public redeConfig As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC) & ";database=" & ClassesMisterChefNet.Configuracoes.Config.BancoDadosLocal & "; UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
    ''' <summary>
    ''' Points at the local server and local database; localConexao uses it to decide whether the
    ''' local database must be attached.
    ''' </summary>
    Public redeConfigSemTimeout As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDadosLocal & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
    ''' <summary>
    ''' Uses the remote (non-local) server settings; servidorConexao probes it at startup.
    ''' </summary>
    Public redeConfigTimeout As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDados & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDados & ";Pooling = false;"

    ''' <summary>
    ''' Reset by TelaSenha before showing FRM_Senha and read after the dialog closes, so it must be
    ''' set to True while the dialog is open for access to be granted.
    ''' </summary>
    Public acessoOk As Boolean

    Public ConfigUsuarioCodigo As String
    Public ConfigUsuarioNome As String
    ''' <summary>
    ''' Filled instead of the main user fields when sistemaAbertura runs with abertura = False, so a
    ''' temporary authorisation never replaces the logged-in user.
    ''' </summary>
    Public ConfigUsuarioCodigo_Provisorio As String
    Public ConfigUsuarioNome_Provisorio As String
    ''' <summary>
    ''' ConfigCaixa and ConfigTerminal are both derived from characters 11-12 of the licence string
    ''' in licencas.
    ''' </summary>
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

    ''' <summary>
    ''' Licence flags and counts set only by licencas; the integer counts fall back to 0 when their
    ''' field in the licence string is blank.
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
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    ''' <summary>
    ''' Failed-password count kept across calls of sistemaAbertura; during an opening login the
    ''' third failure ends the program.
    ''' </summary>
    Public tentativaAbrir As Integer = 0

    Public Licenca_Gerador_Relatorio As Boolean
    Public Licenca_Entrega_Programada As Boolean

    'FUNCOES DARUMA DUAL
    Public Declare Function iImprimirTexto_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stTexto As String, ByVal iTam As Integer) As Integer
    ''' <summary>
    ''' Native entry points of the Daruma dual framework, called only by AcionaGavetaDR700 to pick
    ''' the port and send the drawer command.
    ''' </summary>
    Public Declare Function regPortaComunicacao_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stParametro As String) As Integer

#Region "TELA DE SENHA"

    ''' <summary>
    ''' Shows the password dialog modally and returns True only if acessoOk is True once it closes;
    ''' the function otherwise returns its default False, including after an exception.
    ''' </summary>
    Public Function TelaSenha(ByVal abertura As Boolean, ByVal tela As String, ByVal tipoAcesso As String) As Boolean
        Try
            acessoOk = False
            Dim acesso As New FRM_Senha
            acesso.setAbertura(abertura)
            acesso.setTela(tela)
            acesso.setAcesso(tipoAcesso)
            acesso.ShowDialog()
            acesso.Dispose()
            If acessoOk = True Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "LEITURA CHAVE"

    ''' <summary>
    ''' Parses the licence string retorno by 1-based Mid positions; it returns True only after every
    ''' check and conversion succeeds, and Exit Function or an exception leave it at the default
    ''' False.
    ''' </summary>
    Public Function licencas(ByVal retorno As String) As Boolean


        Try

            ' Gets a value tied to this computer's disk so the licence works only on the machine
            ' it was issued for.
            Dim crip = New SegurancaMisterChef.ClasseCriptografia
            Dim tempoNovo As String
            tempoNovo = crip.RetornaSerialHD

            ' Characters 1131-1230 of the licence hold the expected machine key; both sides are
            ' upper-cased and the licence side trimmed before comparing.
            If UCase(tempoNovo) <> Trim(UCase(Mid(retorno, 1131, 100))) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Characters 1331-1340 hold the expiry date; the time part of Now is dropped so the
            ' licence still runs on its last day, and a date that CDate cannot read throws and
            ' lands in the Catch.
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(Mid(retorno, 1331, 10)))) Then
                MsgBox("Data de execução expirada!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Store data starts only after both checks pass, so a licence rejected for another
            ' machine or a past date leaves these fields unchanged.
            ConfigLicenca = Mid(retorno, 1, 10).Trim
            ConfigProprietarioLicenca = UCase(Mid(retorno, 31, 100)).Trim
            ConfigNomeFantasia = UCase(Mid(retorno, 131, 100)).Trim
            ConfigEndereco = UCase(Mid(retorno, 231, 100)).Trim
            ConfigCidade = UCase(Mid(retorno, 531, 100)).Trim
            ConfigEstado = UCase(Mid(retorno, 631, 100)).Trim
            ConfigCEP = UCase(Mid(retorno, 731, 100)).Trim
            ConfigTelefone = UCase(Mid(retorno, 831, 100)).Trim
            ConfigFax = UCase(Mid(retorno, 931, 100)).Trim
            ConfigCGC = UCase(Mid(retorno, 1031, 50)).Trim
            ConfigIE = UCase(Mid(retorno, 1081, 50)).Trim
            ' Numero.c_double converts characters 11-12; the terminal below is the same number
            ' plus 31, assigned into a String field.
            ConfigCaixa = Numero.c_double(Mid(retorno, 11, 2).Trim)
            ConfigTerminal = Numero.c_double(Mid(retorno, 11, 2).Trim) + 31


            ' These flags are converted implicitly from text, so the field must read as a Boolean
            ' value; any other text throws and stops parsing, keeping the fields already set and
            ' returning False.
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

            ' Counts left blank in the licence become 0 rather than throwing on conversion.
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

            ' Characters 1651-1660 give the store count, and multi-store mode is on only when that
            ' count is above 0.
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
                Licenca_DiretorioSite = Mid(retorno, 1671, 100).Trim
            Else
                Licenca_DiretorioSite = ""
            End If

            If Mid(retorno, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(retorno, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            ' Licences shorter than 1790 characters carry no custom resale phrase, so the default
            ' built from TelefoneMisterchefDivulgacao is used.
            If retorno.Length < 1790 Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
            Else
                ' Characters 1821-1860; a string of 1790 to 1820 characters gives an empty Mid
                ' here and so also falls back to the default phrase.
                If Mid(retorno, 1821, 40).Trim <> "" Then
                    ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = Left(Mid(retorno, 1821, 40).Trim, 40)
                Else
                    ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
                End If
            End If

            ' For a licence shorter than 2841 characters Mid returns an empty string, so SeVazio
            ' is True and the report-generator flag stays False.
            If SeVazio(Mid(retorno, 2841, 10)) Then
                Licenca_Gerador_Relatorio = False
            Else
                Licenca_Gerador_Relatorio = CBool(Mid(retorno, 2841, 10).Trim)
            End If

            If SeVazio(Mid(retorno, 2851, 10)) Then
                Licenca_Entrega_Programada = False
            Else
                Licenca_Entrega_Programada = CBool(Mid(retorno, 2851, 10).Trim)
            End If


            Licenca_Entrega_Programada = True

            Return True

        Catch erro As Exception
            MsgBox(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Binds the first table of the query result to any control exposing DataSource, via late
    ''' binding on Object; it returns False if the load or the binding throws.
    ''' </summary>
    Public Function gradeCarrega(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean
        Try
            Controle.DataSource = ComCLS1.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            gradeCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "GAVETAS"

    ''' <summary>
    ''' Opens the cash drawer by model name, compared upper-case: fiscal models go through ComECF
    ''' under a mapped model name, while non-fiscal printers get a raw escape sequence on the
    ''' configured port. An unknown model does nothing and still returns True.
    ''' </summary>
    Public Function abreGaveta(ByVal Modelo As String, ByVal Impresso As Boolean) As Boolean
        Try
            ' Port comes from the IMPRESSORA CAIXA section of the INI file and defaults to LPT1
            ' when the key is absent.
            Dim porta As String = ComCLS1.ReadConfig("IMPRESSORA CAIXA", "Porta", "LPT1", "C:\Ms\Misterchefnet\Misterchefnet.ini")

            Dim aModelo = UCase(Modelo)

            If aModelo = "G-ECF" Then
                ' Only the G-ECF call passes True as the second argument.
                ComECF.AbreGavetaECF("G-ECF", True)
            ElseIf aModelo = "EPSON FISCAL" Then
                ComECF.AbreGavetaECF("EPSON", False)
            ElseIf aModelo = "SWEDA MFD" Then
                ComECF.AbreGavetaECF("SWEDA MFD", False)
            ElseIf aModelo = "DARUMA FISCAL" Then
                ComECF.AbreGavetaECF("DARUMA 345", False)
            ElseIf aModelo = "BEMATECH FISCAL" Then
                ComECF.AbreGavetaECF("BEMATECH MP20", False)
            ElseIf aModelo = "BEMATECH NAO FISCAL" Or aModelo = "ELGIN WIND" Or aModelo = "ELGIN THEA" Then
                WriteOnHardwareTwice(Chr(27) & "v" & Chr(140), porta)
            ElseIf aModelo = "DARUMA DS600" Then
                WriteOnHardwareTwice(Chr(27) & "p", porta)
            ElseIf aModelo = "DARUMA DUAL" Then
                WriteOnHardwareTwice(Chr(27) & "p", porta)
            ElseIf aModelo = "DARUMA DR700" Then
                ' The DR700 takes the printer IP as well, so an Ethernet printer can be reached.
                AcionaGavetaDR700(porta, FuncoesDados.ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\Ms\Misterchefnet\Misterchefnet.ini"))
            ElseIf aModelo = "MECAF 423" Then
                WriteOnHardwareTwice(Chr(27) & "&0" & Chr(12) & "0", porta)
            ElseIf aModelo = "EPSON" Or aModelo = "MECAF MATRICIAL" Then
                WriteOnHardwareTwice(Chr(27) & "p0", porta)
            ElseIf aModelo = "ZPM" Then
                ComECF.AbreGavetaECF("ZPM", False)
            ElseIf aModelo = "ELGIN FIT" Then
                ComECF.AbreGavetaECF("ELGIN LOGGER", False)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the Daruma port (or IP) and then prints a markup command for that printer to open its
    ''' drawer.
    ''' </summary>
    Public Sub AcionaGavetaDR700(ByVal porta As String, ByVal ip As String)
        Dim retorno As Integer = 0
        If porta = "ETH" Then
            Dim aIP As String = ip & ":2000"
            retorno = regPortaComunicacao_DUAL_DarumaFramework(aIP)
        Else
            retorno = regPortaComunicacao_DUAL_DarumaFramework(porta)
        End If
        Dim Comando As String = "<g></g>"
        retorno = iImprimirTexto_DUAL_DarumaFramework(Comando, 0)
    End Sub

#End Region

#Region "LIMPA TELA"

    ''' <summary>
    ''' Late-bound on Object, so any control with text, Enabled and focus members works; it
    ''' optionally clears the text, then enables and focuses the control.
    ''' </summary>
    Public Sub LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa = True Then
                Objeto.text = ""
            End If
            Objeto.Enabled = True
            Objeto.focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' senha may hold several comma-separated candidates, and one match is enough. It looks up the
    ''' operator, checks the password, then checks permission for tela unless the operator is 9999.
    ''' It stores the user as main (abertura) or provisional and returns True, and any denial
    ''' returns False.
    ''' </summary>
    Public Function sistemaAbertura(ByVal tela As String, ByVal operador As String, ByVal senha As String, ByVal abertura As Boolean, ByVal campo As String, ByVal tipoAcesso As String) As Boolean
        Try

            Dim contador As Integer
            Dim acesso As String
            acesso = senha
            Dim guardaSenha() As String
            contador = 0
            ' An empty senha still splits into one empty element, so the loops below run at least
            ' once.
            guardaSenha = acesso.Split(CChar(","))

            ' The lookup leaves the stored password in ComCLS1.Retorno1 and the name in Retorno2,
            ' which the later steps read. If no row is found, only operator 9999 goes on, and its
            ' master user is created for the store.
            If Not ComCLS1.CampoOptional(Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Numero.banco(operador, False) & "," & Numero.banco(ComCLS1.ConfigLoja, False), False, False _
               , "Senha", "Nome Funcionário") Then
                If operador.Equals("9999") Then
                Else
                    MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
                If Not ComCLS1.UsuarioMasterInsert(ComCLS1.ConfigLoja) Then
                    MsgBox("Ocorreu um erro ao criar o usuário Máster!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            If operador.Equals("9999") Then
                ' A failure is counted only on the last candidate, so for "a,b,c" all three are
                ' tried before tentativaAbrir grows by one.
                For contador = 0 To (guardaSenha.Length) - 1
                    If ComCLS1.RetornaMasterPassword(guardaSenha(contador)) Then
                        ' Overrides the name read from the database, so the master login is always
                        ' recorded as USUARIO MASTER.
                        ComCLS1.Retorno2 = "USUARIO MASTER"
                        Exit For
                    ElseIf contador = (guardaSenha.Length) - 1 Then
                        tentativaAbrir += 1
                        MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        If abertura = True And tentativaAbrir = 3 Then
                            End
                        End If
                        Exit Function
                    End If
                Next
            Else
                For contador = 0 To (guardaSenha.Length) - 1
                    ' The stored password from Retorno1 is trimmed and transformed by seg, then
                    ' compared with each typed candidate, ignoring case.
                    If seg.CriptografaMisterChef(Trim(ComCLS1.Retorno1), False).ToUpper = guardaSenha(contador).ToUpper Then
                        Exit For
                    ElseIf contador = (guardaSenha.Length) - 1 Then
                        tentativaAbrir += 1
                        MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        If abertura = True And tentativaAbrir = 3 Then
                            End
                        End If
                        Exit Function
                    End If
                Next
            End If

            ' After a successful check acesso switches from the password text to the user name.
            acesso = Trim(ComCLS1.Retorno2)

            If operador <> "9999" Then
                Dim aInclusao As String = String.Empty
                Dim aGravacao As String = String.Empty
                Dim aExclusao As String = String.Empty
                Dim aVisualizacao As String = String.Empty
                Dim operador_Provisorio As String = String.Empty
                ' At an opening login with no specific operation, permission is read from the
                ' profile. A nonzero Membro de Perfil means the operator belongs to a group, so
                ' the group code is checked instead of the operator code.
                If abertura = True And tipoAcesso = "" Then
                    If Not ComCLS1.CampoOptional(Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Numero.banco(operador, False) & " AND [Loja] = " & Numero.banco(ComCLS1.ConfigLoja, False), False, True, "Membro de Perfil") Then
                        Return False
                    End If
                    If Numero.c_double(ComCLS1.Retorno1) <> 0 Then ' Grupo
                        operador_Provisorio = ComCLS1.Retorno1
                    Else
                        operador_Provisorio = operador
                    End If
                    If Not ComCLS1.CampoOptional(Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Numero.banco(operador_Provisorio, False) & "," & Texto.banco(tela, 0, False) & "," & Numero.banco(ComCLS1.ConfigLoja, False) & ", 'RETAGUARDA'", False, False, campo) Then
                        MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                Else

                    ' Exactly one of the four flags becomes 1 for a known operation; the variables
                    ' are String, so they hold "1" or "0", and an unrecognised tipoAcesso passes
                    ' all four as empty strings.
                    If tipoAcesso = "Incluir" Then
                        aInclusao = 1
                        aGravacao = 0
                        aExclusao = 0
                        aVisualizacao = 0
                    End If
                    If tipoAcesso = "Gravar" Then
                        aInclusao = 0
                        aGravacao = 1
                        aExclusao = 0
                        aVisualizacao = 0
                    End If
                    If tipoAcesso = "Excluir" Then
                        aInclusao = 0
                        aGravacao = 0
                        aExclusao = 1
                        aVisualizacao = 0
                    End If
                    If tipoAcesso = "Visualizar" Then
                        aInclusao = 0
                        aGravacao = 0
                        aExclusao = 0
                        aVisualizacao = 1
                    End If

                    ' With abertura False and no operation, the operator is written as provisional
                    ' user into Config, not this module's fields, and the function leaves with
                    ' False before the permission check.
                    If tipoAcesso = "" Then
                        Config.ConfigUsuarioCodigoProvisorio = operador
                        Config.ConfigUsuarioNomeProvisorio = acesso
                        Exit Function
                    ElseIf Not ComCLS1.acessoConfirma(tela, operador, 1, aInclusao, aGravacao, aExclusao, aVisualizacao, False) Then
                        MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' Operator 9999 reaches here with no permission checks.
            If abertura = True Then
                ConfigUsuarioCodigo = operador
                ConfigUsuarioNome = acesso
            Else
                ConfigUsuarioCodigo_Provisorio = operador
                ConfigUsuarioNome_Provisorio = acesso
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region "CONEXOES"

    ''' <summary>
    ''' If the local database cannot be opened, it is assumed not to be attached: the MDF and LDF
    ''' files are attached and the program ends when that fails too.
    ''' </summary>
    Public Sub localConexao()
        Try
            Dim conn As New SqlConnection(redeConfigSemTimeout)
            conn.Open()
            conn.Close()
        Catch ex As Exception
            MsgBox("O banco de dados MISTERCHEFNET será anexado agora, não desligue o computador antes de terminar esta operação!", MsgBoxStyle.Exclamation, Config.paf_nome)
            'anexa o banco
            If Not DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") Then
                MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente!", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Any failure to open the remote server ends the program at once.
    ''' </summary>
    Public Sub servidorConexao()
        Try
            Dim conn As New SqlConnection(redeConfigTimeout)
            conn.Open()
            conn.Close()
        Catch ex As Exception
            MsgBox("Servidor fora do ar, este programa sera encerrado!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End Try

    End Sub

#End Region

#Region "TEXTO"

    ''' <summary>
    ''' Returns True for text that is empty or only spaces; Trim of Nothing gives an empty string,
    ''' so Nothing also counts as empty.
    ''' </summary>
    Public Function SeVazio(ByVal Texto As String) As Boolean
        SeVazio = False
        Try
            If Trim(Texto) = "" Then
                SeVazio = True : Exit Function
            End If
            SeVazio = False : Exit Function
        Catch : End Try
    End Function

#End Region

End Module
