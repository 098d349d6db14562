' Shows a touch keyboard control and returns what the user typed through
' FuncoesAuxiliares.VariavelInputPadrao. The caller sets OperacaoTeclado, AceitaZero and blnDate
' before showing the form. Load clears the shared variable and configures the keyboard for the
' operation. A timer then polls the control until it holds a value or is tagged "Fim". BotaoOK
' validates the value, stores it and closes the form, so a form closed any other way leaves the
' variable Nothing.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Teclado_Input_Padrao

    ''' <summary>
    ''' When False, a value that converts to zero is rejected for the four handled operations, and
    ''' so is blank or unparsable text.
    ''' </summary>
    Public AceitaZero As Boolean
    Public OperacaoTeclado As String

    ''' <summary>
    ''' When True, the typed text must be eight digits and is stored as a date string instead of the
    ''' raw value.
    ''' </summary>
    Public blnDate As Boolean
    Private Sub Frm_Teclado_Touch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            If Not Pageload() Then
                CloseFRM()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Blank or Nothing text gives 0. Text that CDbl cannot convert shows the error and then falls
    ''' out of the Catch, which also returns 0.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        Try


            If Texto = Nothing Then
                Return 0
            End If

            If Texto.Trim = "" Then
                Return 0
            End If

            Dim ReturnD As Double
            ReturnD = CDbl(Texto)
            Return ReturnD

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


#Region "--Funcoes--"
    ''' <summary>
    ''' Returns True only when the keyboard is configured. Load closes the form when this returns
    ''' False.
    ''' </summary>
    Private Function Pageload() As Boolean
        Pageload = False

        Try
            Timer1.Enabled = True
            ' Cleared first so the caller sees Nothing unless BotaoOK stores a value.
            FuncoesAuxiliares.VariavelInputPadrao = Nothing

            Me.Text = Config.paf_nome & " - " & Config.TextoVersao

            If Config.LeDadoArquivoIni("Leitor Digitais", "Ativado", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)
            End If

            If Not ControleTeclado1.Configura_Teclado(OperacaoTeclado, False) Then
                FuncoesAuxiliares.MontaMsgBox("Erro ao carregar teclado Touch!", 3, Config.paf_nome)
                Exit Function
            End If

            Pageload = True

        Catch ex As Exception

        End Try

    End Function
#End Region

    ''' <summary>
    ''' Polls the keyboard control. The timer is turned off during the check so ticks cannot overlap
    ''' while BotaoOK shows a message box.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            Timer1.Enabled = False

            If ControleTeclado1.ExibeValor <> "" Then
                BotaoOK()
                Exit Sub
            End If

            If ControleTeclado1.Tag = "Fim" Then
                ControleTeclado1.Tag = Nothing
                CloseFRM()
                Exit Sub
            End If

            Timer1.Enabled = True

        Catch ex As Exception

        Finally
            ' Re-arms the timer after any exit from the Try while the form is still open and has
            ' no DialogResult.
            If Not Me.IsDisposed AndAlso Me.DialogResult = DialogResult.None Then
                Timer1.Enabled = True
            End If
        End Try
    End Sub
    Private Sub BotaoOK()
        Try

            ' Any other operation string stores nothing and leaves the form open.
            Select Case OperacaoTeclado
                Case "Valor", "Quantidade", "Mesa", "Cartão"
                    ' For example, "abc" makes CDbl2 return 0, so it is rejected here unless
                    ' AceitaZero is True. The typed text is then cleared.
                    If CDbl2(ControleTeclado1.ExibeValor) = 0 And AceitaZero = False Then
                        FuncoesAuxiliares.MontaMsgBox("Valor zero não é permitido !", 2, Config.paf_nome)
                        ControleTeclado1.CleanRetorno()
                        Exit Sub
                    End If

                    If blnDate = True Then
                        If Len(ControleTeclado1.ExibeValor) <> 8 Then
                            ControleTeclado1.CleanRetorno()
                            FuncoesAuxiliares.MontaMsgBox("Data inválida !", 2, Config.paf_nome)
                            Exit Sub
                        Else
                            Dim StrData As String = ControleTeclado1.ExibeValor
                            ' For example, "25121999" becomes "25/12/1999", which IsDate must
                            ' accept before it is stored.
                            StrData = StrData.Substring(0, 2) & "/" & StrData.Substring(2, 2) & "/" & StrData.Substring(4, 4)
                            If IsDate(StrData) Then
                                FuncoesAuxiliares.VariavelInputPadrao = StrData
                            Else
                                ControleTeclado1.CleanRetorno()
                                FuncoesAuxiliares.MontaMsgBox("Data inválida !", 2, Config.paf_nome)
                                Exit Sub
                            End If
                        End If
                    Else
                        FuncoesAuxiliares.VariavelInputPadrao = ControleTeclado1.ExibeValor
                    End If


                    CloseFRM()
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Teclado_Input_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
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
    ''' Stops the timer so no tick runs against a closing form.
    ''' </summary>
    Private Sub FRM_Teclado_Input_Padrao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Timer1.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
End Class
