' Provides a draggable QWERTY touch keyboard dialog for typing free text into the shared
' VariavelInputPadrao. Load configures the keyboard control for OperacaoTeclado, clears the shared
' result, copies settings from an optional target text box and starts a timer. The timer polls the
' control: non-empty text is stored and the form closed, while a Tag of "Fim" closes it with no
' value. Closing is cancelled unless CloseFRM has raised CloseAllowFRM first, so every close goes
' through CloseFRM.
Imports System.Windows.Forms
Imports ClassesMisterChefNet

Imports ClassesMisterChefNet.Configuracoes
Imports Controles


Public Class Frm_Teclado_Querty_Touch
    ''' <summary>
    ''' Gate read by the Closing handler; False cancels any close not started by CloseFRM.
    ''' </summary>
    Dim CloseAllowFRM As Boolean

    Public OperacaoTeclado As String

    ''' <summary>
    ''' Offset from the form's top-left corner to the cursor, captured on mouse down and reused
    ''' while dragging.
    ''' </summary>
    Dim Ponto As New Point

    ''' <summary>
    ''' Optional text box whose attributes are handed to the keyboard control on load; released in
    ''' CloseFRM.
    ''' </summary>
    Public ControleTextBox As Controles.TextoNumerico


    Private Sub Frm_Teclado_Touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try


            If Pageload() = False Then

                CloseFRM()
                Exit Sub

            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub CloseFRM()
        Try

            ' Raised before Close so the Closing handler lets this close proceed.
            CloseAllowFRM = True
            ControleTextBox = Nothing
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Function Pageload() As Boolean
        Pageload = False
        Try

            ' Reset on each load so the form can only be closed through CloseFRM.
            CloseAllowFRM = False

            Timer1.Enabled = True

            ' A configuration failure shows an error and closes the form before the result is
            ' cleared or the text box applied.
            If TecladoQuerty1.Configura_Teclado(OperacaoTeclado) = False Then

                MontaMsgBox("Erro ao carregar teclado Touch!", 3, Config.paf_nome)
                CloseFRM()
                Exit Function

            End If

            ' Cleared so that closing via "Fim" leaves Nothing instead of a previous entry.
            VariavelInputPadrao = Nothing

            Me.Text = "Teclado - " & Config.paf_nome & " - " & Config.TextoVersao


            If (Me.ControleTextBox Is Nothing) = False Then

                Me.TecladoQuerty1.DefineAtributosTextBox(ControleTextBox)

            End If

            Pageload = True

        Catch ex As Exception

        End Try

    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            ' Paused during the tick so BotaoOK and any message box it raises cannot be re-entered
            ' by later ticks.
            Timer1.Enabled = False

            Select Case OperacaoTeclado

                Case "Digite o texto"

                    If TecladoQuerty1.ExibeValor <> "" Then

                        BotaoOK()
                        Exit Sub

                    Else

                        ' "Fim" signals the user finished with no text; the Tag is reset before
                        ' closing.
                        If TecladoQuerty1.Tag = "Fim" Then

                            TecladoQuerty1.Tag = Nothing
                            CloseFRM()
                            Exit Sub

                        End If

                    End If

                Case "Digite o Nome do Cliente"


                    If TecladoQuerty1.ExibeValor <> "" Then

                        BotaoOK()
                        Exit Sub

                    Else

                        If TecladoQuerty1.Tag = "Fim" Then


                            CloseFRM()
                            Exit Sub

                        End If

                        If TecladoQuerty1.Tag = "Fim" Then

                            TecladoQuerty1.Tag = Nothing
                            CloseFRM()
                            Exit Sub

                        End If

                    End If


            End Select

            Timer1.Enabled = True

        Catch ex As Exception

            ' Polling resumes even after an exception, so the dialog keeps responding.
            Timer1.Enabled = True

        End Try


    End Sub

    Private Sub BotaoOK()

        Try

            Select Case OperacaoTeclado

                Case "Digite o texto"


                    ' The typed text is stored as is, with no validation, before closing.
                    VariavelInputPadrao = TecladoQuerty1.ExibeValor


                    CloseFRM()

                Case "Digite o Nome do Cliente"

                    VariavelInputPadrao = TecladoQuerty1.ExibeValor


                    CloseFRM()


            End Select


        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Looks up an attendant's name from a code: an empty code returns "", otherwise a stored
    ''' procedure is run with the formatted code and store setting, and the name is read from
    ''' ComCLS.Retorno1.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado(ByVal CodigoAtendente As String) As String

        SelecionaAtendenteDigitado = ""

        Try

            If CodigoAtendente = "" Then
                SelecionaAtendenteDigitado = ""
                Exit Try
            End If

            Try

                ComCLS.ProcuraCampos1("Nome Funcionário", ConexaoFuncoesDados, "Execute Funcionario_Seleciona_Nome " & Formata_Numerico_Dados(CodigoAtendente) & "," & Formata_Numerico_Dados(ConfigLoja), False)

            Catch ex As Exception
                ' A failed query returns the initial "" silently; only later errors reach the
                ' outer handler, which reports and logs them.
                Exit Function

            End Try

            Dim NomeAtendente As String
            NomeAtendente = ComCLS.Retorno1

            SelecionaAtendenteDigitado = NomeAtendente


        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try


    End Function

    Private Sub Frm_Teclado_Touch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            If CloseAllowFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_Teclado_Querty_Touch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Return
        ' New position is the saved offset plus the current cursor; e.g. Left 100 with cursor X
        ' 150 at press gives Ponto.X -50, and cursor X 200 then puts Left at 150.
        Me.Left = Ponto.X + MousePosition.X
        Me.Top = Ponto.Y + MousePosition.Y
    End Sub

    Private Sub Frm_Teclado_Querty_Touch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Only a left-button press starts a drag; the offset is kept for MouseMove.
        If e.Button <> MouseButtons.Left Then Return
        Ponto.X = Me.Left - MousePosition.X
        Ponto.Y = Me.Top - MousePosition.Y
    End Sub

    Private Sub TecladoQuerty1_Load(sender As System.Object, e As System.EventArgs) Handles TecladoQuerty1.Load

    End Sub
End Class
