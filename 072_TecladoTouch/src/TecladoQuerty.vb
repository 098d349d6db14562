' A touch-screen QWERTY keyboard user control. Each on-screen key reacts to its Enter
' (focus-gained) event by appending a character to txtDisplay, then sends focus back to the box so
' the same key can be tapped again. The host picks a mode with Configura_Teclado, which writes the
' prompt into lblOperacao and keeps a copy in lblOperacaoPadrao. That prompt text then decides how
' the Enter, clear and comma keys behave. Accepted input lands in lblRetorno, read through
' ExibeValor, while Me.Tag carries signals such as "Fim" and "Limpa Tudo" that the host reads
' through EnterAtivado; handler exceptions are caught and discarded, except in the KeyPress
' handler, which shows them in a message box.
Imports Controles

Public Class TecladoQuerty
    ''' <summary>
    ''' Reads the value that AnalisaBotaoEnter accepted or RetornaOnLine mirrored into lblRetorno;
    ''' LimpaRetornos empties it.
    ''' </summary>
    Public Property ExibeValor() As String
        Get
            Return lblRetorno.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property ExibeValor2() As String
        Get
            Return lblRetorno2.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property ExibeValor3() As String
        Get
            Return lblRetorno3.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    ''' <summary>
    ''' Exposes Me.Tag as text: "Fim" after btnFim, and "Limpa Tudo" after a clear on an already
    ''' empty display in the two text modes; Timer1 resets a Tag of "2" to empty.
    ''' </summary>
    Public Property EnterAtivado() As String
        Get
            Return Me.Tag
        End Get
        Set(ByVal value As String)

        End Set
    End Property
#Region "Delegates"

    ''' <summary>
    ''' When False, both the on-screen comma key and a typed comma are ignored; ConfiguraTexto sets
    ''' it True for every mode it configures.
    ''' </summary>
    Public AceitaVirgulaTeclado As Boolean

