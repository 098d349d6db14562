''' <summary>
''' Holds the licence check, the operator sign-in and rights check, and a wrapper around the
''' password dialog. These share state through ClassesSelleRioNet.Configuracoes.Config and the
''' module-wide ComCls instance. licenca parses a fixed-column licence string and fills the terminal
''' numbers and both Licenca_ fields. acesso checks an operator's password against the database. At
''' sign-in it then replaces this operator's and this terminal's access-control row with a fresh
''' GUID session, and for non-master operators it checks screen rights. licenca, temPath and acesso
''' catch exceptions, show the message and return False, while senha retries the dialog once.
''' </summary>
Module Modulo


#Region "Variaveis"

    ''' <summary>
    ''' Win32 Sleep, which blocks the calling thread for the given number of milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' One instance is shared by every call in the module; acesso reads its Retorno1 and Retorno2
    ''' after each lookup, so those values stay there until the next lookup overwrites them.
    ''' </summary>
    Public ComCls As New ClassesSelleRioNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Filled by licenca from columns 1661-1670; zero makes licenca fail.
    ''' </summary>
    Public Licenca_Monitoramento As Integer
    ''' <summary>
    ''' Filled by licenca from columns 1881-1890; a blank field leaves it False.
    ''' </summary>
    Public Licenca_Revenda As Boolean


#End Region

#Region "Gerais"

    ''' <summary>
    ''' Reads iRET as fixed 1-based columns: 1-10 licence, 11-12 cashier number, 1131-1230 disk
    ''' serial, 1331-1340 expiry date, 1351-1360 runs done, 1361-1370 runs allowed, 1661-1670
    ''' monitoring, 1881-1890 resale. It returns True only when every check passes; each failure
    ''' shows a message and leaves through Exit Function, returning the default False.
    ''' </summary>
    Public Function licenca(ByVal iRET As String) As Boolean

        Try

            Dim seguranca As New SegurancaMisterChef.ClasseCriptografia
            ' The comparison ignores case and trims only the licence field, so spaces around sHD
            ' itself count as a mismatch.
            Dim sHD As String = seguranca.RetornaSerialHD

            'Verifica Serial HD
            Select Case UCase(sHD) = Trim(UCase(Mid(iRET, 1131, 100)))
                Case False
                    MsgBox("A chave de segurança 1 (" & sHD & ")  " & _
                    "encontrada no seu computador não confere com " & _
                    "a da sua licença (" & Trim(UCase(Mid(iRET, 1131, 100))) & "), entre em contato com seu revendedor !", vbCritical, "Segurança")
                    Exit Function
                Case Else
                'Preenche Configurações Autorizadas
                ClassesSelleRioNet.Configuracoes.Config.ConfigLicenca = Mid(iRET, 1, 10).Trim
                ClassesSelleRioNet.Configuracoes.Config.CaixaNumero = Util.Conversoes.Converters.C_dblCampo(Mid(iRET, 11, 2).Trim)
                ' Terminal number is the cashier number plus 31, e.g. "05" gives CaixaNumero 5 and
                ' TerminalNumero 36; acesso later keys the access-control row on TerminalNumero.
                ClassesSelleRioNet.Configuracoes.Config.TerminalNumero = Util.Conversoes.Converters.C_dblCampo(Mid(iRET, 11, 2).Trim) + 31
            End Select

            'Verifica Data de Expiração
            If Now.Date > Trim(Mid(iRET, 1331, 10)) Then
                ' Reached when today is later than the text in columns 1331-1340, converted
                ' implicitly to a date; the expiry day itself still passes.
                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente !", vbCritical, "Segurança")
                Exit Function
            End If

            'Verifica Vezes de Execução
            Select Case Util.Conversoes.Converters.C_dblCampo(Mid(iRET, 1351, 10).Trim) >= Util.Conversoes.Converters.C_dblCampo(Mid(iRET, 1361, 10).Trim)
                ' Fails once runs done reach runs allowed: 10 done of 10 is refused, 9 of 10
                ' passes.
                Case True
                    MsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente !", vbCritical, "Segurança")
                    Exit Function
                Case Else
            End Select

            If Mid(iRET, 1661, 10).Trim = "" Then
                Licenca_Monitoramento = 0

            Else
                ' Non-blank text is converted implicitly to Integer; non-numeric text throws into
                ' the Catch, so licenca returns False.
                Licenca_Monitoramento = Mid(iRET, 1661, 10).Trim
            End If

            If Mid(iRET, 1881, 10).Trim = "" Then
                Licenca_Revenda = False

            Else
                ' Implicit String-to-Boolean conversion accepts "True"/"False" or numbers, nonzero
                ' meaning True; other text throws into the Catch.
                Licenca_Revenda = Mid(iRET, 1881, 10).Trim
            End If


            ' A column holding "0" fails here just like a blank one.
            If Util.Conversoes.Converters.C_dblCampo(Licenca_Monitoramento) = 0 Then
                MsgBox("Licença de monitoramento não encontrada !", vbExclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Returns True if the folder exists or was just created; returns False when it is missing and
    ''' cria is False, or after an exception whose message is shown.
    ''' </summary>
    Public Function temPath(ByVal caminho As String, Optional ByVal cria As Boolean = False) As Boolean
        Try

            If System.IO.Directory.Exists(caminho) Then
                Return True
            End If

            If cria Then
                System.IO.Directory.CreateDirectory(caminho)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Acesso"

    ''' <summary>
    ''' Checks the operator's password, then on sign-in (abertura True) rebuilds the access-control
    ''' session, then checks rights unless the operator is 9999. abertura True sets the main user
    ''' and web settings; False is a one-off prompt that only sets the provisional user.
    ''' </summary>
    Public Function acesso(ByVal tela As String, ByVal operador As String, ByVal Password As String, ByVal abertura As Boolean, ByVal campo As String, ByVal tipo As String, ByVal digital As Integer) As Boolean


        ' Static, so failures accumulate across every call for the life of the process and are
        ' never reset here; failures in operation prompts count towards the three that end the
        ' program at sign-in.
        Static sTentativaUser As Integer

        Dim usuario As String
        Dim sComando As String
        Dim sIncluir, sGravar, sExcluir, sVisualizar As String

        Try
            Dim seguranca As New ClassesSelleRioNet.ClasseSegurancaInterna

            'Retorna senha do funcionarios
            If ComCls.ProcuraCampoBD("Senha", "Nome Funcionário", ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, _
                                     "Execute Funcionarios_Seleciona_Usuario " & Util.Numero.banco(operador, False) & _
                                     "," & Util.Numero.banco(ComCls.ConfigUsuarioLoja, False), _
                                     False) = False Then Return False

            'Cria usuario MASTER
            If ComCls.Retorno1 = Nothing And ComCls.Retorno2 = Nothing Then

                ' No employee row was found: only operator 9999 may continue, and the master user
                ' is created first.
                If operador <> "9999" Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Return False
                End If

                'Criar acesso MASTER
                If ComCls.UsuarioMasterInsert(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) = False Then
                    MsgBox("Erro ao criar usuário Master !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Return False
                End If

            End If

            'Compara Senha do digitado com o PROCURADO
            If operador = "9999" Then
                If ComCls.RetornaMasterPassword(Password) = False Then
                    sTentativaUser += 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    ' On the third or later failure during sign-in, End terminates the whole
                    ' process immediately.
                    If abertura And sTentativaUser >= 3 Then
                        End
                    End If

                    Return False
                End If

                ' Overwrites the looked-up name so usuario always holds USUARIO MASTER for the
                ' master.
                ComCls.Retorno2 = "USUARIO MASTER"

            Else

                ' The stored value from Retorno1 goes through CriptografaSelleRio and is compared
                ' with the typed password ignoring case.
                If seguranca.CriptografaSelleRio(ComCls.Retorno1.Trim, False).ToUpper <> Password.ToUpper Then
                    sTentativaUser += 1
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    If abertura And sTentativaUser >= 3 Then
                        End
                    End If
                    Return False
                End If

            End If

            'Guarda nome para exibição independente se o campo de verificação de acesso for habilitado
            usuario = ComCls.Retorno2.Trim

            If abertura Then

                'Verifica se existe usuário neste terminal logado é remove acesso

                'Remover o acesso deste terminal se existir
                If ComCls.ProcuraCampos1("Terminal", ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute ControleAcessoSelect " & _
                                         Util.Numero.banco(operador, False) & ",0", False) = True Then

                    ' First drop any row for this operator on any terminal (terminal argument 0);
                    ' a failed delete aborts sign-in, a successful one beeps.
                    If ClassesSelleRioNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, _
                                                                                        "Execute ControleAcessoDelete " & _
                                                                         Util.Numero.banco(operador, False) & ",0", False) Then

                        Beep()
                    Else
                        Return False
                    End If

                End If

                'Remove acesso deste terminal se já existe qualquer funcionário logado
                If ComCls.ProcuraCampos1("Terminal", ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute ControleAcessoSelect 0," & _
                                         ClassesSelleRioNet.Configuracoes.Config.TerminalNumero, False) = True Then

                    ' Then drop any row this terminal holds for any operator (operator argument
                    ' 0); the empty Then branch means only failure matters.
                    If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute ControleAcessoDelete 0," & Util.Texto.banco(ClassesSelleRioNet.Configuracoes.Config.TerminalNumero, 0, False), False, True, False) = True Then

                    Else
                        Return False
                    End If

                End If

                'Gera Guid Único
                Dim myGuid As String = Guid.NewGuid().ToString

                'PREENCHER CONTROLE DE ACESSO 
                sComando = "Execute ControleAcessoInsert "
                sComando = sComando & Util.Numero.banco(operador, False)
                sComando = sComando & "," & Util.Texto.banco(myGuid, 0, False)
                sComando = sComando & "," & Util.Numero.banco(ClassesSelleRioNet.Configuracoes.Config.TerminalNumero, False)
                ' The insert carries the operator, the fresh GUID and the terminal;
                ' ConfigGuidUsuario is set only after the insert succeeds.
                If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, sComando, False, True, False) Then
                    ClassesSelleRioNet.Configuracoes.Config.ConfigGuidUsuario = myGuid

                Else
                    Return False
                End If

            End If

            'Verifica acessos caso não seja o MASTER
            If operador <> "9999" Then

                'Confere acessos caso sejam necessários e o comando não caia em outras proximidades
                If abertura And tipo = Nothing Then

                    'Procura Membro de Perfil do Funcionario ( Se existir considera acesso deste usuario)
                    If ComCls.ProcuraCampoBD1("Membro de Perfil", ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & _
                                           Util.Numero.banco(operador, False) & " AND [Loja] = " & ComCls.ConfigUsuarioLoja, False, True) = False Then

                        ' A failed profile lookup denies access without a message.
                        Return False
                    End If


                    'Compara se o Perfil é diferente de ZERO
                    If Util.Conversoes.Converters.C_dblCampo(ComCls.Retorno1) <> 0 Then
                        ' A nonzero profile means rights are read by profile code instead of
                        ' operator code, e.g. operator 12 in profile 3 queries
                        ' FuncionariosAcessoSelect 3; sComando is reused here as that code.
                        sComando = ComCls.Retorno1

                    Else
                        sComando = operador
                    End If


                    ' Access is granted only when ProcuraCampos1 reports success for the requested
                    ' campo on this screen, shop and 'PDV'.
                    If ComCls.ProcuraCampos1(campo, ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, _
                                             "Execute FuncionariosAcessoSelect " & Util.Numero.banco(sComando, False) & "," & Util.Texto.banco(tela, 0, False) & "," & Util.Numero.banco(ComCls.ConfigUsuarioLoja, False) & ", 'PDV'", False) Then

                    Else
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        Return False
                    End If

                Else

                    'Define a operação conforme o tipo solicitado
                    If tipo = "Incluir" Then
                        ' The flags are strings assigned from integers, so they hold "1" or "0"; a
                        ' tipo other than the four listed leaves all four Nothing.
                        sIncluir = 1
                        sGravar = 0
                        sExcluir = 0
                        sVisualizar = 0
                    End If

                    If tipo = "Gravar" Then
                        sIncluir = 0
                        sGravar = 1
                        sExcluir = 0
                        sVisualizar = 0
                    End If

                    If tipo = "Excluir" Then
                        sIncluir = 0
                        sGravar = 0
                        sExcluir = 1
                        sVisualizar = 0
                    End If

                    If tipo = "Visualizar" Then
                        sIncluir = 0
                        sGravar = 0
                        sExcluir = 0
                        sVisualizar = 1
                    End If

                    If tipo = Nothing Then
                        ' Only reached outside sign-in; the operator becomes the provisional user
                        ' with no rights check.
                        ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio = operador
                        ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = usuario
                        Return True
                    End If

                    ' At sign-in the ENTRADA screen or the named screen allowing the action is enough; a
                    ' prompt for an operation needs the named screen's own right.
                    If Not (abertura AndAlso ComCls.acessoConfirma("ENTRADA", operador, 1, sIncluir, sGravar, sExcluir, sVisualizar, False)) And _
                       Not ComCls.acessoConfirma(tela, operador, 1, sIncluir, sGravar, sExcluir, sVisualizar, False) Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        Return False
                    End If

                End If
            End If

            If Not abertura Then
                ' Outside sign-in only the provisional code and name change, leaving the signed-in
                ' user and web settings untouched.
                ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio = operador
                ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = usuario
                Return True
            End If

            ' Sign-in stores the operator as current user and reuses the typed password and the
            ' shop from ComCls as web credentials.
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigo = operador
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome = usuario
            ClassesSelleRioNet.Configuracoes.Config.ConfigUserWEB = operador
            ClassesSelleRioNet.Configuracoes.Config.ConfigSenhaWEB = Password
            ClassesSelleRioNet.Configuracoes.Config.ConfigLojaWEB = ComCls.ConfigUsuarioLoja

            Return True

        Catch ex As Exception
            ' Any exception shows its text and the function returns False by default.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region


    ''' <summary>
    ''' Opens FRM_Senha modally with these settings and returns True only if
    ''' ClasseFuncoesGerais.AcessoPermitido is True after the dialog closes, otherwise False.
    ''' </summary>
    Public Function senha(ByVal abertura As Boolean, ByVal tela As String, ByVal acesso As String, Optional ByVal fecha As Boolean = True) As Boolean
        Dim sCont As Integer = 0

Loop1:
        Try
            Dim Acess As New FRM_Senha
            Acess.FrmOpen = abertura
            Acess.FrmTela = tela
            Acess.FrmOperacao = acesso
            Acess.FrmClose = fecha
            Acess.ShowDialog()
            Acess.Dispose()

            Select Case ClassesSelleRioNet.ClasseFuncoesGerais.AcessoPermitido = True
                Case True
                    Return True
                Case Else

            End Select

        Catch ex As Exception
            ' The first exception restarts at Loop1 with a new dialog, even if the dialog already
            ' closed; a second exception falls through and returns False.
            Select Case sCont
                Case 0
                    sCont = 1
                    GoTo Loop1
                Case Else
            End Select

        End Try

    End Function


End Module
