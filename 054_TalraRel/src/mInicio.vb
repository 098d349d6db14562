' Starts the desktop application. Main installs a process-wide error handler and then runs
' ValidaAbertura. That step requires a command-line argument, fixes the system mode and takes a
' lock file so only one copy runs per mode. AbrePrincipal then backs up the INI file and reads
' connection settings into Config, preparing the photo database and linked server along the way.
' It checks the licence for the point-of-sale modes before running the main form. Startup aborts
' with End wherever a check fails, so the steps must run in this order.
Imports System.IO

Module mInicio

    Public Sub Main()

        System.Windows.Forms.Application.EnableVisualStyles()
        ' ThrowException lets UI-thread exceptions escape to the AppDomain UnhandledException
        ' handler registered next instead of the Windows Forms dialog.
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        'tratamento de erros  
        System.Windows.Forms.Application.SetUnhandledExceptionMode(Windows.Forms.UnhandledExceptionMode.ThrowException)
        ' Any unhandled exception is logged, shown and then ends the process with exit code -1.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException

        If Not ValidaAbertura() Then
            End
        End If

        AbrePrincipal()

    End Sub

    ''' <summary>
    ''' Returns False, or ends the process outright, when startup must not continue; Main then ends
    ''' without opening any form.
    ''' </summary>
    Private Function ValidaAbertura() As Boolean
        Dim Arg As String()
        Dim strNomeExe As String
        Dim arquivoSeguranca As String = ClassesMisterChefNet.ClasseFuncoesGerais.UsarCPTO.VerificaSeguranca()
        leSeguranca(arquivoSeguranca, Nothing)

        Dim arqCaminho As String
        Arg = Environment.GetCommandLineArgs
        Dim strAppNotificacao As String

        ' GetCommandLineArgs puts the executable path at index 0, so a length of 1 means no
        ' arguments were passed.
        If Arg.Length = 1 Then
            MessageBox.Show("Não é possível executar diretamente este aplicativo.")
            Return False
        End If

        strNomeExe = Arg(1).ToUpper
        ' Leading and trailing slashes and dashes are stripped, so "/pdv" or "-PDV" both become
        ' "PDV".
        strAppNotificacao = strNomeExe.Trim(New Char() {"/"c, "-"c})

        Select Case strAppNotificacao
            ' InStr returns 0 when the folder is absent from the executable path, so the PDV
            ' argument is refused unless the program runs from that folder.
            Case "PDV" : If InStr(Application.ExecutablePath.ToUpper, "\MS\MISTERCHEFNET\PDV") = 0 Then Return False
        End Select

        ComCLS.ConfiguracaoMrCHEF(Config.TemWEB, False)
        '_____________________________________
        '________MODO PDV / MODO RETAGUARDA
        '
        If Not Config.DefineModoSistema(Arg) Then Return False

        ' Each mode gets its own lock file and display name; PDV, NFCE and SAT share the same lock
        ' file. Other modes leave arqCaminho unset, and Trim then yields "", which skips the lock.
        Select Case Config.MODO_SISTEMA
            Case ClassesMisterChefNet.Configuracoes.ModoSistema.PDV, ClassesMisterChefNet.Configuracoes.ModoSistema.NFCE, ClassesMisterChefNet.Configuracoes.ModoSistema.SAT
                arqCaminho = "c:\ms\misterchefnet\pdv\PDV.txt"
                Config.NomeApp = "PDV"
            Case ClassesMisterChefNet.Configuracoes.ModoSistema.Retaguarda
                arqCaminho = "c:\ms\misterchefnet\Retaguarda\Retaguarda.txt"
                Config.NomeApp = "Retaguarda"
            Case ClassesMisterChefNet.Configuracoes.ModoSistema.PED_NFCE
                arqCaminho = "c:\ms\misterchefnet\pdv\PED.txt"
                Config.NomeApp = "PED NF-e"
        End Select

        ' The single-instance lock is applied only when the TerminalServer licence value is 0.
        If CInt(Licenca_TerminalServer) = 0 Then
            If Trim(arqCaminho) <> "" Then
                ' A failed tranca on the mode's lock file is taken as another instance already
                ' running, and the process ends.
                If Not Util.File.tranca(arqCaminho, 0) Then
                    MsgBox("O aplicativo Pririro " & Config.NomeApp & " já está em execução. Verifique.", MsgBoxStyle.Information, Config.paf_nome)
                    End
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Config and the licence values must be loaded before the mode check. If the check fails, the
    ''' Sub returns without Application.Run, so Main ends and the application closes.
    ''' </summary>
    Private Sub AbrePrincipal()
        CriarBackupArquivoIni()
        LeConfiguracoes()

        Dim arquivoSegurancaPrincipal As String = ClassesMisterChefNet.ClasseFuncoesGerais.UsarCPTO.VerificaSeguranca()
        leSeguranca(arquivoSegurancaPrincipal, Nothing)

        Select Case ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA
            Case ClassesMisterChefNet.Configuracoes.ModoSistema.PDV
                ' PDV, NFCE and SAT each need at least one of the six listed licences. Other modes
                ' skip the check.
                If Not Licenca_BalcaoECF And
                        Not Licenca_MesaECF And
                        Not Licenca_CartaoECF And
                        Not Licenca_EntregaECF And
                        Not Licenca_Terminal_Lancamento And
                        Not Licenca_Portaria Then
                    MsgBox("Sua licença de uso não possui Modulos PDV-ECF habilitados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            Case ClassesMisterChefNet.Configuracoes.ModoSistema.NFCE
                If Not Licenca_BalcaoECF And
                       Not Licenca_MesaECF And
                       Not Licenca_CartaoECF And
                       Not Licenca_EntregaECF And
                       Not Licenca_Terminal_Lancamento And
                       Not Licenca_Portaria Then
                    MsgBox("Sua licença de uso não possui Modulos PDV-NFCe habilitados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If

            Case ClassesMisterChefNet.Configuracoes.ModoSistema.SAT
                If Not Licenca_BalcaoECF And
                        Not Licenca_MesaECF And
                        Not Licenca_CartaoECF And
                        Not Licenca_EntregaECF And
                        Not Licenca_Terminal_Lancamento And
                        Not Licenca_Portaria Then
                    MsgBox("Sua licença de uso não possui Modulos do PDV-SAT habilitados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
        End Select

        ' Blocks until the main form closes.
        Application.Run(New FRM_Abertura_Principal())
    End Sub

    Private Sub CurrentDomain_UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ComCLS.cErro.GravaLogErro(New Exception, Nothing, e.ExceptionObject.ToString(), False)
        MsgBox(e.ExceptionObject.ToString())
        Environment.Exit(-1)
    End Sub

    ''' <summary>
    ''' Reads the INI file into Config and builds the connection strings. It then tests them and
    ''' prepares the photo database and linked server. Several failures end the process.
    ''' </summary>
    Private Sub LeConfiguracoes()
        Try
            Dim fsenha As New ClassesMisterChefNet.claSenhaConexao

            '############################################
            'CONFIGURACOES ARQUIVO MISTERCHEFNET.INI
            '############################################

            ConexaoSemTimeOutLocalFOTOS = "data source=" & Config.ServidorDadosLocal & ";DataBase=MISTERCHEFNETFOTOS" & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"

            'rede servidor sqlserver
            Config.ServidorDados = ComCLS.CampoRetornoINI("Rede", "Servidor", Config.ConsultaNomePC.Trim, "C:\ms\misterchefnet\misterchefnet.ini")
            ' An empty instance default lets TestarInstancia decide how the server name is
            ' combined with the instance.
            Config.InstanciaDados = ComCLS.CampoRetornoINI("Rede", "Instancia", "", "C:\ms\misterchefnet\misterchefnet.ini")

            '' ACERTAR INSTANCIA VAZIO
            Config.ServidorDados = Config.TestarInstancia(Config.InstanciaDados, Config.ServidorDados)

            ' Startup stops when the part of the server name returned by Meio is numeric and the
            ' Rede/IP key is absent or 0.
            If IsNumeric(Meio(Config.ServidorDados, 1, 3)) And ComCLS.CampoRetornoINI("Rede", "IP", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                MsgBox("O servidor não pode ser configurado com número de IP." & vbCr & _
                       "Para que seu sistema funcione fora da rede é necessário a aquisição do Webservice !", MsgBoxStyle.Critical, Config.paf_nome)
                End
            Else
                Config.BancoDados = ComCLS.CampoRetornoINI("Rede", "Banco", "MISTERCHEFNET", "C:\ms\misterchefnet\misterchefnet.ini")
                Config.UsuarioDados = ComCLS.CampoRetornoINI("Rede", "Usuario", "sa", "C:\ms\misterchefnet\misterchefnet.ini")
                Config.SenhaDados = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.SenhaConexao)
                ' Pooling is off and the command timeout is 300 for the main database; the photo
                ' database string below uses the same server and credentials.
                Config.ConexaoDados = "data source=" & Config.ServidorDados & ";database=" & Config.BancoDados & "; UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;TimeOut=300"
                Config.ConexaoDadosFotos = "data source=" & Config.ServidorDados & ";database=MISTERCHEFNETFOTOS" & "; UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;TimeOut=300"


                Config.ServidorDadosLocal = ComCLS.CampoRetornoINI("Rede Local", "Servidor", Config.ConsultaNomePC.Trim, "C:\ms\misterchefnet\misterchefnet.ini")
                Config.InstanciaDadosLocal = ComCLS.CampoRetornoINI("Rede Local", "Instancia", "", "C:\ms\misterchefnet\misterchefnet.ini")
                Config.ServidorDadosLocal = Config.TestarInstancia(Config.InstanciaDadosLocal, Config.ServidorDadosLocal)

                Config.BancoDadosLocal = ComCLS.CampoRetornoINI("Rede Local", "Banco", "MISTERCHEFNET", "C:\ms\misterchefnet\misterchefnet.ini")
                Config.UsuarioDadosLocal = ComCLS.CampoRetornoINI("Rede Local", "Usuario", "sa", "C:\ms\misterchefnet\misterchefnet.ini")
                Config.SenhaDadosLocal = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.SenhaConexaoLocal)

                ' Shares the main connection string with FuncoesDados.
                ConexaoFuncoesDados = Config.ConexaoDados

                ConexaoSemTimeOutLocalFOTOS = "data source=" & Config.ServidorDadosLocal & ";DataBase=MISTERCHEFNETFOTOS" & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;TimeOut=300"
                ' TimeOut=1 keeps the reachability test below short when the server is down.
                ConexaoSemTimeOut = "data source=" & Config.ServidorDados & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;TimeOut=1"

            End If


            ' The INI string is converted implicitly to Boolean: "0" is False and "1" is True.
            If ComCLS.CampoRetornoINI("Rede", "Sincronizar Relogio", "0", "C:\ms\misterchefnet\misterchefnet.ini") Then
                ' The clock is synced only when the central server is not the local one.
                If Config.ServidorDados <> Config.ServidorDadosLocal Then
                    ' Only letters, digits, dot, underscore, backslash and dash are allowed,
                    ' because the name is written into a batch command line.
                    If System.Text.RegularExpressions.Regex.IsMatch(Config.ServidorDados & "", "^[A-Za-z0-9._\\-]+$") Then
                        Dim net As String = "net time \\" & Config.ServidorDados & " /set /yes"
                        ComCLS.WriteFileIO("c:\ms\misterchefnet\relogio.bat", net, True)
                        ' The batch runs hidden, and Wait=False means startup does not wait for it
                        ' to finish.
                        Shell("c:\ms\misterchefnet\relogio.bat", AppWinStyle.Hide, False, -1)
                    End If
                End If
            End If

            If Not ComCLS.TestaConexao(ConexaoSemTimeOut) Then
                ' DefaultButton2 makes No the default answer. Choosing Yes continues in offline
                ' mode via TerminalOffLine.
                If (MsgBox("ATENÇÃO: Não foi possível acessar a instância " & Config.ServidorDados & "." & vbCrLf & vbCrLf & "OBS: As operações no sistema serão limitadas. " & vbCrLf & vbCrLf & "Deseja continuar mesmo assim?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome)) = vbNo Then
                    End
                End If
                ComCLS.TerminalOffLine = True
            End If

            ' FTPFlexivel is given the same shared ComCLS instance.
            ClassesMisterChefNet.FTPFlexivel.ComCLS = ComCLS
            TestaConexaoFotos()

            ' A failed linked-server validation ends the process.
            If Not ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoMDB) Then
                MsgBox("Erro ao criar linked server !", MsgBoxStyle.Critical, Config.paf_nome)

                End
            End If

        Catch ex As Exception
            ' Other exceptions are only shown, and startup continues to the licence check with
            ' whatever Config already holds.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opening and closing a connection is the test. On any failure, the photo database files are
    ''' restored from the Original folder if missing and then attached. A failed attach ends the
    ''' process.
    ''' </summary>
    Public Sub TestaConexaoFotos()
        Try
            Dim Conexao As New Data.SqlClient.SqlConnection(ConexaoSemTimeOutLocalFOTOS)
            Conexao.Open()
            Conexao.Close()
        Catch ex As Exception
            ' The copies are made only when the data file is absent, so an existing database file
            ' is never replaced.
            If Not File.Exists("C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF") Then
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF")
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS_log.LDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS_log.LDF")
            End If
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.AtacharSQL("MISTERCHEFNETFOTOS", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS_log.LDF") Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                End
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a copy of the INI file as misterchefnet.bak before LeConfiguracoes reads it. Errors
    ''' are logged and do not stop startup.
    ''' </summary>
    Public Sub CriarBackupArquivoIni()
        Try
            If File.Exists("C:\ms\misterchefnet\misterchefnet.ini") Then
                If File.Exists("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak") Then File.Delete("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak")
                ' The old backup is deleted first, and the copy also overwrites, so the backup
                ' always reflects the current INI.
                File.Copy("C:\ms\misterchefnet\misterchefnet.ini", "C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak", True)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub


End Module
