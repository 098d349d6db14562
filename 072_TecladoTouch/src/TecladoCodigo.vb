''' <summary>
''' Implements a touch keypad for typing a numeric code of up to ten digits into txtCodigo. Each
''' button acts when it receives focus, and foco then hands focus back to the text box so the next
''' tap on the same button fires again. A non-empty code confirmed by the Enter button or the Enter
''' key sets ok, and btnFim sets fim. The host reads these through getOk and getFim and can clear ok
''' with setOk.
''' </summary>
Public Class TecladoCodigo
    Inherits System.Windows.Forms.UserControl

    Private teclas As Integer = 0
    ''' <summary>
    ''' Only confirma sets this to True, and only for a non-empty code. The host must call
    ''' setOk(False) to clear it.
    ''' </summary>
    Private ok As Boolean = False
    ''' <summary>
    ''' Set by btnFim and never cleared by the code shown here.
    ''' </summary>
    Private fim As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Function getCodigo() As String
        Return txtCodigo.Text
    End Function

    Public Sub setCodigo(ByVal codigo As String)
        txtCodigo.Text = codigo
    End Sub

    Public Function getOk() As Boolean
        Return ok
    End Function

    Public Sub setOk(ByVal ok As Boolean)
        Me.ok = ok
    End Sub

    Public Function getFim() As Boolean
        Return Me.fim
    End Function

    ''' <summary>
    ''' Handlers run on Enter (focus gained), not Click. Because pressiona refocuses txtCodigo
    ''' afterwards, tapping "7" twice yields "77".
    ''' </summary>
    Private Sub btn7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Enter
        pressiona("7")
    End Sub

    Private Sub btn8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Enter
        pressiona("8")
    End Sub

    Private Sub btn9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Enter
        pressiona("9")
    End Sub

    Private Sub btnfim_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim.Enter
        Me.fim = True
    End Sub

    Private Sub pressiona(ByVal texto As String)
        ' teclas counts button presses only; the code is capped at ten characters to match
        ' MaxLength 10; extra presses are ignored but focus still returns.
        If txtCodigo.TextLength < 10 Then
            txtCodigo.Text += texto
            teclas += 1
        End If
        foco()
    End Sub

    Private Sub limpa()
        teclas = 0
        txtCodigo.Text = ""
        foco()
    End Sub

    ''' <summary>
    ''' An empty code leaves ok unchanged, shows a warning and returns focus to the text box.
    ''' </summary>
    Private Sub confirma()
        If txtCodigo.Text = "" Then
            MsgBox("Código em branco!", MsgBoxStyle.Exclamation)
            foco()
        Else
            ok = True
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            confirma()
            ' Leaving Handled False lets the Enter key continue through normal key processing
            ' after confirmation.
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Every repaint pulls focus back to the text box, keeping the buttons free to fire Enter
    ''' again.
    ''' </summary>
    Private Sub TecladoCodigo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Me.foco()
    End Sub

    Private Sub foco()
        ' DoEvents lets pending messages, such as the button's own focus change, finish first, so
        ' the Focus call below takes effect.
        Windows.Forms.Application.DoEvents()
        txtCodigo.Focus()
        txtCodigo.SelectionStart = txtCodigo.TextLength
        txtCodigo.SelectionLength = 0
    End Sub

    Private Sub btn4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Enter
        pressiona("4")
    End Sub

    Private Sub btn5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Enter
        pressiona("5")
    End Sub

    Private Sub btn6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Enter
        pressiona("6")
    End Sub

    Private Sub btn1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Enter
        ' The integer 1 is implicitly converted to the string "1" before it is appended.
        pressiona(1)
    End Sub

    Private Sub btn2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Enter
        pressiona("2")
    End Sub

    Private Sub btn3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Enter
        pressiona("3")
    End Sub

    Private Sub btn0_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Enter
        pressiona("0")
    End Sub

    Private Sub btnLimpar_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Enter
        limpa()
    End Sub

    ''' <summary>
    ''' The on-screen Enter button and the Enter key on txtCodigo reach the same confirmation.
    ''' </summary>
    Private Sub btnEnter_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Enter
        confirma()
    End Sub
End Class
