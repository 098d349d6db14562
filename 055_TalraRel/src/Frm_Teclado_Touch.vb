' Collects one entry from the touch keyboard control and returns it through the shared
' ValorDigitadoTouch field. For the "Senha" operation it instead logs a user in by setting
' UsarCLS.ConfigUsuarioCodigo, ConfigUsuarioNome and AcessoPermitido. The caller sets FrmOperacao,
' and optionally FrmTela and FrmTempo, before showing the form. Load runs inicio, which resets
' state and starts Timer1. Timer1 polls the control rather than reacting to its events, and calls
' finaliza once a value appears. The form closes only through fim, because the Closing handler
' cancels every close while pode_fechar is False.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports Util

Public Class Frm_Teclado_Touch
    ''' <summary>
    ''' Selects the behaviour of inicio, Timer1_Tick, finaliza and the Escape key, and is passed to
    ''' Configura_Teclado. It must be set before the form loads.
    ''' </summary>
    Public FrmOperacao As String
    Public FrmTela As String
    ''' <summary>
    ''' When True, Timer1_Tick closes the dialog with no value after 30 seconds of polling.
    ''' </summary>
    Public FrmTempo As Boolean
    ''' <summary>
    ''' Only fim sets this to True. The Closing handler cancels the close while it is False, and the
    ''' Finally in Timer1_Tick leaves the timer off once it is True.
    ''' </summary>
    Dim pode_fechar As Boolean
    ''' <summary>
    ''' Decimal, so the 0.5 steps stay exact and the equality test against 30 is reached after
    ''' exactly 60 ticks.
    ''' </summary>
    Dim tempoConta As Decimal
    ''' <summary>
    ''' Read once when the form is built, with 0 as the default, and passed unchanged to
    ''' sistemaAbertura on each password check.
    ''' </summary>
    Dim digital As Integer = ConfigFile.Ler("Leitor Digitais", "Ativado", 0, ConfigFile.file)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Frm_Teclado_Touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If inicio() = False Then
            fim()
            Exit Sub
        End If
    End Sub

    Private Sub fim()
        ' Clears the Tag so a "Fim" left by the control does not close the dialog on the next poll
        ' when the form is reused.
        ControleTeclado1.Tag = ""
        pode_fechar = True
        Me.Close()
    End Sub

    Private Function inicio() As Boolean
        Try
            pode_fechar = False
            tempoConta = 0
            ValorDigitadoTouch = ""
            Timer1.Enabled = True
            ' Resets the login flag so a previous login cannot carry over. Only a successful
            ' "Senha" check in finaliza sets it back to True.
            UsarCLS.AcessoPermitido = False
            If ConfigFile.Ler("Leitor Digitais", "Ativado", 0, ConfigFile.file) = "1" Then
                Me.ControleTeclado1.ExibeDigitais(True)
            Else
                Me.ControleTeclado1.ExibeDigitais(False)
            End If
            ' A failed configuration reports the error and closes the form. The function then ends
            ' without returning True, so Load also calls fim.
            If ControleTeclado1.Configura_Teclado(Me.FrmOperacao) = True Then
                Me.Text = "Teclado                   Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            Else
                MsgBox("Erro ao carregar teclado touch!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                fim()
                Exit Function
            End If
            ' With the fingerprint reader enabled, a password prompt goes straight to the
            ' fingerprint dialog before any key is typed.
            If FrmOperacao.Equals("Senha") Then botaoDigital()
            Return True
        Catch Ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Each tick is 500 ms (Timer1.Interval), so tempoConta counts seconds. The timer stays off
    ''' while a tick runs, so a message box inside finaliza cannot start a second tick. Finally
    ''' turns it back on on every exit path, including Exit Sub, unless fim closed the dialog.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            tempoConta = tempoConta + 0.5
            If FrmOperacao.Equals("Senha") Then
                ' A password check needs both fields filled. Until then, a non-empty fingerprint
                ' field on the control clears it and reopens the fingerprint dialog.
                If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
                    finaliza()
                    Exit Sub
                Else
                    If ControleTeclado1.ExibeLeitorDigitais <> "" Then
                        ControleTeclado1.LimpaDigitais()
                        botaoDigital()
                        Exit Sub
                    End If
                End If
            Else
                If ControleTeclado1.ExibeValor <> "" Then
                    finaliza()
                    Exit Sub
                Else
                    ' The control signals cancellation by setting its Tag to "Fim". This closes
                    ' the form with ValorDigitadoTouch still empty, as inicio left it.
                    If ControleTeclado1.Tag = "Fim" Then
                        fim()
                        Exit Sub
                    End If
                End If
            End If
            If FrmTempo = True Then
                If tempoConta = 30 Then
                    fim()
                    Exit Sub
                End If
            End If
        Catch EX As Exception
        Finally
            If pode_fechar = False Then
                Timer1.Enabled = True
            End If
        End Try
    End Sub

    Private Sub finaliza()
        Try
            ' Each case either accepts ExibeValor into ValorDigitadoTouch and closes, or rejects
            ' it. A rejection calls CleanRetorno so the next poll does not resubmit the same
            ' input, and the timer is restarted.
            Select Case FrmOperacao
                Case "Valor"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case UsarCLS.FrmVenda
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "Entregar na Mesa"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "Transferir para"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "Senha"
                    ' FrmTela, both typed fields and the reader setting go to sistemaAbertura.
                    ' Only a True result logs the user in.
                    If sistemaAbertura(FrmTela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, False, "", "Incluir", digital) = False Then
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                    Else
                        UsarCLS.ConfigUsuarioCodigo = ControleTeclado1.ExibeValor
                        ' The name comes from the same employee lookup used for operators, and is
                        ' empty when that lookup finds nothing.
                        UsarCLS.ConfigUsuarioNome = selecionaAtendente(UsarCLS.ConfigUsuarioCodigo)
                        UsarCLS.AcessoPermitido = True
                        fim()
                    End If
                Case "Fechar p/ Operador"
                    ' An empty result means no match. Nothing returned after an empty code or an
                    ' exception also counts as empty, because VB string comparison treats Nothing
                    ' as "".
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Operador inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                    End If
                Case "Nº Pessoas"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "CPF"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "CNPJ"
                    ValorDigitadoTouch = ControleTeclado1.ExibeValor
                    fim()
                Case "Promoter"
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Promoter inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                    End If
                Case "Pedido"
                    If selecionaPedido(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Pedido nao encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                    End If
                Case "Entregador"
                    If selecionaAtendente(ControleTeclado1.ExibeValor) <> "" Then
                        ValorDigitadoTouch = ControleTeclado1.ExibeValor
                        fim()
                    Else
                        MsgBox("Entregador nao cadastrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Timer1.Enabled = True
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the Funcionario_Seleciona_Nome procedure with the code and the current store, and
    ''' returns the first result field, UsarCLS.Retorno1. It returns "" when the query finds
    ''' nothing, and Nothing for an empty code or after showing an exception message.
    ''' </summary>
    Private Function selecionaAtendente(ByVal codigo As String) As String
        Try
            If codigo <> "" Then
                If UsarCLS.CampoOptional(redeServer, "Execute Funcionario_Seleciona_Nome " + banco(codigo, False) + "," + banco(UsarCLS.ConfigLoja, False), False, False, "Nome Funcionário", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    Return UsarCLS.Retorno1
                Else
                    Return ""
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Confirms that an order number exists in Movimentação by returning it through
    ''' UsarCLS.Retorno1. It returns "" when absent, and Nothing for empty input or after an error
    ''' message.
    ''' </summary>
    Private Function selecionaPedido(ByVal numero As String) As String
        Try
            If numero <> "" Then
                If UsarCLS.CampoOptional(redeServer, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " + banco(numero, False), False, False, "Nº Cupom Entrega", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    Return UsarCLS.Retorno1
                Else
                    Return ""
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels the window's close button and any other close until fim has set pode_fechar. On a
    ''' permitted close it stops the timer so no tick runs against a closed form.
    ''' </summary>
    Private Sub Frm_Teclado_Touch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If pode_fechar = True Then
            Timer1.Enabled = False
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A reused dialog is not loaded again, so polling that fim stopped starts again when it is
    ''' shown again.
    ''' </summary>
    Private Sub Frm_Teclado_Touch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If pode_fechar = True Then
            pode_fechar = False
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub botaoDigital()
        Try
            ' Only runs when the reader is enabled and the form is not serving the sale screen.
            ' Only the NitigenHamster model, compared without case, opens the identification
            ' dialog.
            If ConfigFile.Ler("Leitor Digitais", "Ativado", 0, ConfigFile.file) = 1 And FrmOperacao <> UsarCLS.FrmVenda Then
                ADMDigitais = False
                If UCase(ConfigFile.Ler("Leitor Digitais", "Modelo", "NitigenHamster", ConfigFile.file)) = UCase("NitigenHamster") Then
                    ' Reset before the dialog opens so an ID left from an earlier identification
                    ' is not taken as a new match.
                    IdentificaPelaDigital = 0
                    Hide()
                    Nome_Arquivo_Digitais = "c:\ms\sellerionet\funcionarios.ISDB"
                    Dim tela As New Frm_Id()
                    tela.Timer1.Enabled = True
                    tela.ShowDialog()
                    ' A positive ID counts as an identified employee. It is put in the control as
                    ' the typed code and sent through finaliza, even if the second field is still
                    ' empty.
                    If IdentificaPelaDigital > 0 Then
                        ControleTeclado1.ExibeValor = IdentificaPelaDigital
                        finaliza()
                    Else
                        ' The keyboard was hidden while the fingerprint dialog ran, so it is shown
                        ' again and polling restarts for manual entry.
                        Me.Show()
                        Timer1.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Frm_Teclado_Touch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                ' Escape cancels any operation except "Senha". For a password prompt it only
                ' restarts the prompt through inicio when something has been typed, so Escape
                ' cannot dismiss the login.
                If FrmOperacao <> "Senha" Then
                    fim()
                    e.Handled = False
                    Exit Sub
                Else
                    If ControleTeclado1.ExibeValor <> "" Or ControleTeclado1.ExibeValor2 <> "" Then
                        inicio()
                        e.Handled = False
                    Else
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
