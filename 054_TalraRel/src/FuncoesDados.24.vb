' Holds menu actions for a point-of-sale program: transferring a customer attendance from one
' attendant to another, checking whether a value is already in a grid, and opening the inventory,
' compositions, identifiers and happy-hour registration screens. The screen launchers share one
' sequence. They save the logged user, optionally ask for a password and switch to the validated
' user, then check that user's access right. They call TrocaLojaPadrao before and after showing
' the modal form and finally restore the original user. The registration screens also save the
' global TemWEB flag, override it with the caller's value and put it back after the form closes.
Imports System.Data.SqlClient
Imports RenroNex
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet
Imports Fidelidade
Imports Fidelidade.ClassesFidelidadeDelivery
Imports TalraRel.FuncoesDadosSeguranca
Imports TalraRel.FuncoesDadosImpressao
Imports TalraRel.FuncoesDadosNota
Imports System.Security.Cryptography

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Returns True only after the transfer procedure succeeds; any cancel, failed lookup or
    ''' database error returns False.
    ''' </summary>
    Public Function Transferir_Atendimento() As Boolean
        Dim Acesso As Boolean = False
        Dim sql, AtendenteOrigem, AtendenteOrigemCod, AtendenteDestino, AtendenteDestinoCod As String
        Try

            ' The origin attendant is identified through the password screen, and its code and
            ' name are then read from the provisional user fields in Config.
            MontaMsgBox("Entre com o código e senha do Atendente origem.", 1, Config.paf_nome)
            If (TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) = False) Then
                Return False
            End If
            AtendenteOrigemCod = Config.ConfigUsuarioCodigoProvisorio
            AtendenteOrigem = Config.ConfigUsuarioNomeProvisorio


            ' Fica preso na rotina até que o atendente destino seja difente do atendente origem
            Do
                ' Cancelling the input screen leaves the loop and the whole transfer with False.
                If TelaInputDados("Atendente", False, "") = False Then
                    Return False
                End If

                ' Looks up the typed code in the current store (ConfigLoja); the name found comes
                ' back in ComCLS.Retorno1.
                sql = "Execute Funcionario_Seleciona_Nome " & Formata_Numerico_Dados(VariavelInputPadrao) & "," & Formata_Numerico_Dados(ConfigLoja)
                If ComCLS.ProcuraCampoBD("Nome Funcionário", "", Config.ConexaoDados, sql, False) = False Then
                    Return False
                End If


                ' An empty name means the code is not registered, so the loop prompts again
                ' instead of failing.
                If ComCLS.Retorno1 = "" Then
                    MontaMsgBox("Atendente não cadastrado!", 2, Config.paf_nome)
                Else
                    AtendenteDestinoCod = VariavelInputPadrao
                    AtendenteDestino = ComCLS.Retorno1

                    ' Codes are compared through CDbl2 rather than as text; only a different
                    ' attendant ends the loop.
                    If (CDbl2(AtendenteOrigemCod) <> CDbl2(AtendenteDestinoCod)) Then
                        Exit Do
                    End If
                    MontaMsgBox("Transferência inválida, atendente destino igual a atendente origem!", 2, Config.paf_nome)
                End If
            Loop

            ' Answering No on the confirmation aborts before anything is written to the database.
            If MontaMsgBox("Transferir do atendente: " & AtendenteOrigem & Chr(13) & "Para o atendente: " & AtendenteDestino & "?", 4, Config.paf_nome) = vbNo Then
                Return False
            End If

            ' The whole transfer is done by one stored procedure that receives the origin and
            ' destination codes.
            sql = "Execute Transfere_Atendente " & Formata_Numerico_Dados(AtendenteOrigemCod) & "," & Formata_Numerico_Dados(AtendenteDestinoCod)
            If InserirAtualizaRegistro(Config.ConexaoDados, sql, False) = False Then
                Return False
            End If

            MontaMsgBox("Transferência de atendente efetuada com sucesso!", 1, Config.paf_nome)
            Acesso = True
        Catch ex As Exception
            ' Errors are shown and also recorded through MontaInsertErro, and the function falls
            ' through to return False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Acesso
    End Function

    ''' <summary>
    ''' Returns True when any row's display text in column Coluna equals ValorCompara. Controle is
    ''' late-bound, so it must expose DataRowCount and GetRowCellDisplayText.
    ''' </summary>
    Public Function ItemGridView(ByVal Controle As Object, ByVal Coluna As String, ByVal ValorCompara As String, Optional ByVal MsgErro As Boolean = True) As Boolean
        Dim IgualValor As Boolean = False

        Try

            ' An empty grid cannot contain the value, so the answer is False with no message.
            If Controle.DataRowCount = 0 Then
                Return False
            End If

            If Controle.DataRowCount <> 0 Then

                For i = 0 To (Controle.DataRowCount - 1) Step 1

                    ' The cell text is compared with the value after CDbl2 converts it, so the
                    ' match is not a plain text comparison.
                    If Controle.GetRowCellDisplayText(i, Coluna) = CDbl2(ValorCompara) Then
                        ' With MsgErro False the duplicate is reported silently; both branches
                        ' return True.
                        If MsgErro = False Then
                            Return True
                        End If
                        MsgBox("Este item já está na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return True
                    End If
                Next

            End If

            IgualValor = False
        Catch ex As Exception
            ' On an exception the message is shown and the result stays False.
            MsgBox(ex.Message)
        End Try
        Return IgualValor
    End Function

    ''' <summary>
    ''' When PedeSenha is False, the access check runs against the user who is already logged in.
    ''' </summary>
    Public Function TelaInventario(ByVal PedeSenha As Boolean) As Boolean
        Dim Acesso As Boolean = False
        Try

            ' The current user is stored first so that VoltaUsuarioLogado can restore it on every
            ' later exit path.
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If (TelaPassword(False, "INVENTÁRIO", "Visualizar", True) = False) Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            ' Runs after any user switch, so the right is checked for the user who typed the
            ' password.
            If ComCLS.ChecaDireitoAcesso("INVENTÁRIO", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                ' Restores the original user before leaving; Exit Function returns the default
                ' False.
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' TrocaLojaPadrao is called both before and after the form, so the screen runs between
            ' two store changes.
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim Tela As New FRM_Inventario
            ' ShowDialog blocks here until the inventory form closes.
            Tela.ShowDialog()
            Tela.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            ' Returns False if the original user cannot be restored, even though the form was
            ' already shown.
            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Acesso
    End Function
    ''' <summary>
    ''' Follows the inventory pattern, with the global TemWEB flag also set to WEB for as long as
    ''' the form is open.
    ''' </summary>
    Public Function TelaCadastroComposicoes(ByVal AllowPWD As Boolean, ByVal WEB As Boolean) As Boolean
        Dim Acesso As Boolean = False
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If AllowPWD = True Then
                If (TelaPassword(False, "CADASTRO DE COMPOSIÇÕES", "Visualizar", True) = False) Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE COMPOSIÇÕES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                VoltaUsuarioLogado()
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Pairs with VoltaTemOriginalWEB below; it must run before TemWEB is overwritten so
            ' the old value can be put back.
            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            Config.TemWEB = WEB

            ' On a failed store change both the TemWEB flag and the logged user are restored
            ' before returning False.
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return False
            End If

            Dim Tela As New FRM_Composicoes
            Tela.ShowDialog()
            Tela.Dispose()

            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return False
            End If

            ' Restoring TemWEB comes before restoring the user; if it fails, the user is still
            ' restored.
            If VoltaTemOriginalWEB() = False Then
                VoltaUsuarioLogado()
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Exceptions only show a message, so the function returns False.
            MsgBox(ex.Message)
        End Try
        Return Acesso
    End Function
    ''' <summary>
    ''' Follows the same sequence as the compositions screen, with access guarded by its own right
    ''' name.
    ''' </summary>
    Public Function TelaCadastroIdentificadores(ByVal AllowPWD As Boolean, ByVal WEB As Boolean) As Boolean
        Dim Acesso As Boolean = False
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If AllowPWD = True Then
                If (TelaPassword(False, "CADASTRO DE IDENTIFICADORES", "Visualizar", True) = False) Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE IDENTIFICADORES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                VoltaUsuarioLogado()
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            Config.TemWEB = WEB

            ' A failure here returns False directly, without calling VoltaTemOriginalWEB or
            ' VoltaUsuarioLogado.
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim Tela As New FRM_Identificadores
            Tela.ShowDialog()
            Tela.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If


            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Exceptions go to the shared error log under the module name, and the function
            ' returns False.
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return Acesso
    End Function

    ''' <summary>
    ''' Uses the same launch sequence for the happy-hour product screen, and its right name doubles
    ''' as the password screen title.
    ''' </summary>
    Public Function TelaCadastroHappyHour(ByVal AllowPWD As Boolean, ByVal WEB As Boolean) As Boolean
        Dim Acesso As Boolean = False
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If AllowPWD = True Then
                If (TelaPassword(False, "CADASTRO DE PRODUTOS HAPPY HOUR", "Visualizar", True) = False) Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE PRODUTOS HAPPY HOUR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                VoltaUsuarioLogado()
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            Config.TemWEB = WEB

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim Tela As New FRM_HappyHour
            Tela.ShowDialog()
            Tela.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If


            ' Success is reported only after the store, the TemWEB flag and the user have all been
            ' switched back.
            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Errors are logged the same way as in the identifiers screen, and the result is
            ' False.
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
        Return Acesso
    End Function

End Module
