' Runs a running-total calculator. Each operand that is typed or tapped is applied to the total in
' txtTotal and logged as a coloured row in ListaCalculadora. The tape can then be printed, or the
' total can be handed back through TotalCalculadora. Physical keys arrive through
' txtInputDado_KeyDown, and the touch buttons call PressionaTecla with the same key codes, so one
' method holds all the arithmetic. Ultima_Operacao and Valor_Anterior persist between calls so
' that Enter, or an operator pressed on an empty input, repeats the previous operation. In touch
' mode Timer2 keeps copying the on-screen keyboard's value into the input box and watches the
' keyboard's Tag for a reset request.
Imports MenuPAF
Imports RenroNex
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters

Public Class Frm_Calculadora

    ''' <summary>
    ''' Operator of the last accepted operation ("x", "/", "-" or "+"). It lets Enter repeat a
    ''' multiply, divide or subtract instead of always adding. LimpaTudo blanks it.
    ''' </summary>
    Dim Ultima_Operacao As String
    ''' <summary>
    ''' Operand text of the last accepted operation, reused when an operator is pressed while the
    ''' input box is empty.
    ''' </summary>
    Dim Valor_Anterior As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Layout depends on touch mode and is set right after InitializeComponent. If the touch
        ' keyboard cannot be configured, the form shows an error and closes.
        If Not PosicionaObjetos() Then
            MontaMsgBox("Erro ao carregar Tela!", 2, [Configuracoes].Config.paf_nome)
            Me.Close()
            Exit Sub
        End If


    End Sub

    Private Sub Frm_Calculadora_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The skin assembly is registered before PageLoad runs. Any exception in this handler
            ' is swallowed and the form stays open.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If Not (PageLoad()) Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if LimpaTudo and the footer text complete without an exception. A False
    ''' result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try
            ' Estes processo devem ser limpo toda vez que iniciar a calculadora

            LimpaTudo()

            ' Carrega o Rodape
            lblRodape.Text = "  F2 - Continua  |  F5 - Imprime  |  F8 - Cancela "

            PageLoad = True

        Catch ex As Exception

        End Try

    End Function

    Private Function PosicionaObjetos() As Boolean
        PosicionaObjetos = False
        Try

            ' Touch mode enlarges the form for the on-screen keyboard and operator buttons and
            ' starts Timer2. Keyboard mode hides them and stops the timer, so typed input is not
            ' overwritten.
            If ComCLS.UsandoTouch Then
                Me.Size = New Size(648, 528)
                Timer2.Enabled = True
                ' Exits with the initial False, so the constructor aborts.
                If Not ControleTeclado1.Configura_Teclado("Valor On Line", False) Then
                    MontaMsgBox("Erro ao carregar teclado Touch!", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                ControleTeclado1.Visible = True
                btnImprimir_Touch.Visible = True
                btnContinua_Touch.Visible = True
                btnFim_Touch.Visible = True
                btnEnter_Touch.Visible = True
                btnDivide_Touch.Visible = True
                btnMultiplica_Touch.Visible = True
                btnSubtrai_Touch.Visible = True
                btnSoma_Touch.Visible = True
                Label1.Visible = True
            Else
                Me.Size = New Size(336, 448)
                Timer2.Enabled = False
                ControleTeclado1.Visible = False
                btnImprimir_Touch.Visible = False
                btnContinua_Touch.Visible = False
                btnFim_Touch.Visible = False
                btnEnter_Touch.Visible = False
                btnDivide_Touch.Visible = False
                btnMultiplica_Touch.Visible = False
                btnSubtrai_Touch.Visible = False
                btnSoma_Touch.Visible = False
                Label1.Visible = False
            End If
            Me.StartPosition = FormStartPosition.CenterScreen
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        Try
            ' Every key is forwarded, but PressionaTecla acts only on Enter and the four
            ' numeric-pad operators.
            PressionaTecla(CInt(e.KeyCode))
            ' Operator keys are suppressed so their symbol is not typed into the input box after
            ' the operation has already cleared it.
            If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Divide Then e.SuppressKeyPress = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies one operation to the total, chosen by key code. Branch order matters: Enter (13) is
    ''' first matched against the multiply, divide and subtract branches using Ultima_Operacao. It
    ''' only reaches the add branch when the last operation was "+" or none. Handled branches return
    ''' False and other keys fall through, so callers ignore the result.
    ''' </summary>
    Function PressionaTecla(ByVal TeclaAscII As Integer)

        Try

            If TeclaAscII = Keys.Multiply Or (TeclaAscII = 13 And Ultima_Operacao = "x") Then

                ' Se o Valor anterior e valor for foi limpado . Limpa a operacao
                If txtInputDado.Text = "" And CDblMister(txtTotal.Text) = 0 Then
                    Return False
                End If

                ' An empty input reuses the previous operand. For example, after "12 x 3" gives
                ' 36,00, pressing Enter again multiplies by 3 to give 108,00.
                If txtInputDado.Text = "" Then
                    txtInputDado.Text = Valor_Anterior
                End If

                AdicionaLista(Me.ListaCalculadora, FormatNumber(txtInputDado.Text, 2, , , ), "x", 1)

                Ultima_Operacao = "x"

                txtTotal.Text = FormatNumber(CDblMister(txtTotal.Text) * CDblMister(txtInputDado.Text), 2, , , )

                ' Whenever the product is zero, from a zero total or a zero operand, the total is
                ' replaced by the operand itself. This is how the first multiplication seeds the
                ' tape: 0 x 7 gives 7,00.
                If CDblMister(txtTotal.Text) = 0 Then
                    txtTotal.Text = FormatNumber(txtInputDado.Text, 2, , , )
                End If

                Valor_Anterior = txtInputDado.Text
                txtInputDado.Text = ""

                Return False

            ElseIf TeclaAscII = Keys.Divide Or (TeclaAscII = 13 And Ultima_Operacao = "/") Then

                ' Se o Valor anterior e valor for foi limpado . Limpa a operacao
                If txtInputDado.Text = "" And CDblMister(txtTotal.Text) = 0 Then
                    Return False
                End If

                If txtInputDado.Text = "" Then
                    txtInputDado.Text = Valor_Anterior
                End If

                ' A zero divisor is rejected before anything is logged, leaving the input in
                ' place.
                If CDblMister(txtInputDado.Text) = 0 Then
                    Return False
                End If

                AdicionaLista(Me.ListaCalculadora, FormatNumber(txtInputDado.Text, 2, , , ), "/", 0)

                Ultima_Operacao = "/"

                txtTotal.Text = FormatNumber(CDblMister(txtTotal.Text) / CDblMister(txtInputDado.Text), 2, , , )

                ' This seeding rule is tested on the formatted text: 0 / 4 gives "0,00", so the
                ' total becomes 4,00. It matches only when FormatNumber uses a comma decimal
                ' separator.
                If txtTotal.Text = "0,00" Then
                    txtTotal.Text = FormatNumber(CDblMister(txtInputDado.Text), 2, , , )
                End If
                Valor_Anterior = txtInputDado.Text
                txtInputDado.Text = ""
                Return False

            ElseIf TeclaAscII = Keys.Subtract Or (TeclaAscII = 13 And Ultima_Operacao = "-") Then

                ' Se o Valor anterior e valor for foi limpado . Limpa a operacao
                If txtInputDado.Text = "" And CDblMister(txtTotal.Text) = 0 Then
                    Return False
                End If

                If txtInputDado.Text = "" Then
                    txtInputDado.Text = Valor_Anterior
                End If

                ' Set even when the subtraction below is refused, so a following Enter retries a
                ' subtraction.
                Ultima_Operacao = "-"

                ' The total may not go negative. With total 10 and input 15 the result -5 is
                ' refused with a message, nothing is logged and the input is kept.
                If CDblMister(txtTotal.Text) - CDblMister(txtInputDado.Text) >= 0 Then
                    txtTotal.Text = FormatNumber(CDblMister(txtTotal.Text) - CDblMister(txtInputDado.Text), 2, , , )
                    AdicionaLista(Me.ListaCalculadora, FormatNumber(txtInputDado.Text, 2, , , ), "-", 2)
                    Valor_Anterior = txtInputDado.Text
                    txtInputDado.Text = ""
                Else
                    MsgBox("Valor superior ao do total...", MsgBoxStyle.Exclamation, "Subtrai")
                End If

                Return False

            ElseIf (TeclaAscII = Keys.Enter Or TeclaAscII = Keys.Add) Then

                ' Se o Valor anterior e valor for foi limpado . Limpa a operacao
                If txtInputDado.Text = "" And CDblMister(txtTotal.Text) = 0 Then
                    Return False
                End If

                If txtInputDado.Text = "" Then
                    txtInputDado.Text = Valor_Anterior
                End If

                ' Enter and + share this branch. Colour code 4 falls to Case Else in
                ' AdicionaLista, so additions show red like subtractions.
                AdicionaLista(Me.ListaCalculadora, FormatNumber(txtInputDado.Text, 2, , , ), "+", 4)

                Ultima_Operacao = "+"

                txtTotal.Text = FormatNumber(CDblMister(txtTotal.Text) + CDblMister(txtInputDado.Text), 2, , , )
                Valor_Anterior = txtInputDado.Text
                txtInputDado.Text = ""

                Return False

            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Resets the total, tape, pending operation and TotalCalculadora, then focuses the input box.
    ''' It runs at load, from Cancel and on the touch keyboard's reset request.
    ''' </summary>
    Private Sub LimpaTudo()
        Try
            TotalCalculadora = ""
            txtTotal.Text = ""
            txtInputDado.Text = ""
            ListaCalculadora.Items.Clear()
            Ultima_Operacao = ""
            Valor_Anterior = ""
            txtInputDado.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends a (value, operator) row coloured by code: 0 black, 1 green, 2 red, 3 navy, anything
    ''' else red. On an exception the error is shown and logged, and the result stays False.
    ''' </summary>
    Public Function AdicionaLista(ByVal Controle As ListView, ByVal Coluna1 As String, ByVal Coluna2 As String, ByVal Cor As Integer) As Boolean
        AdicionaLista = False
        Try
            Dim WLista As New ListViewItem(Coluna1)
            WLista.SubItems.Add(Coluna2)

            Select Case Cor
                Case 0
                    WLista.ForeColor = Color.Black
                Case 1
                    WLista.ForeColor = Color.Green
                Case 2
                    WLista.ForeColor = Color.Red
                Case 3
                    WLista.ForeColor = Color.Navy
                Case Else
                    WLista.ForeColor = Color.Red
            End Select
            Controle.Items.Add(WLista)

            Try
                ' Scrolling has its own handler, so a scroll failure still returns True.
                Controle.EnsureVisible(Controle.Items.Count - 1)
            Catch ex As Exception

            End Try
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function


    Private Sub Frm_Calculadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape goes through Finaliza, which confirms before discarding a non-empty tape.
            If e.KeyCode = Keys.Escape Then Finaliza() : Exit Sub

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Finaliza()
        Try
            If ListaCalculadora.Items.Count > 0 Then
                ' The prompt appears only when the tape has rows. A result of 7 keeps the form
                ' open.
                If MontaMsgBox("Encerrar a calculadora?", 4, [Configuracoes].Config.paf_nome) = 7 Then Exit Sub
            End If
            ' Leaving this way blanks TotalCalculadora, unlike the Continue actions, which copy
            ' the total into it.
            TotalCalculadora = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the tape as text: one line per row (value, a space, operator), then a separator line
    ''' and the total marked "=". The text goes to the ECF report when VerificaImprimirECF(False) is
    ''' True, otherwise to ComCLS.ImprimeCalculadora.
    ''' </summary>
    Private Sub CalculadoraPrintFRM()
        Try
            Dim ii As Integer
            Dim Texto As String
            ' Texto starts as Nothing, which VB concatenation treats as an empty string.
            For ii = 0 To ListaCalculadora.Items.Count - 1
                Texto = Texto & Formata_Texto_Fixo(ListaCalculadora.Items(ii).Text.ToString, 18, 3) & " " &
                Formata_Texto_Fixo(ListaCalculadora.Items(ii).SubItems(1).Text.ToString, 1, 1) &
                ComCLS.PulaLinhaImpressao
            Next
            Texto = Texto & "====================" & ComCLS.PulaLinhaImpressao

            Texto = Texto & Formata_Texto_Fixo(txtTotal.Text, 18, 3) & " " & Formata_Texto_Fixo("=", 1, 1) & ComCLS.PulaLinhaImpressao

            If ComCLS.VerificaImprimirECF(False) = True Then
                UsarECF.ImprimeRelatorioGerencialECF(
                    Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                    Texto,
                    "Informativos",
                    Configuracoes.Config.ConfigEstado,
                    ComCLS.comTempECF,
                    Configuracoes.Config.Config_Perifericos_Serie_ECF,
                    Configuracoes.Config.ConexaoDadosLocal,
                    Configuracoes.Config.Config_Data_Movimento_ECF,
                    Configuracoes.Config.CaixaNumero,
                    ConfigLoja,
                    Configuracoes.Config.Config_Perifericos_Numero_ECF,
                    True, ComCLS.Verifica_GECF_Remoto(), True, "")
            Else
                ComCLS.ImprimeCalculadora(Texto, "CAIXA", "c:\ms\misterchefnet\misterchefnet.ini")
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btnImprimir_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir_Touch.Click
        Try

            Call CalculadoraPrintFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnContinua_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinua_Touch.Click
        Try
            ' Hands the current total text back through TotalCalculadora before closing.
            ' btnMenuContinua does the same.
            TotalCalculadora = txtTotal.Text
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' The timer stops itself during the tick and restarts in Finally, so ticks never
            ' overlap and polling resumes even after an exception.
            Timer2.Enabled = False
            ' The Tag is cleared before LimpaTudo runs, so one reset request clears only once.
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                ControleTeclado1.Tag = ""
                LimpaTudo()
            End If
            ' In touch mode the input box mirrors the keyboard's displayed value on every tick.
            txtInputDado.Text = ControleTeclado1.ExibeValor
        Catch ex As Exception

        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Try
            Finaliza()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEnter_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter_Touch.Click
        Try
            ' 13 is the Enter code, so this repeats the last multiply, divide or subtract, or
            ' otherwise adds.
            PressionaTecla(13)
            ControleTeclado1.Tag = 2
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDivide_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide_Touch.Click
        Try
            PressionaTecla(Keys.Divide)
            ControleTeclado1.Tag = 2

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMultiplica_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiplica_Touch.Click
        Try
            PressionaTecla(Keys.Multiply)
            ControleTeclado1.Tag = 2

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSubtrai_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubtrai_Touch.Click
        Try
            PressionaTecla(Keys.Subtract)
            ControleTeclado1.Tag = 2

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSoma_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoma_Touch.Click
        Try
            PressionaTecla(Keys.Add)
            ControleTeclado1.Tag = 2
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_Calculadora_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Stops polling so the tick handler does not run while the form closes.
            Timer2.Enabled = False
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Finaliza()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuContinua.ItemClick
        Try
            TotalCalculadora = txtTotal.Text
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancela_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuCancela.ItemClick
        Try
            ' Cancel clears the tape and total but keeps the form open.
            LimpaTudo()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuImprime.ItemClick
        Try
            Call CalculadoraPrintFRM()
        Catch ex As Exception

        End Try
    End Sub


End Class
