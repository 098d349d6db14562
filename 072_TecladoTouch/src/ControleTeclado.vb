' Implements an on-screen numeric keypad that collects typed or tapped input in txtDisplay and
' copies accepted values into hidden result labels, which the host reads through the ExibeValor
' properties. Configura_Teclado picks a mode by setting lblOperacao's text, the display's
' MaxLength and formatting, and whether a comma is allowed. That label text then drives btEnter,
' btClean and RetornaOnLine. Login takes two steps: the operator code goes into lblRetorno, the
' mode switches to "Senha" with a masked display, and the next Enter fills lblRetorno2 and raises
' LoginClick. The host also learns outcomes through EndClick, DisplayKeyDown and the Tag values
' exposed by EnterAtivado.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class ControleTeclado
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Each Configura routine sets this flag, and it gates the comma for both the on-screen comma
    ''' button and physical key presses reaching the control.
    ''' </summary>
    Public AceitaVirgulaTeclado As Boolean
    Public BotaoDigitais As Boolean
	''' <summary>
	''' When True, ConfiguraCPF and ConfiguraCNPJ both use the combined "CPF/CNPJ" label, and CPF
	''' input is allowed 14 characters instead of 11.
	''' </summary>
	Public ExibeTecladoTouch As Boolean = False
    ''' <summary>
    ''' lblAcionaDigital works as a flag: btnDigital's Enter handler sets it to "1", the host reads
    ''' it through ExibeLeitorDigitais, and this method resets it.
    ''' </summary>
    Public Sub LimpaDigitais()
        Try
            lblAcionaDigital.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Public Sub DisplayFocus()
        Try
            txtDisplay.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ExibeDigitais(ByVal Valor As Boolean)
        Try
            btnDigital.Visible = Valor
        Catch ex As Exception

        End Try
    End Sub
    Public Sub DisplayEnabled(ByVal Valor As Boolean)
        Try
            txtDisplay.Enabled = Valor
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only the getter has an effect; assigning to this property or to the ExibeValor properties
    ''' below changes nothing.
    ''' </summary>
    Public Property ExibeLeitorDigitais() As String
        Get
            Return lblAcionaDigital.Text
        End Get
        Set(ByVal Valor As String)

        End Set
    End Property
    ''' <summary>
    ''' Holds the main captured value: the operator code, table or card number, amount, document,
    ''' and so on, depending on the mode.
    ''' </summary>
    Public Property ExibeValor() As String
        Get
            Return lblRetorno.Text
        End Get
        Set(ByVal Valor As String)

        End Set
    End Property
    ''' <summary>
    ''' Filled only in "Senha" mode, just before LoginClick is raised.
    ''' </summary>
    Public Property ExibeValor2() As String
        Get
            Return lblRetorno2.Text
        End Get
        Set(ByVal Valor As String)

        End Set
    End Property
    Public Property ExibeValor3() As String
        Get
            Return lblRetorno3.Text
        End Get
        Set(ByVal Valor As String)

        End Set
    End Property
    ''' <summary>
    ''' Lets the host preload or read the raw display text directly, bypassing the MaxLength check
    ''' in NumeroeFocoTeclado.
    ''' </summary>
    Public Property ValorPadrao() As String
        Get
            Return txtDisplay.Text
        End Get
        Set(ByVal Valor As String)
            txtDisplay.Text = Valor
        End Set
    End Property
    ''' <summary>
    ''' Exposes Me.Tag, which this control sets to "Fim" when the finish button is used and to
    ''' "Limpa Tudo" when clear is pressed on an empty display in value-type modes.
    ''' </summary>
    Public Property EnterAtivado() As String
        Get
            Return Me.Tag
        End Get
        Set(ByVal Valor As String)

        End Set
    End Property
    Public Sub New()

        ' Essa chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada de InitializeComponent().
    End Sub

    ''' <summary>
    ''' Objeto is late-bound, so any control exposing Text, Enabled, ReadOnly and Focus works; if a
    ''' member is missing, the swallowed exception stops the remaining steps, so focus is not
    ''' restored.
    ''' </summary>
    Public Sub LimpaeFocoTeclado(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa = True Then
                Objeto.text = ""
            End If
            Objeto.Enabled = True
            ' Undoes the ReadOnly that txtDisplay_KeyDown sets while it processes Enter or Delete.
            Objeto.ReadOnly = False
            ' Lets pending UI messages run before focus moves back to the field.
            Application.DoEvents()
            Objeto.focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends only while the text is shorter than MaxLength; e.g. in "Nº Pessoas" mode (MaxLength
    ''' 2), "12" followed by 3 stays "12". An empty Texto only refocuses the display and moves the
    ''' caret to the end.
    ''' </summary>
    Public Sub NumeroeFocoTeclado(ByVal Texto As String)
        Try
            If txtDisplay.Text.Length < txtDisplay.MaxLength Then
                txtDisplay.Text &= Texto
            End If
            Application.DoEvents()
            ' Returning focus to the display also lets the same keypad button receive Enter again
            ' on the next tap, because its digit handlers run on the Enter event.
            txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies each keystroke straight into lblRetorno only in the live modes: the labels with a
    ''' trailing space, set by the "On Line" configurations, and the two grouped modes. All other
    ''' modes copy only on Enter.
    ''' </summary>
    Public Sub RetornaOnLine()
        Try
            If lblOperacao.Text = "Valor " Or lblOperacao.Text = "Quantidade " Or lblOperacao.Text = "Mesa Agrupada" Or lblOperacao.Text = "Cartão Agrupado" Then
                lblRetorno.Text = txtDisplay.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Changes the mode label and resets the entry field in one step; a Tamanho2 of 0 keeps the
    ''' current MaxLength, and TextoSenha sets the mask character.
    ''' </summary>
    Public Sub MudaStatusDigitacaoTeclado(ByVal Objeto1 As Object, ByVal Objeto2 As Object, ByVal Texto1 As String, ByVal Tamanho2 As Integer, ByVal TextoSenha As String)
        Try
            Objeto1.Text = Texto1
            Objeto2.Text = ""
            If Tamanho2 <> 0 Then
                Objeto2.MaxLength = Tamanho2
            End If
            Objeto2.PasswordChar = TextoSenha
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores lblOperacao from lblOperacaoPadrao, the mode saved by Configura_Teclado, so a login
    ''' that reached the "Senha" step returns to its starting step.
    ''' </summary>
    Public Sub CleanRetorno()
        Try
            lblRetorno.Text = ""
            lblRetorno2.Text = ""
            lblRetorno3.Text = ""
            MudaStatusDigitacaoTeclado(lblOperacao, txtDisplay, lblOperacaoPadrao.Text, 0, "")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised for every key in txtDisplay before this control's own Enter and Delete handling, so
    ''' the host sees the key first.
    ''' </summary>
    Public Event DisplayKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    Private Sub Pb0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("0")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refuses a second comma: e.g. with "12,5" on screen, pressing comma again does nothing.
    ''' </summary>
    Private Sub PbPonto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnponto.Click
        Try
            If AceitaVirgulaTeclado = False Then
                NumeroeFocoTeclado("")
                Exit Sub
            End If
            If InStr(txtDisplay.Text, ",") > 0 Then Exit Sub
            NumeroeFocoTeclado(",")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("1")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("2")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("3")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("4")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pb5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("5")

            RetornaOnLine()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Pb6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("6")

            RetornaOnLine()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Pb7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("7")

            RetornaOnLine()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Pb8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("8")

            RetornaOnLine()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Pb9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumeroeFocoTeclado("9")

            RetornaOnLine()
        Catch ex As Exception

        End Try

    End Sub
    Public Event EndClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Unlike btnfim_Click, this marks the end and raises EndClick without clearing the display.
    ''' </summary>
    Private Sub PbFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Tag = "Fim"
            RaiseEvent EndClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs CleanRetorno so the result labels start empty and the mode label matches the saved
    ''' default before the first entry.
    ''' </summary>
    Private Sub UserControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CleanRetorno()
            txtDisplay.Focus()
            btnDigital.Text = ""
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0

            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The on-screen Enter clears the display afterwards, whereas the physical Enter key keeps the
    ''' text.
    ''' </summary>
    Private Sub PbEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            btEnter()
            LimpaeFocoTeclado(txtDisplay, True)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtDisplay_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisplay.KeyDown
        Try
            RaiseEvent DisplayKeyDown(sender, e)

            ' ReadOnly stays set while btEnter runs and is cleared by LimpaeFocoTeclado, which is
            ' called with False so the typed text stays in place; the step changes in btEnter may
            ' already have emptied the display.
            If e.KeyCode = Keys.Enter Then
                txtDisplay.ReadOnly = True
                btEnter()
                e.Handled = False
                LimpaeFocoTeclado(txtDisplay, False)
                Exit Sub
            End If
            ' The Delete key runs the mode's clear logic without first clearing the display,
            ' unlike the on-screen clear button.
            If e.KeyCode = Keys.Delete Then
                txtDisplay.ReadOnly = True
                btClean()
                e.Handled = False
                LimpaeFocoTeclado(txtDisplay, False)
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Commits the display according to the mode in lblOperacao, and ignores an empty display in
    ''' every listed case. Modes with a trailing space fall to Case Else, because RetornaOnLine has
    ''' already copied their value while it was typed.
    ''' </summary>
    Private Sub btEnter()
        Try
            Select Case lblOperacao.Text
                ' First login step: the operator code is stored, and the field becomes an
                ' 8-character masked password entry under the "Senha" label.
                Case "Operador"
                    If txtDisplay.Text = "" Then Exit Sub
                    lblRetorno.Text = txtDisplay.Text
                    MudaStatusDigitacaoTeclado(lblOperacao, txtDisplay, "Senha", 8, "*")
                Case "Atendente", "Atendente / Agente"
                    If txtDisplay.Text = "" Then Exit Sub
                    lblRetorno.Text = txtDisplay.Text
                ' Second login step: with the operator code in lblRetorno and the password in
                ' lblRetorno2, the host is notified to validate the pair.
                Case "Senha"
                    If txtDisplay.Text = "" Then Exit Sub
                    lblRetorno2.Text = txtDisplay.Text
                    RaiseEvent LoginClick(Me, EventArgs.Empty)
                Case "Cartão", "Mesa", "MESA", "CARTÃO", "Entregar na Mesa", "Fechar p/ Operador", "Nº Pessoas", "Transferir para"
                    If txtDisplay.Text = "" Then Exit Sub
                    lblRetorno.Text = txtDisplay.Text
                Case "Valor", "Quantidade", "CPF", "CNPJ", "Promoter", "Pedido", "Entregador", "CPF/CNPJ"
                    If txtDisplay.Text = "" Then Exit Sub
                    lblRetorno.Text = txtDisplay.Text

                Case Else
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Public Event LoginClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub PbLimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FuncaoLimpa()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' btClean runs before the display is cleared, so it sees the old text: the first press empties
    ''' the field, and only a second press on an empty field steps back or sets "Limpa Tudo".
    ''' </summary>
    Private Sub FuncaoLimpa()
        Try

            btClean()
            LimpaeFocoTeclado(txtDisplay, True)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub FuncaoSoLimpa()
        Try
            LimpaeFocoTeclado(txtDisplay, True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Acts only when the display is already empty; with text present, clearing the field is
    ''' handled by the caller.
    ''' </summary>
    Private Sub btClean()
        Try
            Select Case lblOperacao.Text
                Case "Senha"
                    ' An empty password field steps back to the operator step, which restores the
                    ' 10-character unmasked entry and discards the captured operator code.
                    If txtDisplay.Text = "" Then
                        MudaStatusDigitacaoTeclado(lblOperacao, txtDisplay, "Operador", 10, "")
                        lblRetorno.Text = ""
                    End If
                ' Live modes, matched by their trailing space, signal the host through Tag instead
                ' of changing the keypad's state.
                Case "Valor ", "Quantidade "
                    If txtDisplay.Text = "" Then
                        Me.Tag = "Limpa Tudo"
                    End If
                Case "Valor", "CPF", "CNPJ", "Promoter", "Pedido", "Entregador"
                    If txtDisplay.Text = "" Then
                        Me.Tag = "Limpa Tudo"
                    End If

                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The DebuggerStepThrough attribute keeps the debugger from stepping into this frequently
    ''' firing handler.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Clears the display on the next tick once Tag has been set to "2", and resets Tag so
            ' this happens only once.
            If Me.Tag = "2" Then
                Me.Tag = ""
                txtDisplay.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True unless an exception occurs. An unrecognised TipoOperacao leaves the mode that
    ''' CleanRetorno restored, and the call still returns True.
    ''' </summary>
    Public Function Configura_Teclado(ByVal TipoOperacao As String, Optional ByVal formatacao As Boolean = False) As Boolean
        Dim Retorno As Boolean = False

        Try
            CleanRetorno()
            Select Case TipoOperacao
                Case "Atendente", "Atendente / Agente"
                    ConfiguraAtendenteRepique(TipoOperacao)
                Case "Senha"
                    ConfiguraSenha()
                Case "Cartão", "Mesa", "MESA", "CARTÃO", "Entregar na Mesa", "Transferir para"
                    ConfiguraMesaCartao(TipoOperacao)
                Case "Mesa Agrupada", "Cartão Agrupado"
                    ConfiguraMesaCartaoAgrupado(TipoOperacao)
                Case "Valor"
                    ConfiguraValor()
                Case "Valor On Line"
                    ConfiguraValorOnLine()
                Case "Fechar p/ Operador"
                    ConfiguraFecharOperador()
                Case "Nº Pessoas"
                    ConfiguraPessoas()
                Case "Quantidade"
                    ConfiguraQuantidade()
                Case "Quantidade On Line"
                    ConfiguraQuantidadeOnLine()
                Case "CPF"
                    ConfiguraCPF(formatacao)
                Case "CNPJ"
                    ConfiguraCNPJ()
                Case "Promoter"
                    ConfiguraPromoter()
                Case "Pedido"
                    ConfiguraPedido()
                Case "Entregador"
                    ConfiguraEntregador()
            End Select
            ' The saved default is what CleanRetorno later restores, e.g. returning from "Senha"
            ' to "Operador".
            lblOperacaoPadrao.Text = lblOperacao.Text
            Retorno = True
        Catch ex As Exception

        End Try

        Return Retorno
    End Function
    ''' <summary>
    ''' Starts the login sequence at the operator-code step; btEnter later changes the label to
    ''' "Senha".
    ''' </summary>
    Private Sub ConfiguraSenha()
        Try
            lblOperacao.Text = "Operador"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 10
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Allows 14 characters, but txtDisplay_TextChanged cuts this to 10 for exactly "Mesa" and
    ''' "Cartão" on the first text change.
    ''' </summary>
    Private Sub ConfiguraMesaCartao(ByVal TipoOperacao As String)
        Try
            lblOperacao.Text = TipoOperacao
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 14
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraMesaCartaoAgrupado(ByVal TipoOperacao As String)
        Try
            lblOperacao.Text = TipoOperacao
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 14
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraAtendenteRepique(ByVal TipoOperacao As String)
        Try
            lblOperacao.Text = TipoOperacao
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 14
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Plain "Valor" allows 8 characters and is committed on Enter, while ConfiguraValorOnLine
    ''' allows 10 and copies live.
    ''' </summary>
    Private Sub ConfiguraValor()
        Try
            lblOperacao.Text = "Valor"
            AceitaVirgulaTeclado = True
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The trailing space in the label is what RetornaOnLine and btClean use to recognise the live
    ''' mode.
    ''' </summary>
    Private Sub ConfiguraValorOnLine()
        Try
            lblOperacao.Text = "Valor "
            AceitaVirgulaTeclado = True
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Numeros
            txtDisplay.MaxLength = 10
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraFecharOperador()
        Try
            lblOperacao.Text = "Fechar p/ Operador"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 10
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraPessoas()
        Try
            lblOperacao.Text = "Nº Pessoas"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 2
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraQuantidade()
        Try
            lblOperacao.Text = "Quantidade"
            AceitaVirgulaTeclado = True
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like ConfiguraValorOnLine, the trailing space in the label selects live copying.
    ''' </summary>
    Private Sub ConfiguraQuantidadeOnLine()
        Try
            lblOperacao.Text = "Quantidade "
            AceitaVirgulaTeclado = True
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' formatacaoCPF chooses the CPF display format of the custom text control instead of plain
    ''' letters and digits.
    ''' </summary>
    Private Sub ConfiguraCPF(ByVal formatacaoCPF As Boolean)
        Try
            If ExibeTecladoTouch = True Then
                lblOperacao.Text = "CPF/CNPJ"
                txtDisplay.MaxLength = 14
            Else
                lblOperacao.Text = "CPF"
                txtDisplay.MaxLength = 11
            End If
            AceitaVirgulaTeclado = False
            If formatacaoCPF = True Then
                txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With ExibeTecladoTouch set, this gives the same label as ConfiguraCPF, so btEnter handles
    ''' both under "CPF/CNPJ".
    ''' </summary>
    Private Sub ConfiguraCNPJ()
        Try
            If ExibeTecladoTouch = True Then
                lblOperacao.Text = "CPF/CNPJ"
            Else
                lblOperacao.Text = "CNPJ"
            End If
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 14
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraPromoter()
        Try
            lblOperacao.Text = "Promoter"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraPedido()
        Try
            lblOperacao.Text = "Pedido"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfiguraEntregador()
        Try
            lblOperacao.Text = "Entregador"
            AceitaVirgulaTeclado = False
            txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasLetras_Numeros
            txtDisplay.MaxLength = 8
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handles keys that reach the user control itself rather than txtDisplay: it moves the caret
    ''' to the end and appends only digits, or a comma when the mode allows one and none is present,
    ''' up to MaxLength. Other characters are ignored.
    ''' </summary>
    Private Sub ControleTeclado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            txtDisplay.Focus()
            txtDisplay.SelectionStart = txtDisplay.TextLength
            txtDisplay.SelectionLength = 0
            If IsNumeric(e.KeyChar) = True Or e.KeyChar = "," Then
                If e.KeyChar = "," Then
                    If AceitaVirgulaTeclado = False Then Exit Sub
                    If InStr(txtDisplay.Text, ",") > 0 Then Exit Sub
                End If
                If txtDisplay.Text.Length >= txtDisplay.MaxLength Then Exit Sub
                txtDisplay.SelectionStart = txtDisplay.TextLength
                txtDisplay.SelectionLength = 0
                txtDisplay.Text = txtDisplay.Text & e.KeyChar

            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one reports an error to the user instead of hiding
            ' it.
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub ControleTeclado_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
    ''' <summary>
    ''' Keeps the live-mode copy current whenever the text changes, including changes made through
    ''' ValorPadrao.
    ''' </summary>
    Private Sub txtDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisplay.TextChanged
        Try
            RetornaOnLine()
            Select Case lblOperacao.Text
                ' Only these exact labels are matched, so "MESA", "CARTÃO" and "Entregar na Mesa"
                ' keep the 14-character limit from ConfiguraMesaCartao.
                Case "Mesa", "Cartão"
                    txtDisplay.MaxLength = 10
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pbDigital_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            lblAcionaDigital.Text = "1"


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The digit buttons act on their Enter (focus) event, not on Click. NumeroeFocoTeclado sends
    ''' focus back to txtDisplay, so the next tap on the same button fires Enter again.
    ''' </summary>
    Private Sub pb8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Enter
        Try
            NumeroeFocoTeclado("8")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Enter
        Try
            NumeroeFocoTeclado("7")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Enter
        Try
            NumeroeFocoTeclado("9")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Enter
        Try
            NumeroeFocoTeclado("4")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Enter
        Try
            NumeroeFocoTeclado("5")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Enter
        Try
            NumeroeFocoTeclado("6")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Enter
        Try
            NumeroeFocoTeclado("1")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Enter
        Try
            NumeroeFocoTeclado("2")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.Enter
        Try
            NumeroeFocoTeclado("3")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb0_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0.Enter
        Try
            NumeroeFocoTeclado("0")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clearing also runs on focus entry, using the two-press behaviour described in FuncaoLimpa.
    ''' </summary>
    Private Sub pblimpa_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnlimpa.Enter
        Try
            FuncaoLimpa()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With commas disabled, or a comma already present, this only sends focus back to the display.
    ''' </summary>
    Private Sub pbponto_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnponto.Enter
        Try
            If AceitaVirgulaTeclado = False Then
                NumeroeFocoTeclado("")
                Exit Sub
            End If
            If InStr(txtDisplay.Text, ",") > 0 Then Exit Sub
            NumeroeFocoTeclado("")

            RetornaOnLine()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The same path as PbEnter_Click: commit for the current mode, then clear and refocus the
    ''' display.
    ''' </summary>
    Private Sub pbenter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnenter.Enter
        Try
            btEnter()
            LimpaeFocoTeclado(txtDisplay, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbDigital_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDigital.Enter
        Try
            lblAcionaDigital.Text = "1"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Marks the end in Tag before raising EndClick, so a handler reading EnterAtivado already sees
    ''' "Fim"; the display is cleared first as well.
    ''' </summary>
    Private Sub btnfim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfim.Click
        Try
            Me.Tag = "Fim"
            LimpaeFocoTeclado(txtDisplay, True)

            RaiseEvent EndClick(sender, e)

        Catch ex As Exception

        End Try
    End Sub

End Class