#End Region
#Region "Funcoes Genericas"


    ''' <summary>
    ''' Late-bound on Objeto. Re-enabling is needed because txtDisplay_KeyDown disables the box
    ''' before calling this, and DoEvents lets pending messages be processed before focus is
    ''' requested.
    ''' </summary>
    Public Sub LimpaeFocoTeclado(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa Then Objeto.text = ""
            Objeto.Enabled = True
            Application.DoEvents()

            Objeto.focus()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends Texto, or the sender's own Text caption when Texto is empty (the letter keys),
    ''' unless the display is already at MaxLength; with a limit of 50 and 50 characters present,
    ''' the tap is dropped. Focus then returns to txtDisplay with the caret at the end, which is
    ''' what lets the same button raise Enter again on the next tap.
    ''' </summary>
    Public Sub NumeroeFocoTeclado(ByVal Tecla As Object, ByVal Texto As String)

        Try
            If Me.txtDisplay.Text.Length >= Me.txtDisplay.MaxLength Then Exit Sub
            If Texto <> "" Then
                Me.txtDisplay.Text += Texto
            Else
                Me.txtDisplay.Text += Tecla.Text
            End If
            Application.DoEvents()
            Me.txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the display into lblRetorno live only when the prompt reads exactly "Valor " with
    ''' its trailing space; in the two text modes the result is written by AnalisaBotaoEnter
    ''' instead.
    ''' </summary>
    Public Sub RetornaOnLine()
        Try
            If Me.lblOperacao.Text = "Valor " Then
                Me.lblRetorno.Text = Me.txtDisplay.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Late-bound: sets the prompt label, empties the input box, and applies its length limit and
    ''' password character.
    ''' </summary>
    Public Sub MudaStatusDigitacaoTeclado(ByVal Objeto1 As Object, ByVal Objeto2 As Object, ByVal Texto1 As String, ByVal Tamanho2 As Integer, ByVal TextoSenha As String)
        Try
            Objeto1.Text = Texto1
            Objeto2.Text = ""
            Objeto2.MaxLength = Tamanho2
            Objeto2.PasswordChar = TextoSenha
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Restores the prompt saved in lblOperacaoPadrao and resets the display to empty with a
    ''' 50-character limit, which also overrides any limit set by DefineAtributosTextBox.
    ''' </summary>
    Public Sub LimpaRetornos()
        Try
            lblRetorno.Text = ""
            lblRetorno2.Text = ""
            lblRetorno3.Text = ""
            MudaStatusDigitacaoTeclado(Me.lblOperacao, Me.txtDisplay, lblOperacaoPadrao.Text, 50, "")
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each key handler below runs on the button's Enter event, i.e. when the tap gives the button
    ''' focus.
    ''' </summary>
    Private Sub btn0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0.Enter
        Try
            NumeroeFocoTeclado(sender, "0")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Comma key. Outside the two text modes only one comma is allowed, so with "12,5" a second
    ''' comma is ignored; in the text modes commas may repeat.
    ''' </summary>
    Private Sub btnPonto_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPonto.Enter
        Try
            If Not AceitaVirgulaTeclado Then Exit Sub
            If Me.lblOperacao.Text <> "Digite o Nome do Cliente" And Me.lblOperacao.Text <> ("Digite o texto") Then
                If InStr(Me.txtDisplay.Text, ",") > 0 Then
                    Exit Sub
                End If
            End If
            NumeroeFocoTeclado(sender, ",")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn2_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Enter
        Try
            NumeroeFocoTeclado(sender, "2")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.Enter
        Try
            NumeroeFocoTeclado(sender, "3")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Enter
        Try
            NumeroeFocoTeclado(sender, "4")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Enter
        Try
            NumeroeFocoTeclado(sender, "5")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Enter
        Try
            NumeroeFocoTeclado(sender, "6")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Enter
        Try
            NumeroeFocoTeclado(sender, "7")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Enter
        Try
            NumeroeFocoTeclado(sender, "8")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Enter
        Try
            NumeroeFocoTeclado(sender, "9")
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Signals the host through Tag without touching the text; focus goes back to the display so
    ''' btnFim can fire again.
    ''' </summary>
    Private Sub btnFim_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim.Enter
        Try
            Me.Tag = "Fim"
            Me.txtDisplay.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forwards focus from the control itself to the display, with the caret at the end.
    ''' </summary>
    Private Sub TecladoQuerty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Try
            Me.txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets results and display to the saved prompt before the first input.
    ''' </summary>
    Private Sub UserControl1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LimpaRetornos()
            Me.txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0
            Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On-screen Enter accepts the value, then clears the display for the next entry.
    ''' </summary>
    Private Sub btnEnter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnter.Enter
        Try
            AnalisaBotaoEnter()
            LimpaeFocoTeclado(Me.txtDisplay, True)


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Physical Enter accepts the value but, unlike btnEnter, keeps the text; Delete runs the
    ''' mode-dependent clear without the extra emptying done by btnLimpa. The box is disabled first,
    ''' and LimpaeFocoTeclado re-enables and refocuses it.
    ''' </summary>
    Private Sub txtDisplay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisplay.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AnalisaBotaoEnter()
                e.Handled = False
                Me.txtDisplay.Enabled = False
                LimpaeFocoTeclado(Me.txtDisplay, False)
            ElseIf e.KeyCode = Keys.Delete Then
                Me.txtDisplay.Enabled = False
                AnalisaBotaoLimpa()
                e.Handled = False
                LimpaeFocoTeclado(Me.txtDisplay, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the two text modes accept a result. Whitespace-only input such as "   " is wiped and
    ''' lblRetorno keeps its previous value; any other prompt leaves everything unchanged.
    ''' </summary>
    Private Sub AnalisaBotaoEnter()
        Try
            Select Case lblOperacao.Text
                Case "Digite o texto"
                    If txtDisplay.Text.Trim = "" Then
                        txtDisplay.Text = ""
                        Exit Sub
                    End If
                    lblRetorno.Text = Me.txtDisplay.Text

                Case "Digite o Nome do Cliente"
                    If txtDisplay.Text.Trim = "" Then
                        txtDisplay.Text = ""
                        Exit Sub
                    End If
                    lblRetorno.Text = Me.txtDisplay.Text
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnLimpa_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpa.Enter
        Try
            FuncaoLimpa()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the mode-dependent clear, then always empties and refocuses the display, so the text
    ''' ends up empty in every mode.
    ''' </summary>
    Private Sub FuncaoLimpa()
        Try
            AnalisaBotaoLimpa()
            LimpaeFocoTeclado(Me.txtDisplay, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Two-stage clear in the text modes: a press with text present empties the display, and a
    ''' press on an already empty display sets Tag to "Limpa Tudo" for the host.
    ''' </summary>
    Private Sub AnalisaBotaoLimpa()
        Try
            Select Case lblOperacao.Text
                Case "Digite o texto"
                    If Me.txtDisplay.Text = "" Then
                        Me.Tag = "Limpa Tudo"
                    Else : Me.txtDisplay.Text = ""

                    End If
                Case "Digite o Nome do Cliente"
                    If Me.txtDisplay.Text = "" Then
                        Me.Tag = "Limpa Tudo"
                    Else : Me.txtDisplay.Text = ""

                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Polls Tag; when it is "2" the tag is reset to empty, so the display is cleared once per
    ''' signal. DebuggerStepThrough keeps the debugger from stepping into each tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If Me.Tag = "2" Then
                Me.Tag = ""
                Me.txtDisplay.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
#Region "Funções"
    ''' <summary>
    ''' LimpaRetornos must run first because it restores the previously saved prompt; ConfiguraTexto
    ''' then sets the new one, and lblOperacaoPadrao is updated so later resets return to it.
    ''' Unknown modes fall back to "Digite o texto". Returns False only when an exception was
    ''' caught.
    ''' </summary>
    Public Function Configura_Teclado(ByVal TipoOperacao As String) As Boolean
        Configura_Teclado = False
        Try
            LimpaRetornos()
            Select Case TipoOperacao
                Case "Digite o Nome do Cliente"
                    ConfiguraTexto("Digite o Nome do Cliente")
                Case "Digite o texto"
                    ConfiguraTexto("Digite o texto")
                Case Else
                    ConfiguraTexto("Digite o texto")
            End Select
            lblOperacaoPadrao.Text = lblOperacao.Text
            Configura_Teclado = True

        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Copies the formatting and length limit from another TextoNumerico. Call it after
    ''' Configura_Teclado, since that and LimpaRetornos set MaxLength back to 50. It has no Try, so
    ''' a Nothing argument throws to the caller.
    ''' </summary>
    Public Function DefineAtributosTextBox(ByVal controle As TextoNumerico) As Boolean
        Me.txtDisplay.Formatacao = controle.Formatacao
        Me.txtDisplay.MaxLength = controle.MaxLength
        DefineAtributosTextBox = True
    End Function
#End Region

#Region "Mudasobrasaibo"

    ''' <summary>
    ''' Every mode gets the same settings here: comma allowed, Normal formatting and 50 characters.
    ''' </summary>
    Private Sub ConfiguraTexto(Optional ByVal Texto_Teclado As String = "Digite o texto")
        Try
            lblOperacao.Text = Texto_Teclado
            AceitaVirgulaTeclado = True
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
            txtDisplay.MaxLength = 50

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles keys that reach the control itself. Digits and the comma are appended by hand with
    ''' the same MaxLength limit as the buttons, but here the single-comma rule applies in every
    ''' mode. Other characters only move focus to the display.
    ''' </summary>
    Private Sub TecladoQuerty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            Me.txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0
            If IsNumeric(e.KeyChar) Or e.KeyChar = "," Then
                If e.KeyChar = "," Then
                    If Not AceitaVirgulaTeclado Then Exit Sub
                    If InStr(Me.txtDisplay.Text, ",") > 0 Then
                        Exit Sub
                    End If

                End If
                If Me.txtDisplay.Text.Length >= Me.txtDisplay.MaxLength Then Exit Sub
                Me.txtDisplay.SelectionStart = txtDisplay.TextLength
                Me.txtDisplay.SelectionLength = 0
                Me.txtDisplay.Text += e.KeyChar
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps lblRetorno in step with every text change, including typing and backspace.
    ''' </summary>
    Private Sub txtDisplay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisplay.TextChanged
        Try
            RetornaOnLine()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Letter and space keys pass an empty Texto, so the character inserted is each button's
    ''' caption.
    ''' </summary>
    Private Sub btnQ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQ.Enter, btnW.Enter, btnE.Enter, btnR.Enter, btnT.Enter, btnY.Enter, btnU.Enter, btnI.Enter, btnO.Enter, btnP.Enter, btnA.Enter, btnS.Enter, btnD.Enter, btnF.Enter, btnG.Enter, btnH.Enter, btnJ.Enter, btnK.Enter, btnL.Enter,
                                                                 btnZ.Enter, btnX.Enter, btnC.Enter, btnV.Enter, btnB.Enter, btnN.Enter, btnM.Enter, btnESPACO.Enter
        Try
            NumeroeFocoTeclado(sender, "")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Deletes the character left of the caret. For "ABCD" on one line with the caret at 2, the
    ''' column is 2, so Mid gives "A" plus "CD" = "ACD" and the caret moves to 1. At column 0
    ''' nothing is deleted. On a single line the column equals the absolute position.
    ''' </summary>
    Private Sub btnBackSpace_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBackSpace.Enter
        Try
            Dim Pos As Integer
            Dim QualPagina As Integer
            Dim InicioPagina As Integer
            Dim Texto1 As String
            Pos = txtDisplay.SelectionStart  ' salva onde esta o cursor
            QualPagina = txtDisplay.GetLineFromCharIndex(Pos) ' Verifica qual Pagina
            InicioPagina = Pos - txtDisplay.GetFirstCharIndexFromLine(QualPagina) ' Onde começa a pagina do cursor

            txtDisplay.Focus()
            If InicioPagina = 0 Then
                txtDisplay.SelectionStart = 0
            Else
                Texto1 = txtDisplay.Text
                txtDisplay.Text = Mid(Texto1, 1, InicioPagina - 1)
                txtDisplay.text += Mid(Texto1, InicioPagina + 1, Len(Texto1) - 1)
                RetornaOnLine()
                txtDisplay.SelectionStart = InicioPagina - 1
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SimpleButton1_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Enter
        Try
            NumeroeFocoTeclado(sender, "1")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' From here on, each symbol key inserts its fixed character whatever its caption says.
    ''' </summary>
    Private Sub btTraco_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btTraco.Enter
        Try
            NumeroeFocoTeclado(sender, "-")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btUnderline_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btUnderline.Enter
        Try
            NumeroeFocoTeclado(sender, "_")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' btPonto inserts a period; the comma key is btnPonto, which has its own rules.
    ''' </summary>
    Private Sub btPonto_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPonto.Enter
        Try
            NumeroeFocoTeclado(sender, ".")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btArroba_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btArroba.Enter
        Try
            NumeroeFocoTeclado(sender, "@")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btDoisPontos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDoisPontos.Enter
        Try
            NumeroeFocoTeclado(sender, ":")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btBarra_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btBarra.Enter
        Try
            NumeroeFocoTeclado(sender, "/")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btBarraInvertida_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btBarraInvertida.Enter
        Try
            NumeroeFocoTeclado(sender, "\")
            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
End Class
