' Shared helpers for the whole program: settings and connection strings built from the shared
' configuration object, number-parsing helpers, license parsing with online revalidation, operator
' login and permission checks, and copying a customer's last order into its own table.
' AtribuiLicenca reads a fixed-width license string into shared configuration and the Licenca_
' fields. When the renewal date or run count calls for it, it calls RevalidacaoLicenca, which
' waits on Checkconnection before asking the licensing web service for a new license file.
' ValidaAbertura sets the logged-in user fields and keeps a failed-login count for the whole run.
' Module fields are set once, when the module is first used, so the connection strings and
' ConfigTempo reflect the settings at that moment.
Imports System.Data
Imports System.Data.SqlClient


Module Modulo

    Public UsarECF As New TorneVan.ClassesFiscais

    ''' <summary>
    ''' Shared helper instance used for INI reads, queries and the web-store fields. Lookups such as
    ''' ProcuraCampos leave their results in Retorno1/Retorno2, which callers read right after the
    ''' call, so two lookups must not be interleaved.
    ''' </summary>
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Filled only by ValidaAbertura after a successful login: the trimmed display name and the
    ''' operator code typed in.
    ''' </summary>
    Public ConfigUsuarioLogado As String
    Public ConfigUsuarioCodigo As String

    ''' <summary>
    ''' Built from the configured server, database and credentials with pooling off, so each open
    ''' makes a fresh physical connection. The Local variant differs only in server and login.
    ''' </summary>
    Public StringSemTimeOut As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDados & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDados & ";Pooling = false;"
    Public StringSemTimeOutLocal As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

    ''' <summary>
    ''' Win32 Sleep, which blocks the calling thread for the given number of milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Int32)

    ''' <summary>
    ''' Failed logins counted across every ValidaAbertura call for the life of the process. It is
    ''' never reset here.
    ''' </summary>
    Dim itemLoginCount As Int32 = 0

    ''' <summary>
    ''' Capture interval read from the INI file (default 5), in seconds, turned into milliseconds
    ''' and kept as text. For example, a value of 5 becomes "5000".
    ''' </summary>
    Public ConfigTempo As String = Util.Conversoes.Converters.C_dblCampo(ComCLS.ReadConfig("Entregas", "TempoCaptura", "5", "C:\ms\misterchefnet\misterchefnet.ini")) * 1000

    ''' <summary>
    ''' Formats a number as text with two decimals. Nothing or an empty string gives "0,00". On a
    ''' conversion error it shows the message and returns Nothing.
    ''' </summary>
    Public Function C_dmlCampo(ByVal Campo As String) As String
        Try
            If Campo = Nothing Then
                Return "0,00"
            End If
            If Campo <> "" Then
                C_dmlCampo = FormatNumber(Campo, 11, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                ' Formats with 11 decimals, then drops the last 9 characters, so the extra digits
                ' are cut off rather than rounded again. With a comma decimal separator, "2,999"
                ' becomes "2,99900000000", which ends as "2,99".
                C_dmlCampo = Mid(C_dmlCampo, 1, C_dmlCampo.Length - 9)
            Else : Return "0,00"
            End If
        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Nothing, empty or blank text gives 0. Text that is not numeric shows the error and also
    ''' returns 0, the default for a Double function.
    ''' </summary>
    Public Function C_dblCampo(ByVal Texto As String) As Double
        Try
            If Texto = Nothing Then
                Return 0
            End If

            If Trim(Texto) = "" Then
                Return 0
            End If
            ' VB converts the string to Double implicitly here, using the current culture.
            Return Texto

        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Validates the license text and returns True only if it passes every check and grants web
    ''' service use. Each field sits at a fixed 1-based position, and Mid returns "" past the end of
    ''' the text, so a shorter key yields blank fields. Any exception, such as an unparseable date,
    ''' shows the message and returns False.
    ''' </summary>
    Public Function AtribuiLicenca(ByVal TextoChave As String, ByVal Formulario As Object) As Boolean
        AtribuiLicenca = False
        Try

            Dim ClasseLicenca As New SegurancaMisterChef.ClasseCriptografia
            Dim SerialHD As String

            SerialHD = ClasseLicenca.RetornaSerialHD

            ' Characters 1131–1230 must match this machine's disk serial, ignoring case and
            ' surrounding blanks.
            If UCase(SerialHD) <> Trim(UCase(Mid(TextoChave, 1131, 100))) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                Exit Function
            End If

            Licenca_Data_Renovacao = Trim(UCase(Mid(TextoChave, 1331, 10)))
            Licenca_Trava = Trim(UCase(Mid(TextoChave, 1371, 10)))

            ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca = Mid(TextoChave, 1, 10).Trim
            ' Characters 11–12 hold the cash register number. The terminal number is that plus 31,
            ' so register 2 gives terminal 33.
            ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = C_dblCampo(Mid(TextoChave, 11, 2).Trim)
            ClassesMisterChefNet.Configuracoes.Config.TerminalNumero = C_dblCampo(Mid(TextoChave, 11, 2).Trim) + 31
            ClassesMisterChefNet.Configuracoes.Config.ConfigProprietarioLicenca = UCase(Mid(TextoChave, 31, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = UCase(Mid(TextoChave, 131, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigEndereco = UCase(Mid(TextoChave, 231, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigCidade = UCase(Mid(TextoChave, 531, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = UCase(Mid(TextoChave, 631, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigCEP = UCase(Mid(TextoChave, 731, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigTelefone = UCase(Mid(TextoChave, 831, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigFax = UCase(Mid(TextoChave, 931, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigCNPJ = UCase(Mid(TextoChave, 1031, 50)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigIE = UCase(Mid(TextoChave, 1081, 50)).Trim


            ' The renewal date is at characters 1331–1340. This branch runs when it is 7 days away
            ' or less, including dates already past. Here a failed revalidation only warns, twice,
            ' and the checks go on.
            If DateDiff(DateInterval.Day, CDate(Now.ToShortDateString), CDate(Trim(UCase(Mid(TextoChave, 1331, 10))))) <= 7 Then
                If Not RevalidacaoLicenca _
        (Formulario, ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, SerialHD, Trim(Mid(TextoChave, 1231, 100))) = True Then
                    MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate(Now.ToShortDateString), CDate(Trim(UCase(Mid(TextoChave, 1331, 10))))).ToString & " dia(s) de uso !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                    MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor, restam " & DateDiff(DateInterval.Day, CDate(Now.ToShortDateString), CDate(Trim(UCase(Mid(TextoChave, 1331, 10))))).ToString & " dia(s) de uso !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                End If
            End If

            ' A renewal date before today forces revalidation, and failure ends with False. A
            ' successful revalidation writes a new license file, but the rest of this call still
            ' reads the old TextoChave.
            If Date.Compare(DateAndTime.DateValue(Now.Date), CDate(Trim(UCase(Mid(TextoChave, 1331, 10))))) > 0 Then
                MsgBox("Data de execução expirada !" & Chr(13) & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "CE")
                If Not RevalidacaoLicenca _
                (Formulario, ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, SerialHD, Trim(Mid(TextoChave, 1231, 100))) = True Then
                    MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                    Exit Function
                End If
            End If
            ' Characters 1351–1360 are compared with 1361–1370. When the first reaches or passes
            ' the second, revalidation is required, as with an expired date.
            If C_dblCampo(Mid(TextoChave, 1351, 10).Trim) >= C_dblCampo(Mid(TextoChave, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execuções expirado !" & Chr(13) & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "CE")
                If Not RevalidacaoLicenca _
                (Formulario, ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, SerialHD, Trim(Mid(TextoChave, 1231, 100))) = True Then
                    MsgBox("MUITA ATENÇÃO !!! Não foi possível validar automaticamente seu sistema, entre em contato imediatamente com seu revendedor !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                    Exit Function
                End If
            End If
            ' Keys under 1790 characters have no reseller phrase field and get the default phrase.
            ' Otherwise a non-blank phrase at 1821–1860 is used, at most 40 characters.
            If TextoChave.Length < 1790 Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
            Else
                If Mid(TextoChave, 1821, 40).Trim <> "" Then
                    ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = Microsoft.VisualBasic.Left(Mid(TextoChave, 1821, 40).Trim, 40)
                Else : ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
                End If
            End If

            ' The web service flag is at characters 1791–1800. Blank is stored as "0", which later
            ' converts to False.
            If Trim(Mid(TextoChave, 1791, 10)) = "" Then
                Licenca_WebService = "0"
            Else
                Licenca_WebService = Trim(Mid(TextoChave, 1791, 10))
            End If

            ' A blank print flag at 2751–2760 defaults printing to on. Otherwise the text is
            ' converted to Boolean.
            If Trim(Mid(TextoChave, 2751, 10)) = "" Then
                ComCLS.ComPrint = True
            Else
                ComCLS.ComPrint = Util.Conversoes.Converters.CBool2(Trim(Mid(TextoChave, 2751, 10)))
            End If

            ' The same blank field at 2751 also marks the key as too old for this version. The
            ' external authenticator is launched, then End stops the process at once, without
            ' returning.
            If Trim(UCase(Mid(TextoChave, 2751, 10))) <> "" Then
                Licenca_Revenda = Trim(UCase(Mid(TextoChave, 1881, 10)))
            Else
                MsgBox("Para uso desta versão e necessário autenticar novamente esta licença !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", vbNormalFocus)
                Application.Exit()
                End
            End If

            ' The reseller flag from 1881–1890 overrides the trade name and phrase, which are
            ' already stored above, so every later use shows the reseller wording.
            If Licenca_Revenda Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = " LICENCA DE REVENDA "
                ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA"
                MsgBox("Este aplicativo é de uso EXCLUSIVO para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias úteis caracteriza PIRATARIA. Em caso de dúvidas denuncie: " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
            End If

            ' "0" or any other false value refuses the license. For example, a blank web service
            ' field gives "0", which shows the message and returns False.
            If Licenca_WebService Then
                Return True
            Else
                MsgBox("Para uso deste aplicativo é necessário licença de web service !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                Exit Function
            End If

        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shared by every Checkconnection call. The response is closed and cleared in its Finally
    ''' block.
    ''' </summary>
    Private webreq As System.Net.HttpWebRequest
    Private webresp As System.Net.HttpWebResponse

    Public Licenca_Data_Renovacao As String
    Public Licenca_Trava As Boolean
    Public Licenca_WebService As String
    Public Licenca_Revenda As Boolean

    ''' <summary>
    ''' Asks the licensing web service for a fresh license and writes the reply to the license file.
    ''' Returns True only when the reply has no error marker and the file write succeeds. Declining
    ''' the dial-up prompt or any exception returns False.
    ''' </summary>
    Public Function RevalidacaoLicenca(ByVal Formulario As Object, ByVal txtSerie As String, ByVal txtComputador As String, ByVal Chave1 As String, ByVal Chave2 As String) As Boolean
        RevalidacaoLicenca = False
        Try

            Dim ClasseInternet As New ClassesMisterChefNet.ClassesInternet
            Dim ConnectionType As Integer = 0
            Dim ConnectionActive As Integer = 0
            Dim ConnectedDial As Integer

            ' Loops until the licensing site answers. Each pass offers a dial-up through the
            ' form's window handle, so Formulario must expose Handle. Answering No exits.
            While Not Checkconnection("http://www.licencas-servico.example")
                If MsgBox("Não foi encontrada conexão com a internet, deseja abrir uma dial-up ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Internet") = vbNo Then
                    Return False
                End If
                ConnectionType = 0
                ConnectionActive = 0
                ConnectedDial = ClassesMisterChefNet.ClassesInternet.InternetDial(Formulario.Handle.ToInt32, "Comset", ConnectionType, ConnectionActive, 0)
            End While

            Dim ObjClasseWebServices As New ServicoSiteTELSAREX.Service1

            ' Sends fixed application identifiers, the license number, the register number (passed
            ' as txtComputador), the disk serial, characters 1231–1330 of the key and today's
            ' short date.
            Dim AutenticaLicenca As String = ObjClasseWebServices.AutenticaSistemaMisterChef _
            ("autenticador", "misterchefnet", txtSerie, txtComputador, _
            Chave1, Chave2, Now.ToShortDateString, "0", "0", "")

            ' The service reports problems inside the returned text, so a reply containing "ERRO"
            ' or "ACESSO NEGADO" is treated as failure.
            If InStr(AutenticaLicenca, "ERRO") <> 0 Then
                MsgBox("Erro na autenticação:" & Chr(13) & AutenticaLicenca, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "CE")
                Exit Function
            End If

            If InStr(AutenticaLicenca, "ACESSO NEGADO") <> 0 Then
                MsgBox("Falha na autenticação:" & Chr(13) & AutenticaLicenca, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "CE")
                Exit Function
            End If

            ' The whole reply becomes the new license file, overwriting the old one.
            If ComCLS.WriteFileIO("C:\ms\misterchefnet\Licenca.seg", AutenticaLicenca, True) Then
                Return True
            Else : MsgBox("Erro ao gerar arquivo de licença !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "CE")
            End If

        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' True only when a GET to the URL returns HTTP 200. Any exception, including the WebException
    ''' that GetResponse raises for error statuses or no network, returns False without a message.
    ''' </summary>
    Public Function Checkconnection(ByVal url As String) As Boolean
        Dim s As String = url
        Dim resp As Boolean = False
        Try
            webreq = System.Net.WebRequest.Create(s)
            webresp = CType(webreq.GetResponse(), System.Net.HttpWebResponse)
            If webresp.StatusCode = Net.HttpStatusCode.OK Then
                resp = True
            Else
                resp = False
                ' Only non-error statuses that are not 200 reach here and show their code.
                MsgBox("Status: " & CStr(webresp.StatusCode), MsgBoxStyle.OkOnly)
            End If
            Return resp
        Catch e As Exception
            resp = False
            Return resp
        Finally
            ' Runs on every path, so the response is released even when GetResponse or the status
            ' check throws.
            If webresp IsNot Nothing Then webresp.Close()
            webresp = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opens the password dialog modally and reports whether it granted access. Any exception
    ''' returns False.
    ''' </summary>
    Public Function TelaPassword(ByVal FrmOpen As Boolean, ByVal FrmName As String, ByVal FrmAcesso As String) As Boolean
        TelaPassword = False
        Try
            ' The shared flag is cleared first, so a True left by an earlier check cannot carry
            ' into this one. The dialog sets it before it closes.
            ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = False

            Dim frmpsw As New FRM_Password
            frmpsw.FrmOpen = FrmOpen
            frmpsw.FrmName = FrmName
            frmpsw.FrmAcesso = FrmAcesso
            frmpsw.ShowDialog()

            If ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = True Then
                Return True
            Else : Return False
            End If
        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Logs in operator Operador with Password and checks its permission on form FrmName. On
    ''' success it fills the logged-in user fields and returns True. abreChef marks the main opening
    ''' login: only then do three failures end the program and the web login fields get stored.
    ''' </summary>
    Public Function ValidaAbertura(ByVal FrmName As String, ByVal Operador As String, ByVal Password As String, ByVal abreChef As Boolean, ByVal QueryCmd As String, ByVal Operacao As String) As Boolean
        ValidaAbertura = False

        Try
            Dim ClasseSegurancaMC As New ClassesMisterChefNet.ClasseSegurancaInterna

            ' Reads the operator's password and name for this store. The code reads them
            ' afterwards from Retorno1 and Retorno2.
            If ComCLS.ProcuraCampos("Senha", "Nome Funcionário", "", "", "", "", "", "", "", "", _
            ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
            "Execute Funcionarios_Seleciona_Usuario " & Util.Conversoes.Converters.Formata_Numerico_Dados(Operador) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) = False Then
                ' An unknown operator is refused unless it is the master code 9999. In that case
                ' the master user is created for the store, and a failure to create it ends the
                ' call.
                If Operador <> "9999" Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE") : Exit Function
                Else : If ComCLS.UsuarioMasterInsert(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = False Then MsgBox("Erro ao criar usuário Master !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE") : Exit Function
                End If
            End If

            If Operador = "9999" Then
                If ComCLS.RetornaMasterPassword(Password) Then
                    ComCLS.Retorno2 = "USUARIO MASTER"
                Else
                    ' The count only grows, so "= 3" ends the process on the third failure, and
                    ' only if that attempt has abreChef set.
                    itemLoginCount = itemLoginCount + 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                    If abreChef And itemLoginCount = 3 Then
                        End
                    End If
                    Exit Function
                End If
            Else
                ' The stored password goes through CriptografaMisterChef with False and is
                ' compared with the typed one, ignoring case.
                If ClasseSegurancaMC.CriptografaMisterChef(ComCLS.Retorno1.Trim, False).ToUpper <> Password.ToUpper Then
                    itemLoginCount = itemLoginCount + 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE")
                    If abreChef And itemLoginCount = 3 Then
                        End
                    End If
                    Exit Function
                End If
            End If

            ConfigUsuarioLogado = Trim(ComCLS.Retorno2)
            ConfigUsuarioCodigo = Operador

            If Operador <> "9999" Then

                ' "= Nothing" is also true for an empty string in VB. The opening login checks
                ' access by profile: a non-zero profile code replaces the operator code as the
                ' key, then the form is checked for the 'RETAGUARDA' context. Success jumps past
                ' the per-operation check.
                If abreChef And Operacao = Nothing Then
                    If Not ComCLS.ProcuraCampoBD1("Membro de Perfil", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                    "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Operador) & " AND [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, True) Then
                        ValidaAbertura = False : Exit Function
                    End If
                    Dim Matricula As String
                    If C_dblCampo(ComCLS.Retorno1) <> 0 Then
                        Matricula = ComCLS.Retorno1
                    Else : Matricula = Operador
                    End If
                    If ComCLS.ProcuraCampos1(Operacao, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                    "Execute FuncionariosAcessoSelect " & Util.Conversoes.Converters.Formata_Numerico_Dados(Matricula) & "," & Util.Conversoes.Converters.Formata_Texto_Dados(FrmName) & "," & _
                    Util.Conversoes.Converters.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ", 'RETAGUARDA'", False) Then
                        GoTo VaiAbrir
                    Else : MsgBox("Acesso negado !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE") : Exit Function
                    End If
                End If

                Dim Excluir As String
                Dim Gravar As String
                Dim Incluir As String
                Dim Visualizar As String

                ' Operacao sets exactly one of the four flags to 1, as laid out below. Any other
                ' value leaves all four as Nothing.
                If Operacao = "Incluir" Then
                    Excluir = 1
                    Gravar = 0
                    Incluir = 0
                    Visualizar = 0
                End If
                If Operacao = "Gravar" Then
                    Excluir = 0
                    Gravar = 1
                    Incluir = 0
                    Visualizar = 0
                End If
                If Operacao = "Excluir" Then
                    Excluir = 0
                    Gravar = 0
                    Incluir = 1
                    Visualizar = 0
                End If
                If Operacao = "Visualizar" Then
                    Excluir = 0
                    Gravar = 0
                    Incluir = 0
                    Visualizar = 1
                End If
                ' The master operator 9999 skips every permission check and goes straight to the
                ' code below.
                If ComCLS.acessoConfirma(FrmName, Operador, 1, Excluir, Gravar, Incluir, Visualizar, False) = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "CE") : Exit Function
                End If
            End If

VaiAbrir:

            ' Keeps the operator code, password and store for later web-service calls made during
            ' this session.
            If abreChef Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigUserWEB = Operador
                ClassesMisterChefNet.Configuracoes.Config.ConfigSenhaWEB = Password
                ClassesMisterChefNet.Configuracoes.Config.ConfigLojaWEB = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            End If

            ValidaAbertura = True


        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Processes pending window messages so the UI stays responsive during long work. Any exception
    ''' is ignored.
    ''' </summary>
    Public Sub FrmEvento()
        Try
            Application.DoEvents()
        Catch exp As Exception

        End Try
    End Sub

    Public Sub FrmNullo()
        Try
            System.Windows.Forms.Application.DoEvents()
        Catch Exp As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Replaces the stored last order of customer NumeroCliente/LojaCliente. It deletes the old
    ''' rows, reads the products of order mEsa in store itemLoja, and inserts one row per product
    ''' stamped with the date, receipt number and operator. The result starts as True, and no path
    ''' sets it False.
    ''' </summary>
    Public Function DeliveryUltimo(ByVal StringConexao As String, ByVal NumeroCliente As String, ByVal LojaCliente As String, ByVal mEsa As String, _
    ByVal itemLoja As String, ByVal DayCaixa As String, ByVal NumeroCupom As String, ByVal NomeOperador As String, ByVal TemWEB As Boolean) As Boolean
        DeliveryUltimo = True
        Try
            Dim ds As New DataSet
            Dim intLinha As Integer = 0
            Dim cod_prod, codigo_contador, garcom, nome_prod, obs_prod, preco_produ, qtd_prod As String

            cod_prod = Nothing
            codigo_contador = Nothing
            garcom = Nothing
            nome_prod = Nothing
            obs_prod = Nothing
            preco_produ = Nothing
            qtd_prod = Nothing

            ' A failed delete stops the copy before anything is inserted.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, "DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & _
                Util.Conversoes.Converters.C_numCampo(NumeroCliente, False) & " AND [Loja Cliente] = " & Util.Conversoes.Converters.C_numCampo(LojaCliente, False), TemWEB, True, False) = False Then
                Return True
            End If

            If ComCLS.RetornaConsulta(ds, StringConexao, "Execute Pagamento_Seleciona_Produtos " & Util.Conversoes.Converters.C_numCampo(mEsa, False) & "," & Util.Conversoes.Converters.C_numCampo(itemLoja, False) & "," & _
            Util.Conversoes.Converters.crtBooleano(False), TemWEB, True) = False Then
                Return True
            End If

            ' Each DBNull column leaves its variable as Nothing, which C_strCampo/C_numCampo then
            ' write into the insert.
            For intLinha = 0 To ds.Tables.Item(0).Rows.Count - 1

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Código Produto")) = False Then
                    cod_prod = ds.Tables.Item(0).Rows.Item(intLinha).Item("Código Produto")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Contador Inteiros")) = False Then
                    codigo_contador = ds.Tables.Item(0).Rows.Item(intLinha).Item("Contador Inteiros")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Garçom")) = False Then
                    garcom = ds.Tables.Item(0).Rows.Item(intLinha).Item("Garçom")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Nome Produto")) = False Then
                    nome_prod = ds.Tables.Item(0).Rows.Item(intLinha).Item("Nome Produto")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Observação")) = False Then
                    obs_prod = ds.Tables.Item(0).Rows.Item(intLinha).Item("Observação")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Preço")) = False Then
                    preco_produ = ds.Tables.Item(0).Rows.Item(intLinha).Item("Preço")
                End If

                If IsDBNull(ds.Tables.Item(0).Rows.Item(intLinha).Item("Quantidade")) = False Then
                    qtd_prod = ds.Tables.Item(0).Rows.Item(intLinha).Item("Quantidade")
                End If

                Dim sqlSTR As String
                ' The arguments go in the order the insert procedure expects. NumeroCliente and
                ' LojaCliente are formatted with True, unlike the other numeric values.
                sqlSTR = "Execute Entrega_Ultimo_Pedido_Insert "
                sqlSTR = sqlSTR + Util.Conversoes.Converters.C_numCampo(NumeroCliente, True)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(cod_prod, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(codigo_contador, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_dateCampo(DayCaixa)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(garcom, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_numCampo(itemLoja, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_numCampo(LojaCliente, True)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(NumeroCupom, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(nome_prod, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(obs_prod, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(NomeOperador, False, 1, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_numCampo(preco_produ, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_numCampo(qtd_prod, False)
                sqlSTR = sqlSTR + "," + Util.Conversoes.Converters.C_strCampo(NomeOperador, False, 1, False)

                ' A failed insert stops the loop, leaving the rows already inserted in place.
                If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, sqlSTR, TemWEB, True, False) = False Then
                    Return True
                End If

                ' These are cleared for the next row, so a NULL column there cannot reuse this
                ' row's value.
                cod_prod = Nothing
                codigo_contador = Nothing
                garcom = Nothing
                nome_prod = Nothing
                obs_prod = Nothing
                preco_produ = Nothing
                qtd_prod = Nothing
            Next

            If ComCLS.ZeraConsulta(ds) = False Then
                Return True
            End If

        Catch Exp As Exception
            MsgBox(Exp.Message)
        End Try
    End Function

End Module
