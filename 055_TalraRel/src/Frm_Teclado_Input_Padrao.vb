' Numeric touch-keypad dialog that hands the typed value back through the shared
' VariavelInputPadrao. A timer polls the keypad control. When the control shows a value, BotaoOK
' checks it against AceitaZero, stores it and closes the form. When the control is empty and its
' Tag is "Fim", the form closes and VariavelInputPadrao stays Nothing. OperacaoTeclado must be set
' before Load, because it configures the keypad and decides whether the timer acts. Only "Valor",
' "Quantidade", "Mesa" and "Cartão" ever close the form by themselves.
Imports System.ComponentModel
Public Class FRM_Teclado_Input_Padrao
    ''' <summary>
    ''' When False, an entry that CDbl2 turns into 0 is rejected and the dialog stays open.
    ''' </summary>
    Public AceitaZero As Boolean
    Public OperacaoTeclado As String
    ''' <summary>
    ''' Set by Closing and cleared on each showing, so the timer is not re-armed once the form is
    ''' closing.
    ''' </summary>
    Private Fechando As Boolean

    Private Sub Frm_Teclado_Touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Pageload() = False Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function Pageload() As Boolean
        Pageload = False
        Try
            Timer1.Enabled = True
            ' Cleared first, so closing without a value leaves Nothing.
            VariavelInputPadrao = Nothing
            Me.Text = "::Teclado ::" & Space(38) & "Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            ' Only the exact INI value "1" selects True. A missing key yields the default "0".
            If UsarCLS.LeDadoArquivoIni("Leitor Digitais", "Ativado", "0", "C:\Ms\Sellerionet\Sellerionet.ini") = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)
            End If
            ' On failure a message is shown and False is returned, so Load closes the form.
            If ControleTeclado1.Configura_Teclado(OperacaoTeclado) = False Then
                MontaMsgBox("Erro ao carregar teclado Touch!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            Pageload = True
        Catch EX As Exception
        End Try
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Disabled for the duration of the tick, so a message box raised inside it cannot
            ' trigger re-entrant ticks.
            Timer1.Enabled = False
            Select Case OperacaoTeclado
                Case "Valor", "Quantidade", "Mesa", "Cartão"
                    If ControleTeclado1.ExibeValor <> "" Then
                        BotaoOK()
                        Exit Sub
                    Else
                        'Se apertar o botao Enter vazio ira sair sem valor
                        If ControleTeclado1.Tag = "Fim" Then
                            ControleTeclado1.Tag = Nothing
                            CloseFRM()
                            Exit Sub
                        End If
                    End If
                Case Else
            End Select
            Timer1.Enabled = True
        Catch ex As Exception
        Finally
            ' Finally also runs after the Exit Sub calls above. Example: a rejected zero leaves
            ' the form open and polling resumes here, while CloseFRM has already set Fechando, so
            ' a closed form stays idle.
            If Not Fechando Then Timer1.Enabled = True
        End Try
    End Sub

    Private Sub BotaoOK()
        Dim Valor As String = ""
        Try
            Select Case OperacaoTeclado
                Case "Valor", "Quantidade", "Mesa", "Cartão"
                    'Verifica valor 
                    If CDbl2(ControleTeclado1.ExibeValor) = 0 And AceitaZero = False Then
                        MontaMsgBox("Valor zero não é permitido !", 2, UsarCLS.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Exit Sub
                    Else
                        Valor = ControleTeclado1.ExibeValor
                    End If
                    'Devolve valor para o modulo 
                    VariavelInputPadrao = Valor
                    ' Clears the control, so the reused instance starts empty next time.
                    ControleTeclado1.CleanRetorno()
                    CloseFRM()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Teclado_Input_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'Verifica evento da tecla ESC 
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The one instance is reused and Load does not run again, so each showing clears the
    ''' previous value and starts polling, and hiding stops it.
    ''' </summary>
    Private Sub FRM_Teclado_Input_Padrao_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Try
            If Me.Visible Then VariavelInputPadrao = Nothing : Fechando = False
            Timer1.Enabled = Me.Visible
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Teclado_Input_Padrao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Fechando is set before the timer stops, so a tick still in progress will not
            ' re-enable it in its Finally.
            Fechando = True
            Timer1.Enabled = False
        Catch ex As Exception
        End Try
    End Sub
End Class
