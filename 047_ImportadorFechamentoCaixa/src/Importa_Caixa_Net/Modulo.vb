' Shared helpers for the caixa import program: connection strings built from the shared
' configuration, a license-key reader that fills that configuration from fixed character
' positions, a password-dialog wrapper, an operator login with permission checks, and creation of
' the INI settings file with defaults. The license reader depends on the key having its fixed
' layout, because every field is taken by absolute 1-based offset. inicioAplicativo loads the
' configuration itself, then reads each query result through ComCls.Retorno1, so the order of
' calls on ComCls matters. Errors are shown in a message box and end as a False result instead of
' being rethrown.
Imports Util.Conversoes.Converters

Namespace Importa_Caixa_Net
Module Modulo

    ''' <summary>
    ''' fileIniConfig declares a local with the same path, so that method never reads this field.
    ''' </summary>
    Public arqConfig As String = "C:\Ms\Misterchefnet\Importacao.ini"
    Public ComCls As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public zipConfig As String = "ZIP_PASSWORD_PLACEHOLDER"
    ''' <summary>
    ''' Module fields are initialised when the module is first accessed, so both connection strings
    ''' keep the server, user and password values that Config held at that moment; later changes to
    ''' Config are not reflected here.
    ''' </summary>
    Public semTimeOut As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDados & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDados & ";Pooling = false;"
    Public semTimeOut_L As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"
    ''' <summary>
    ''' Counts failed password checks across calls to inicioAplicativo; this module only increments
    ''' it and never resets it.
    ''' </summary>
    Private tentaCount As Integer = 0
    ''' <summary>
    ''' Filled by leSeg from the 10-character key field that starts at position 1671, and only when
    ''' the date and run-count checks pass.
    ''' </summary>
    Public ftpConfig As String

    ''' <summary>
    ''' CreateDirectory also creates any missing parent folders; failures are shown to the user and
    ''' not raised to the caller.
    ''' </summary>
    Public Sub pathConfirma(ByVal path As String)

        Try

            If Not System.IO.Directory.Exists(path) Then System.IO.Directory.CreateDirectory(path)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The key is a fixed-width record read with 1-based Mid, so Mid(key, 1131, 100) covers
    ''' characters 1131 to 1230. The result is True only when the serial matches, the date and count
    ''' checks pass and the field at 1881 is non-blank. A date or count failure launches the
    ''' authenticator and ends the process instead of returning.
    ''' </summary>
    Public Function leSeg(ByVal key As String) As Boolean

        leSeg = False

        Try

            Dim cript As New SegurancaMisterChef.ClasseCriptografia

            Dim serialC As String = cript.RetornaSerialHD

            ' The machine serial is compared without regard to case; only the key field is
            ' trimmed.
            If UCase(serialC) <> Trim(UCase(Mid(key, 1131, 100))) Then

                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function

            End If

            ' CDate parses the 10 characters at 1331 using the current culture; a blank or
            ' unparsable value throws, and the Catch leaves the result False.
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(Mid(key, 1331, 10)))) Then

                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End

            End If

            ' Uses the 10-character field at 1351 against the one at 1361. For example, 5 against
            ' a limit of 5 already counts as expired, because the test is >=.
            If C_dblCampo(Mid(key, 1351, 10).Trim) >= C_dblCampo(Mid(key, 1361, 10).Trim) Then

                MsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End

            Else

                ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca = Mid(key, 1, 10).Trim
                ' Characters 11 to 12 give the caixa number, and the terminal number is that plus
                ' 31, so "03" yields caixa 3 and terminal 34.
                ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = CDbl(Mid(key, 11, 2).Trim)
                ClassesMisterChefNet.Configuracoes.Config.TerminalNumero = CDbl(Mid(key, 11, 2).Trim) + 31
                ClassesMisterChefNet.Configuracoes.Config.ConfigProprietarioLicenca = UCase(Mid(key, 31, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = UCase(Mid(key, 131, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigEndereco = UCase(Mid(key, 231, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigCidade = UCase(Mid(key, 531, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = UCase(Mid(key, 631, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigCEP = UCase(Mid(key, 731, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigTelefone = UCase(Mid(key, 831, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigFax = UCase(Mid(key, 931, 100)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigCNPJ = UCase(Mid(key, 1031, 50)).Trim
                ClassesMisterChefNet.Configuracoes.Config.ConfigIE = UCase(Mid(key, 1081, 50)).Trim

                ftpConfig = Mid(key, 1671, 10).Trim

            End If

            ' This is the final gate: a blank 10-character field at position 1881 forces
            ' re-authentication even when all earlier checks passed.
            If Trim(UCase(Mid(key, 1881, 10))) <> "" Then

                leSeg = True

            Else

                MsgBox("Para uso desta versão é necessário autenticar novamente esta licenca !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", AppWinStyle.NormalFocus)
                Application.Exit()
                End

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The shared AcessoPermitido flag is cleared before the dialog opens, so a True left over from
    ''' an earlier dialog cannot count. The result is whatever that flag holds after the modal
    ''' dialog closes.
    ''' </summary>
    Public Function frmSenha(ByVal abertura As Boolean, ByVal tela As String, ByVal tipo As String) As Boolean

        frmSenha = False

        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = False

            Dim frm As New FRM_Senha

            frm.inicio = abertura
            frm.tela = tela
            frm.tipo = tipo
            frm.ShowDialog()
            frm.Dispose()
            frm = Nothing

            If ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido Then

                frmSenha = True

            Else

                frmSenha = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Botao is late-bound, so any object with an enabled property works. Any error, including a
    ''' missing property, is silently ignored.
    ''' </summary>
    Public Sub BloqueiaBotao(ByVal Botao As Object, Optional ByVal Bloqueia As Boolean = True)
        Try

            If Bloqueia = True Then
                Botao.enabled = False
            Else
                Botao.enabled = True
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Pumps pending window messages so the UI stays responsive during long loops; any error is
    ''' ignored.
    ''' </summary>
    Public Sub frmEvent()

        Try

            Application.DoEvents()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Loads the configuration, looks up the operator, checks the password and then checks form
    ''' permissions. Operator "9999" is the master user: it is created when missing and checked
    ''' against the master password. The result is True only when every step passes.
    ''' </summary>
    Public Function inicioAplicativo(ByVal frm As String, ByVal operador As String, ByVal senha As String, ByVal inicio As Boolean, ByVal cm As String, ByVal tipo As String) As Boolean

        inicioAplicativo = False

        Try

            If Not ComCls.ConfiguracaoMrCHEF(False, False) Then

                MsgBox("Erro ao carregar as configurações !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function

            End If

            Dim Crip As New ClassesMisterChefNet.ClasseSegurancaInterna
            Dim Comando As String = "Execute Funcionarios_Seleciona_Usuario " & C_numCampo(operador) & "," & C_numCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            ' For ordinary operators, the password comparison below reads ComCls.Retorno1 from
            ' this query, so no other ComCls query may run between the two.
            If Not ComCls.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, False, False, "Senha", "Nome Funcionário") Then

                'criação de usuario master
                If operador <> "9999" Then

                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function

                Else

                    If Not ComCls.UsuarioMasterInsert(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) Then
                        MsgBox("Erro ao criar usuário Master !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                End If

            End If

            If operador = "9999" Then

                If ComCls.RetornaMasterPassword(senha) Then
                    ComCls.Retorno2 = "USUARIO MASTER"
                Else

                    tentaCount = tentaCount + 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    ' The process ends only during startup (inicio) and only when the counter
                    ' equals exactly 3.
                    If inicio And tentaCount = 3 Then End
                    Exit Function

                End If

            Else

                ' The stored value is run through Crip's encryption and compared with senha,
                ' ignoring case, so senha must arrive in the same form that the encryption
                ' produces.
                If Crip.CriptografaMisterChef(ComCls.Retorno1.Trim).ToUpper <> senha.ToUpper Then

                    tentaCount = tentaCount + 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    If inicio And tentaCount = 3 Then End
                    Exit Function

                End If

            End If

            If operador <> "9999" Then

                Dim Senha_ As String
                Dim Senha_Incluir As String = String.Empty
                Dim Senha_Gravar As String = String.Empty
                Dim Senha_Excluir As String = String.Empty
                Dim Senha_Visualizar As String = String.Empty
                ' In VB, comparing a String with Nothing is also True for "", so an empty tipo
                ' takes this profile-based path as well.
                If inicio And tipo = Nothing Then

                    If Not ComCls.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & C_numCampo(operador) & " AND [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, True, "Membro de Perfil") Then

                        inicioAplicativo = False
                        Exit Function

                    End If

                    ' A non-zero profile code makes permissions come from the profile instead of
                    ' the operator. For example, profile 12 looks up code 12, while profile 0
                    ' looks up the operator's own code.
                    If C_dblCampo(ComCls.Retorno1) <> 0 Then Senha_ = ComCls.Retorno1 Else Senha_ = operador

                    If Not ComCls.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & C_numCampo(Senha_) & "," & C_strCampo(frm) & "," & C_numCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ", 'RETAGUARDA'", False, False, cm) Then

                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function

                    End If

                Else

                    ' Integers assigned to these Strings become "1" or "0". At most one flag is
                    ' set, and an unrecognised tipo leaves all four as empty strings.
                    If tipo = "Incluir" Then
                        Senha_Incluir = 1
                        Senha_Gravar = 0
                        Senha_Excluir = 0
                        Senha_Visualizar = 0
                    End If

                    If tipo = "Gravar" Then
                        Senha_Incluir = 0
                        Senha_Gravar = 1
                        Senha_Excluir = 0
                        Senha_Visualizar = 0
                    End If

                    If tipo = "Excluir" Then
                        Senha_Incluir = 0
                        Senha_Gravar = 0
                        Senha_Excluir = 1
                        Senha_Visualizar = 0
                    End If

                    If tipo = "Visualizar" Then
                        Senha_Incluir = 0
                        Senha_Gravar = 0
                        Senha_Excluir = 0
                        Senha_Visualizar = 1
                    End If

                    If Not ComCls.acessoConfirma(frm, operador, 1, Senha_Incluir, Senha_Gravar, Senha_Excluir, Senha_Visualizar, True) Then
                        inicioAplicativo = False
                        Exit Function
                    End If

                End If

            End If

            inicioAplicativo = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Default keys are written only when the file is absent, but Tempo/Minutos is added to any
    ''' file that lacks it. On an exception the message is shown and the function falls through,
    ''' returning False.
    ''' </summary>
    Public Function fileIniConfig() As Boolean

        Dim arqConfig As String = "C:\Ms\Misterchefnet\Importacao.ini"
        Dim tempo As Integer = 5

        Try

            If Not IO.File.Exists(arqConfig) Then
                Util.FileIO.GravaArquivoTexto(arqConfig, "")
                ComCls.WriteFileINI("Geral", "Password", "1", arqConfig)
                ComCls.WriteFileINI("Geral", "Stop", "0", arqConfig)
                ComCls.WriteFileINI("Geral", "Sequencial", "1", arqConfig)
                ComCls.GravaSeparadorTxt(arqConfig)
                ComCls.WriteFileINI("Conciliacao", "Automatica", "0", arqConfig)
                ComCls.GravaSeparadorTxt(arqConfig)
            End If

            If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("Tempo", "Minutos", "", arqConfig) = "" Then
                ' The Integer 5 is implicitly converted to text for the INI value.
                ComCls.WriteFileINI("Tempo", "Minutos", tempo, arqConfig)
                ComCls.GravaSeparadorTxt(arqConfig)
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Module
End Namespace
