' Shows a touch keyboard for the operation named in FrmOperacao, waits for input, validates it for
' that operation and leaves the result in ValorDigitadoTouch. Load calls inicio, which resets
' state and configures ControleTeclado1. Timer1 then polls the control on each tick and passes a
' finished entry to finaliza. finaliza validates the entry and calls fim. fim hides the form
' instead of closing it and sets pode_fechar, which the Closing handler checks, so the same
' instance can be shown again.
Imports Util

Public Class Frm_Teclado_Touch

    Public FrmOperacao As String
    Public FrmTela As String
    Public FrmTempo As Boolean

    Public mascaraCPF As Boolean = False

    Public pode_fechar As Boolean
    Private tempoConta As Decimal
    ''' <summary>
    ''' Read once when the form is built, then passed to sistemaAbertura for "Senha"; inicio reads
    ''' the same setting again to show or hide the fingerprint buttons.
    ''' </summary>
    Private digital As Integer = CInt(ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file))

    Public ExibeTecladoTouch As Boolean = False

    Private Sub Frm_Teclado_Touch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not inicio() Then
            fim()
            Exit Sub
        End If

    End Sub

    Private Sub fim()

        ' Only "Atendente / Agente" asks for confirmation when the control signals "Fim".
        ' Answering No clears Tag so the next timer tick does not ask again, and the form stays
        ' open.
        If ControleTeclado1.Tag = "Fim" And FrmOperacao = "Atendente / Agente" Then
            If MessageBox.Show("Atendente / Agente não informado!" & vbCrLf & "Deseja continuar sem informar? ", ClassesDraveDex.Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                ControleTeclado1.Tag = ""
                pode_fechar = False
                Exit Sub
            End If
        End If

        ControleTeclado1.Tag = ""
        pode_fechar = True
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Returns True after a full setup. A failed keyboard configuration, or any exception, ends
    ''' with no Return, so the result is False and Load calls fim.
    ''' </summary>
    Private Function inicio() As Boolean

        Try

            ControleTeclado1.ExibeTecladoTouch = ExibeTecladoTouch
            pode_fechar = False
            tempoConta = 0

            ValorDigitadoTouch = ""

            Timer1.Enabled = True

            ' Cleared here so that only a successful "Senha" entry in finaliza can set it back to
            ' True.
            ClassesDraveDex.ClasseFuncoesGerais.AcessoPermitido = False

            If ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file) = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)
            End If

            If ControleTeclado1.Configura_Teclado(FrmOperacao, False) Then
                Me.Text = ClassesDraveDex.Configuracoes.Config.paf_nome & " - " & ClassesDraveDex.Configuracoes.Config.TextoVersao
            Else
                MsgBox("Erro ao carregar teclado touch!", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                fim()
                Exit Function
            End If

            ' The keyboard is configured a second time with the "CPF" layout, replacing the one
            ' chosen for FrmOperacao.
            If mascaraCPF = True Then
                ControleTeclado1.Configura_Teclado("CPF", True)
            End If

            Return True

        Catch ex As Exception
        End Try

    End Function

    <DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' The timer is stopped while a tick runs and restarted in Finally, even after Exit
            ' Sub. A MessageBox raised by fim or finaliza therefore cannot trigger another tick
            ' that re-enters this handler.
            Timer1.Enabled = False

            ' Adds 0.5 per tick whether or not the form is visible, and only inicio resets it. The
            ' timeout below needs exact equality: after 60 ticks the Decimal is exactly 30, and
            ' later ticks pass it without firing.
            tempoConta += 0.5

            ' While hidden, any value in the control is discarded, so a stale entry is not
            ' finalized the next time the form appears.
            If Me.Visible = False Then
                ControleTeclado1.ExibeValor = ""
                ValorDigitadoTouch = ""
                Exit Sub
            End If

            ' A password entry needs both fields (code and password) before it is validated. The
            ' "Fim" tag is checked only outside "Senha".
            If FrmOperacao.Equals("Senha") = True Then
                If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
                    finaliza()
                    Exit Sub
                End If
            Else
                If ControleTeclado1.ExibeValor <> "" Then
                    finaliza()
                    Exit Sub
                End If

                If ControleTeclado1.Tag = "Fim" Then
                    fim()
                    Exit Sub
                End If
            End If

            If FrmTempo = True And tempoConta = 30 Then
                fim()
                Exit Sub
            End If

        Catch ex As Exception

        Finally
            Timer1.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Each case either accepts ExibeValor and hides through fim, or calls CleanRetorno. Clearing
    ''' the value on rejection stops the next tick from submitting the same invalid value again.
    ''' </summary>
    Private Sub finaliza()

        Try

            Select Case FrmOperacao
                Case "Atendente"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor

                    fim()
                Case "Atendente / Agente"
                    If ValidarAgente(ControleTeclado1.ExibeValor, "") Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor

                        fim()
                    Else
                        ControleTeclado1.CleanRetorno()
                    End If

                Case "Valor"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor

                    fim()
                ' The case value here is read from ComCLS.FrmVenda when the Select runs.
                Case ComCLS.FrmVenda
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor

                    fim()
                Case "Entregar na Mesa"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor

                    fim()
                Case "Transferir para"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor

                    fim()
                Case "Senha"
                    ' The entry is accepted only when sistemaAbertura returns True. On success the
                    ' code and name of the logged-in user are stored in the global configuration,
                    ' and ValorDigitadoTouch is left untouched.
                    If Not sistemaAbertura(FrmTela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, False, "", "Incluir", digital) Then
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    Else
                        ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo = ControleTeclado1.ExibeValor
                        ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome = selecionaAtendente(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo)
                        ClassesDraveDex.ClasseFuncoesGerais.AcessoPermitido = True
                    End If
                    fim()
                Case "Fechar p/ Operador"
                    ' selecionaAtendente returns Nothing for an empty code or an error. VB's
                    ' string comparison treats Nothing as "", so both cases count as an invalid
                    ' operator.
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Operador inválido !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    End If
                Case "Nº Pessoas"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "CPF", "CNPJ"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "Promoter"
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Promoter inválido !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    End If
                Case "Pedido"
                    If selecionaPedido(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Pedido nao encontrado !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    End If
                Case "Entregador"
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Entregador nao cadastrado !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
            ControleTeclado1.CleanRetorno()
        End Try

    End Sub

    ''' <summary>
    ''' Calls the Funcionario_Seleciona_Nome procedure with the code and the current store. It
    ''' returns ComCLS.Retorno1 (the "Nome Funcionário" field) when CampoOptional reports a row, and
    ''' "" otherwise.
    ''' </summary>
    Private Function selecionaAtendente(codigo As String) As String

        Try

            If codigo = "" Then Exit Function

            If ComCLS.CampoOptional(ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                    "Execute Funcionario_Seleciona_Nome " & Util.Numero.banco(codigo, False) & "," & Util.Numero.banco(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, False), _
                                    False, False, "Nome Funcionário") Then
                Return ComCLS.Retorno1
            Else
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function selecionaPedido(numero As String) As String

        Try

            ' Exit Function returns Nothing, which callers compare as "".
            If numero = "" Then Exit Function

            ' This is an existence check only. On a match the returned value is the same number
            ' that was searched for.
            If ComCLS.CampoOptional(ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                    "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Util.Numero.banco(numero, False), _
                                    False, False, "Nº Cupom Entrega") Then
                Return ComCLS.Retorno1
            Else
                Return ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub Frm_Teclado_Touch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Closing is cancelled unless fim has set pode_fechar, so the window can be dismissed only
        ' through the form's own exit paths.
        If pode_fechar = True Then

            Timer1.Enabled = False
            e.Cancel = False
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub Frm_Teclado_Touch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Outside "Senha", Escape leaves through fim, which may still ask for confirmation. In
            ' "Senha", Escape re-runs inicio when either field holds text, and does nothing when
            ' both are empty, so Escape alone never dismisses the login.
            If e.KeyCode = Keys.Escape Then
                If FrmOperacao <> "Senha" Then
                    fim()
                    e.Handled = False
                    Exit Sub
                Else
                    If ControleTeclado1.ExibeValor <> "" Or ControleTeclado1.ExibeValor2 <> "" Then
                        inicio()
                        e.Handled = False
                        Exit Sub
                    End If
                    e.Handled = False
                    Exit Sub
                End If
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub ControleTeclado1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.Load

    End Sub

    Private Sub MascaraInputCPF()



    End Sub
End Class
