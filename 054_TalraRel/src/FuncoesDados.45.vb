Partial Module FuncoesDados

    Public Function sistemaAbertura(ByVal tela As String, ByVal operador As String, ByVal senha As String, Optional ByVal abertura As Boolean = False, Optional ByVal campo As String = "", Optional ByVal acesso As String = Nothing, Optional ByVal digital As Integer = 0) As Boolean
        Dim xOperador, senhaProvi, rs, guid_value As String
        Dim x As Integer
        Dim Y As String
        Dim xGravar, xExcluir, xVisualizar As String
        Dim xSeguranca() As String


        sistemaAbertura = False
        Try
            x = 0

            ' The password argument may hold several comma-separated candidates, and any one match
            ' is enough. An empty string still yields one empty candidate, so the loops below run
            ' at least once.
            xSeguranca = senha.Split(",")

            ' MODIFICADO EM 11102018
            If IdentificaPelaDigital > 0 Then
                ' A positive fingerprint result replaces whatever operator code was typed.
                operador = IdentificaPelaDigital
            End If
            ' MODIFICADO EM 11102018

            If Not UsarCLS.CampoOptional(Util.Banco.redeServer, _
                "Execute Funcionarios_Seleciona_Usuario " & _
                Util.Numero.banco(operador) & "," & _
                Util.Numero.banco(UsarCLS.ConfigUsuarioLoja), _
                False, True, _
                "Senha", _
                "Nome Funcionário") Then
                sistemaAbertura = False
                Exit Function
            End If
            ' Both return fields empty means no employee row was found. Operator 9999 is the only
            ' code that gets past this, by having its master user created.
            If UsarCLS.Retorno1 = "" And UsarCLS.Retorno2 = "" Then
                If operador <> "9999" Then
                    MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                    sistemaAbertura = False
                    Exit Function
                Else
                    If Not UsarCLS.UsuarioMasterInsert(UsarCLS.ConfigLoja) Then
                        MsgBox("Erro ao criar usuário Master !", 48, UsarCLS.paf_nome)
                        sistemaAbertura = False
                        Exit Function
                    End If
                End If
            End If
            ' MODIFICADO EM 11102018
            If IdentificaPelaDigital = 1 Then
                ' With fingerprint identification the password comparison is skipped. The
                ' encrypted stored password becomes senha and later ConfigSenhaWEB.
                senha = ComSEG.CriptografaMisterChef(UsarCLS.Retorno1.Trim())
            Else
                ' MODIFICADO EM 11102018
                If operador = "9999" Then
                    For x = 0 To xSeguranca.Length - 1
                        If UsarCLS.RetornaMasterPassword(xSeguranca(x)) Then
                            UsarCLS.Retorno2 = "USUARIO MASTER"
                            Exit For
                        Else
                            ' A failure is only counted after the last candidate has been tried.
                            ' tentativaAbertura persists across calls, and the third failure while
                            ' opening ends the whole process.
                            If x = xSeguranca.Length - 1 Then
                                tentativaAbertura = tentativaAbertura + 1
                                MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                                If abertura And tentativaAbertura >= 3 Then
                                    End
                                Else
                                    Exit Function
                                End If
                            End If
                        End If
                    Next
                Else
                    For x = 0 To xSeguranca.Length - 1
                        ' The encrypted stored password is compared to each candidate without
                        ' regard to case.
                        If ComSEG.CriptografaMisterChef(Trim(UsarCLS.Retorno1)).ToUpper = xSeguranca(x).ToUpper Then
                            Exit For
                        Else
                            If x = xSeguranca.Length - 1 Then
                                tentativaAbertura = tentativaAbertura + 1
                                MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                                If abertura And tentativaAbertura >= 3 Then
                                    End
                                Else
                                    Exit Function
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            rs = ""

            xOperador = Trim(UsarCLS.Retorno2)
            If abertura Then
                ' While opening, any access row left for this operator is removed first, then any
                ' row for this terminal. After that, a fresh row keyed by a new GUID is inserted,
                ' so each operator and each terminal holds at most one session.
                If UsarCLS.CampoOptional(Util.Banco.redeServer, "Execute ControleAcessoSelect " & Util.Numero.banco(operador) & ",0," & Util.Numero.banco(UsarCLS.ConfigLoja) & "," & Util.Booleano.banco(getPed), False, False, "Terminal") Then
                    If UsarCLS.QueryExecuteBD(Util.Banco.redeServer, "Execute ControleAcessoDelete " & Util.Numero.banco(operador) & ",0," & Util.Numero.banco(UsarCLS.ConfigLoja) & "," & Util.Booleano.banco(getPed), False) Then
                        ' The beep signals that a previous session of this operator was cleared.
                        Beep()
                    Else
                        sistemaAbertura = False
                        Exit Function
                    End If
                End If
                '15/08/2017
                If UsarCLS.CampoOptional(Util.Banco.redeServer, "Execute ControleAcessoSelect 0," & Util.Numero.banco(UsarCLS.TerminalNumero) & "," & Util.Numero.banco(UsarCLS.ConfigLoja) & "," & Util.Booleano.banco(getPed), False, False, "Terminal") Then
                    If Not UsarCLS.QueryExecuteBD(Util.Banco.redeServer, "Execute ControleAcessoDelete 0," & Util.Numero.banco(UsarCLS.TerminalNumero) & "," & Util.Numero.banco(UsarCLS.ConfigLoja) & "," & Util.Booleano.banco(getPed), False) Then
                        sistemaAbertura = False
                        Exit Function
                    End If
                End If
                '15/08/2017
                guid_value = Guid.NewGuid.ToString
                rs = "Execute ControleAcessoInsert "
                rs = rs & Util.Numero.banco(operador)
                rs = rs & "," & Util.Texto.banco(guid_value)
                rs = rs & "," & Util.Numero.banco(UsarCLS.TerminalNumero)
                rs = rs & "," & Util.Numero.banco(UsarCLS.ConfigUsuarioLoja)
                rs = rs & "," & Util.Booleano.banco(getPed())

                ' ConfigGuidUsuario is only replaced when the insert succeeds; otherwise login
                ' fails.
                If UsarCLS.QueryExecuteBD(Util.Banco.redeServer, rs) Then
                    UsarCLS.ConfigGuidUsuario = guid_value
                Else
                    sistemaAbertura = False
                    Exit Function
                End If
            End If
            ' Operator 9999 bypasses every permission check below.
            If operador <> "9999" Then
                If abertura And acesso = Nothing Then
                    If Not UsarCLS.CampoOptional(Util.Banco.redeServer, "select [membro de perfil] from [funcionários] where [código funcionário] = " & Util.Numero.banco(operador) & " and [loja] = " & Util.Numero.banco(UsarCLS.ConfigUsuarioLoja), False, True, "Membro de Perfil") Then
                        sistemaAbertura = False
                        Exit Function
                    End If
                    ' Members of a numeric profile are checked against the profile's permissions;
                    ' everyone else is checked against their own code.
                    If Util.Numero.c_double(UsarCLS.Retorno1) Then
                        senhaProvi = UsarCLS.Retorno1
                    Else
                        senhaProvi = operador
                    End If
                    ' Access is granted only when the column named by campo is returned for this
                    ' screen.
                    If Not UsarCLS.CampoOptional(Util.Banco.redeServer, "Execute FuncionariosAcessoSelect " & Util.Numero.banco(senhaProvi) & "," & Util.Texto.banco(tela) & "," & Util.Numero.banco(UsarCLS.ConfigUsuarioLoja), False, False, campo) Then
                        MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    GoTo ACESSO_OK
                ElseIf acesso = "Incluir" Then
                    ' Exactly one of the four flags is set to "1" to select the action being asked
                    ' for.
                    Y = "1"
                    xGravar = "0"
                    xExcluir = "0"
                    xVisualizar = "0"
                ElseIf acesso = "Gravar" Then
                    Y = "0"
                    xGravar = "1"
                    xExcluir = "0"
                    xVisualizar = "0"
                ElseIf acesso = "Excluir" Then
                    Y = "0"
                    xGravar = "0"
                    xExcluir = "1"
                    xVisualizar = "0"
                ElseIf acesso = "Visualizar" Then
                    Y = "0"
                    xGravar = "0"
                    xExcluir = "0"
                    xVisualizar = "1"
                End If
                ' Reached only when not opening and no action is given. The provisional user is
                ' recorded and the function returns True.
                If acesso = Nothing Then
                    UsarCLS.ConfigUsuarioCodigoProvisorio = operador
                    UsarCLS.ConfigUsuarioNomeProvisorio = xOperador
                    sistemaAbertura = True
                    Exit Function
                End If
                ' At sign-in the ENTRADA screen or the named screen allowing the action is enough; a
                ' prompt for an operation needs the named screen's own right.
                If Not (abertura AndAlso UsarCLS.acessoConfirma("ENTRADA", operador, 1, Y, xGravar, xExcluir, xVisualizar, False)) And _
                    Not UsarCLS.acessoConfirma(tela, operador, 1, Y, xGravar, xExcluir, xVisualizar, False) Then
                    MsgBox("Acesso negado !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
ACESSO_OK:
            ' Outside of opening, only the provisional user is set; the session user and web
            ' credentials stay unchanged.
            If Not abertura Then
                UsarCLS.ConfigUsuarioCodigoProvisorio = operador
                UsarCLS.ConfigUsuarioNomeProvisorio = xOperador
                sistemaAbertura = True
                Exit Function
            End If
            UsarCLS.ConfigUsuarioCodigo = operador
            UsarCLS.ConfigUsuarioNome = xOperador
            UsarCLS.ConfigUserWEB = operador
            UsarCLS.ConfigSenhaWEB = senha
            UsarCLS.ConfigLojaWEB = UsarCLS.ConfigUsuarioLoja
            sistemaAbertura = True
        Catch exErro As Exception
            MsgBox(exErro.Message)
        End Try
    End Function

    Function Primeira_Maiscula(ByVal Texto As String) As String
        Try
            Primeira_Maiscula = UCase(Left(Texto, 1)) & Mid(Texto, 2)
        Catch exErro As Exception
            Primeira_Maiscula = Texto
        End Try
    End Function

    Function TelaAjustaNumeroBNF() As Boolean
        TelaAjustaNumeroBNF = False
        Try
            ' The adjustment screen only opens after the password check for this screen passes.
            If Not TelaPassword(False, "AJUSTAR NUMERACAO DO BNF", "Visualizar", True) Then
                TelaAjustaNumeroBNF = False
                Exit Function
            End If
            Dim xFRM As New FRM_Ajusta_Numeracao_BNF
            xFRM.ShowDialog()
            TelaAjustaNumeroBNF = True
        Catch exErro As Exception
            MsgBox(exErro.Message)
        End Try
    End Function

    Function DesbloqueiaNumeroBNF(ByVal Password As Boolean) As Boolean
        DesbloqueiaNumeroBNF = False
        Try
            If Password Then
                If Not TelaPassword(False, "DESBLOQUEAR NUMERACAO DO BNF", "Visualizar", True) Then
                    DesbloqueiaNumeroBNF = False
                    Exit Function
                End If
            End If
            ' This update has no WHERE clause, so every row is unlocked and loses its cash
            ' register number.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Nº BNF Atual] SET [Bloqueado] = 0, [Nº Caixa] = Null") Then
                ' Without the password prompt the unlock runs silently; no message is shown on
                ' success or failure.
                If Not Password Then
                    DesbloqueiaNumeroBNF = True
                    Exit Function
                End If
                MontaMsgBox("O desbloqueio foi efetuado !", 1, UsarCLS.paf_nome)
                DesbloqueiaNumeroBNF = True
                Exit Function
            Else
                If Password Then
                    MontaMsgBox("Erro ao desbloquar o número atual do bloco de notas !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                DesbloqueiaNumeroBNF = False
            End If
        Catch exErro As Exception
            MsgBox(exErro.Message)
        End Try
    End Function

    Function taskId(ByVal aplicativo As String) As String
        taskId = "0"
        Try
        Catch exErro As Exception
        End Try
    End Function

    Function focoAplicativo(ByVal aplicativo As String)
        Try
            ' A missing setting reads as "0", which selects the search by window title.
            If Util.ConfigFile.Ler("TEF Padrao", "Homologando", "0", UsarCLS.arqConfig) = "0" Then
                focoSistema(aplicativo)
                Exit Function
            End If
            Dim PRG As Long = taskId(aplicativo)
            SwitchToThisWindow(PRG, 2)
            SetFocus(PRG)
            SetActiveWindow(PRG)
        Catch exErro As Exception
        End Try
    End Function

    Sub focoSistema(Optional ByVal DescCaption As String = "")
        Dim hWnd As Long
        Dim sTitle As String
        Dim sClass As String
        Try
            sClass = Nothing
            ' A blank caption falls back to the main window title. A null class lets FindWindow
            ' match a window of any class.
            sTitle = IIf(Trim(DescCaption) = "", "MisterChefNet", DescCaption)
            hWnd = FindWindow(sClass, sTitle)
            SetForegroundWindow(hWnd)
        Catch exErro As Exception
        End Try
    End Sub

End Module
