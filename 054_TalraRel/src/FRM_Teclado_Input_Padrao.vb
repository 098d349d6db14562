' Collects a numeric entry through a touch keypad control and leaves it as text in the shared
' VariavelInputPadrao. On load it shows or hides the keypad's digit display from an INI setting,
' configures the keypad for OperacaoTeclado and starts a timer. The timer polls the keypad: a
' value runs validation and storage, and a keypad Tag of "Fim" dismisses the form without a value.
' The form is hidden rather than closed, so each time it becomes visible again the shared result
' is cleared and polling restarts.
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Public Class FRM_Teclado_Input_Padrao

    ''' <summary>
    ''' When False, BotaoOK rejects an entry that converts to zero and keeps the pad open.
    ''' </summary>
    Public AceitaZero As Boolean
    ''' <summary>
    ''' Only "Valor", "Quantidade", "Mesa" and "Cartão" are acted on; any other mode makes the timer
    ''' poll without ever storing a value or closing.
    ''' </summary>
    Public OperacaoTeclado As String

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
            ' Cleared so that leaving with Escape or "Fim" leaves Nothing rather than an earlier
            ' entry.
            VariavelInputPadrao = Nothing

            Me.Text = Config.paf_nome & " - " & Config.TextoVersao

            ' Only "1" shows the digit display; a missing key falls back to "0" and hides it.
            If Config.LeDadoArquivoIni("Leitor Digitais", "Ativado", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)

            End If

            If ControleTeclado1.Configura_Teclado(OperacaoTeclado, False) = False Then

                MontaMsgBox("Erro ao carregar teclado Touch!", 3, Config.paf_nome)
                Exit Function

            End If


            Pageload = True

        Catch ex As Exception

        End Try

    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            Timer1.Enabled = False


            Select Case OperacaoTeclado

                Case "Valor", "Quantidade", "Mesa", "Cartão"


                    ' A non-empty keypad value is treated as the user confirming the entry.
                    If ControleTeclado1.ExibeValor <> "" Then

                        BotaoOK()
                        Exit Sub

                    End If

                    'Usuario selecionou algo na Tela???
                    If ControleTeclado1.Tag = "Fim" Then
                        ControleTeclado1.Tag = Nothing
                        CloseFRM()
                        Exit Sub
                    End If

            End Select

            Timer1.Enabled = True


        Catch ex As Exception

        Finally

            ' Finally also runs after Exit Sub, so polling resumes on every path while the pad is shown.
            Timer1.Enabled = Me.Visible

        End Try


    End Sub

    Private Sub BotaoOK()

        Try

            Select Case OperacaoTeclado

                Case "Valor", "Quantidade", "Mesa", "Cartão"

                    ' An entry such as "12a" is rejected and the display cleared, so the form
                    ' stays up and polling resumes.
                    If IsNumeric(ControleTeclado1.ExibeValor) = False Then
                        MontaMsgBox("Digite somente números !", 2, Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Exit Sub
                    End If


                    ' With AceitaZero False, an entry of "0" is refused here; non-zero numbers go
                    ' on to be stored.
                    If CDbl2(ControleTeclado1.ExibeValor) = 0 And AceitaZero = False Then
                        MontaMsgBox("Valor zero não é permitido !", 2, Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Exit Sub
                    End If


                    ' The raw keypad text is stored, not the converted number.
                    VariavelInputPadrao = ControleTeclado1.ExibeValor
                    ControleTeclado1.CleanRetorno()

                    CloseFRM()

            End Select

        Catch ex As Exception


        End Try

    End Sub


    Private Sub FRM_Teclado_Input_Padrao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' Escape hides the form without storing anything, so VariavelInputPadrao stays Nothing
            ' from the last show.
            If e.KeyCode = Windows.Forms.Keys.Escape Then


                CloseFRM()

                e.Handled = False


            End If

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Hiding keeps the instance alive, so Load and Pageload do not run again on a later Show; the
    ''' per-show reset lives in the VisibleChanged handler.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            Me.Hide()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Teclado_Input_Padrao_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            If Me.Visible Then
                VariavelInputPadrao = Nothing
                Timer1.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stops polling when the form is actually closed instead of hidden.
    ''' </summary>
    Private Sub FRM_Teclado_Input_Padrao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Timer1.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

End Class
