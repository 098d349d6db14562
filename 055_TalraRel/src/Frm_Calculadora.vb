''' <summary>
''' A running-total calculator form: each number typed into txtInputDado is applied to txtTotal with
''' the chosen operator and logged, value then operator, in ListaCalculadora. The keyboard handler
''' and the touch buttons all route through PressionaTecla, where the arithmetic happens.
''' Ultima_Operacao and Valor_Anterior persist between calls, so Enter repeats the last operator and
''' an empty input reuses the previous operand. The constructor lays out the controls for touch or
''' non-touch use before Load clears all state, and in touch mode Timer2 keeps copying the on-screen
''' keyboard's value into the input. The logged rows can be printed, and Continue hands the total
''' back through FuncoesDados.TotalCalculadora.
''' </summary>
Public Class Frm_Calculadora
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' PosicionaObjetos returns False if the touch keyboard cannot be configured or if any
        ' exception is raised, so the form reports the error and closes before it is ever shown.
        If (PosicionaObjetos() = False) Then
            FuncoesDados.MontaMsgBox("Erro ao carregar Tela!", 2, FuncoesDados.UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Ultima_Operacao holds "x", "/", "-", "+" or "", and Valor_Anterior holds the raw text of the
    ''' last accepted operand; LimpaTudo resets both to "".
    ''' </summary>
    Dim Ultima_Operacao As String, Valor_Anterior As String

    Private Sub Frm_Calculadora_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad swallows its own exceptions and reports failure only as False, which closes
            ' the form.
            If (PageLoad() = False) Then Close() : Exit Sub

        Catch ex As Exception

        End Try

    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try

            ' LimpaTudo also clears FuncoesDados.TotalCalculadora, so a freshly loaded calculator
            ' starts with no total handed back.
            LimpaTudo()

            PbRodape.Text = "  F2 - Continua  |  F5 - Imprime  |  F8 - Cancela "
            PageLoad = True

        Catch ex As Exception

        End Try

    End Function


    Private Function PosicionaObjetos() As Boolean

        PosicionaObjetos = False

        Try

            ' Touch mode uses the larger 648x528 layout and starts Timer2 to poll the on-screen
            ' keyboard. Otherwise the form shrinks to 336x448, the timer stays off and every
            ' touch-only control is hidden.
            If FuncoesDados.UsarCLS.UsandoTouch Then

                Me.Size = New Size(648, 528)

                Timer2.Enabled = True

                ' On failure the function exits with False before StartPosition is set, which
                ' makes the constructor close the form.
                If (ControleTeclado1.Configura_Teclado("Valor On Line") = False) Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar teclado Touch!", 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                Else
                    ControleTeclado1.Visible = True
                    Me.pbImprimir_Touch.Visible = True
                    Me.pbContinua_Touch.Visible = True
                    Me.PbFim_Touch.Visible = True
                    Me.PbEnter_Touch.Visible = True
                    Me.pbDivide_Touch.Visible = True
                    Me.pbMultiplica_Touch.Visible = True
                    Me.pbSubtrai_Touch.Visible = True
                    Me.pbSoma_Touch.Visible = True
                    Me.Label1.Visible = True

                End If

            Else

                Me.Size = New Size(336, 448)

                Timer2.Enabled = False

                ControleTeclado1.Visible = False
                Me.pbImprimir_Touch.Visible = False
                Me.pbContinua_Touch.Visible = False
                Me.PbFim_Touch.Visible = False
                Me.PbEnter_Touch.Visible = False
                Me.pbDivide_Touch.Visible = False
                Me.pbMultiplica_Touch.Visible = False
                Me.pbSubtrai_Touch.Visible = False
                Me.pbSoma_Touch.Visible = False
                Me.Label1.Visible = False

            End If

            Me.StartPosition = FormStartPosition.CenterScreen

            PosicionaObjetos = True

        Catch ex As Exception

        End Try

    End Function
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown

        Try
            PressionaTecla(e.KeyCode)
            ' After PressionaTecla has cleared the input, the operator key press is suppressed so
            ' the "+", "-", "*" or "/" character is not typed into txtInputDado.
            If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Divide Then e.SuppressKeyPress = True
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Enter (13, the same code as Keys.Enter) repeats Ultima_Operacao; when the last operation was
    ''' "+" or none, Enter falls through to the sum branch. Every path returns False. Example: total
    ''' 10,00, type 5 and press "x": the list gets "5,00 x" and the total becomes 50,00. Pressing
    ''' Enter again with an empty input reuses 5, giving 250,00.
    ''' </summary>
    Public Function PressionaTecla(ByVal TeclaAscII As Integer)

        Try

            If TeclaAscII = Keys.Multiply Or _
                    (TeclaAscII = Keys.Enter And Ultima_Operacao = "x") Then
                ' With both the input and the total empty or zero there is nothing to apply, so
                ' the key is ignored and no state changes.
                If Me.txtInputDado.Text = "" And FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) = 0.0 Then
                    Return False
                End If
                If Me.txtInputDado.Text = "" Then
                    Me.txtInputDado.Text = Valor_Anterior
                End If
                'calcula quantidade
                AdicionaLista(Me.ListaCalculadora, FormatNumber(Me.txtInputDado.Text, 2), "x", 1)

                Ultima_Operacao = "x"
                Me.txtTotal.Text = FormatNumber(FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) * _
                FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text), 2)
                ' A zero product seeds the total with the input. Example: total empty, type 4,
                ' press "x": 0*4 = 0, so the total becomes 4,00. A multiplication by 0 likewise
                ' leaves the input, 0,00, as the total.
                If FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) = 0.0 Then Me.txtTotal.Text = FormatNumber(Me.txtInputDado.Text, 2)

                Valor_Anterior = Me.txtInputDado.Text
                Me.txtInputDado.Text = ""

                Return False

            ElseIf TeclaAscII = Keys.Divide Or _
                    (TeclaAscII = Keys.Enter And Ultima_Operacao = "/") Then
                'calcula divisão
                If Me.txtInputDado.Text = "" And FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) = 0 Then
                    Return False
                End If
                If Me.txtInputDado.Text = "" Then
                    Me.txtInputDado.Text = Valor_Anterior
                End If
                ' A zero divisor is rejected before anything is logged; the input stays in place
                ' and Ultima_Operacao keeps its old value.
                If FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text) = 0.0 Then
                    Return False
                End If
                AdicionaLista(Me.ListaCalculadora, FormatNumber(Me.txtInputDado.Text, 2), "/", 0)
                Ultima_Operacao = "/"
                Me.txtTotal.Text = FormatNumber(FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) / _
                    FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text), 2)

                ' This compares against the formatted text "0,00", so it relies on a comma decimal
                ' separator. Example: total empty, type 8, press "/": 0/8 formats as "0,00", so
                ' the total becomes 8,00.
                If Me.txtTotal.Text = "0,00" Then Me.txtTotal.Text = FormatNumber(FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text), 2)
                Valor_Anterior = Me.txtInputDado.Text
                Me.txtInputDado.Text = ""
                Return False

            ElseIf TeclaAscII = Keys.Subtract Or _
                    (TeclaAscII = Keys.Enter And Ultima_Operacao = "-") Then
                'calcula diferença
                If Me.txtInputDado.Text = "" And FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) = 0 Then
                    Return False
                End If
                If Me.txtInputDado.Text = "" Then
                    Me.txtInputDado.Text = Valor_Anterior
                End If
                ' This is set before the range check, so even a refused subtraction makes the next
                ' Enter repeat "-".
                Ultima_Operacao = "-"
                ' The total may not go below zero. Example: total 3,00 and input 5 gives -2, so a
                ' warning is shown, nothing is logged and the input is kept for correction.
                If FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) - FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text) >= 0.0 Then
                    Me.txtTotal.Text = FormatNumber(FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) - FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text), 2)


                    AdicionaLista(Me.ListaCalculadora, FormatNumber(Me.txtInputDado.Text, 2), "-", 2)

                    Valor_Anterior = Me.txtInputDado.Text
                    Me.txtInputDado.Text = ""
                    Return False
                Else
                    MsgBox("Valor superior ao do total...", 48, "Subtrai")
                End If
                Return False

            ElseIf TeclaAscII = 13 Or TeclaAscII = Keys.Add Then
                'calcula soma
                If Me.txtInputDado.Text = "" And FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) = 0 Then
                    Return False
                End If
                If Me.txtInputDado.Text = "" Then
                    Me.txtInputDado.Text = Valor_Anterior
                End If
                ' Colour codes used by the branches: "x" is logged green (1), "/" black (0), "-"
                ' red (2), and "+" passes 4, which falls to Case Else and is also red.
                AdicionaLista(Me.ListaCalculadora, FormatNumber(Me.txtInputDado.Text, 2), "+", 4)
                Ultima_Operacao = "+"
                Me.txtTotal.Text = FormatNumber(FuncoesDados.UsarCLS.CDblMister(Me.txtTotal.Text) + FuncoesDados.UsarCLS.CDblMister(Me.txtInputDado.Text), 2)
                Valor_Anterior = Me.txtInputDado.Text
                Me.txtInputDado.Text = ""
                Return False

            End If

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' LimpaTudo is the full reset shared by Load, the cancel menu and the touch keyboard's "Limpa
    ''' Tudo" tag. It empties the totals, the list and both state fields, then returns focus to the
    ''' input.
    ''' </summary>
    Private Sub LimpaTudo()

        Try
            FuncoesDados.TotalCalculadora = ""
            Me.txtTotal.Text = ""
            Me.txtInputDado.Text = ""
            Me.ListaCalculadora.Items.Clear()
            Ultima_Operacao = ""
            Valor_Anterior = ""
            Me.txtInputDado.Focus()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' AdicionaLista builds a two-column row, the value then the operator, coloured by Cor. On an
    ''' exception it reports through MontaMsgErro, records it through MontaInsertErro and returns
    ''' False; the callers in PressionaTecla ignore that result.
    ''' </summary>
    Public Function AdicionaLista(ByVal Controle As ListView, ByVal Coluna1 As String, ByVal Coluna2 As String, ByVal Cor As Integer) As Boolean
        '0 -  Preto
        '1 - Verde
        '2 - vermelho
        '3 - azul


        AdicionaLista = False
        Try

            Dim lvi As New ListViewItem(Coluna1)

            lvi.SubItems.Add(Coluna2)

            Select Case Cor

                Case 0

                    lvi.ForeColor = Color.Black

                Case 1

                    lvi.ForeColor = Color.Green

                Case 2

                    lvi.ForeColor = Color.Red

                Case 3

                    lvi.ForeColor = Color.Navy

                Case Else

                    lvi.ForeColor = Color.Red

            End Select

            Controle.Items.Add(lvi)

            AdicionaLista = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub Frm_Calculadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' 27 is the Escape key code.
            If e.KeyCode = 27 Then

                Finaliza()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Finaliza()
        Try
            ' Confirmation is asked only when something has been logged; a reply of 7, the No code
            ' of the standard message-box results, keeps the form open.
            If (ListaCalculadora.Items.Count > 0) AndAlso (CDbl(FuncoesDados.MontaMsgBox("Encerrar a calculadora?", 4, FuncoesDados.UsarCLS.paf_nome))) = 7 Then Exit Sub
            ' Leaving through Finaliza clears the handed-back total, unlike Continue, which stores
            ' it.
            FuncoesDados.TotalCalculadora = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancela.Click
        Try
            LimpaTudo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuContinua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            ' The total is handed back exactly as displayed: two decimals, or "" if nothing was
            ' entered.
            FuncoesDados.TotalCalculadora = Me.txtTotal.Text
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            CalculadoraPrintFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CalculadoraPrintFRM()

        Try

            Dim strImprime As String
            Dim y As Integer
            ' strImprime starts as Nothing, which VB string concatenation treats as empty. Each
            ' logged row becomes its value in an 18-wide field (mode 3 of Formata_Texto_Fixo), a
            ' space and its one-character operator, and then a line break.
            For y = 0 To Me.ListaCalculadora.Items.Count - 1
                strImprime = strImprime + FuncoesDados.UsarCLS.Formata_Texto_Fixo(Me.ListaCalculadora.Items(y).Text.ToString, 18, 3) + " " + FuncoesDados.UsarCLS.Formata_Texto_Fixo(Me.ListaCalculadora.Items(y).SubItems(1).Text.ToString, 1, 1) + FuncoesDados.UsarCLS.PulaLinhaImpressao
            Next

            ' A separator line follows, and then the total in the same layout, with "=" in the
            ' operator column.
            strImprime = strImprime + "====================" + FuncoesDados.UsarCLS.PulaLinhaImpressao
            strImprime = strImprime + FuncoesDados.UsarCLS.Formata_Texto_Fixo(Me.txtTotal.Text, 18, 3) + " " + FuncoesDados.UsarCLS.Formata_Texto_Fixo("=", 1, 1) + FuncoesDados.UsarCLS.PulaLinhaImpressao

            ' The report goes either to the ECF as a gerencial report or to ImprimeCalculadora
            ' with the fixed ini path.
            If FuncoesDados.UsarCLS.VerificaImprimirECF = True Then
                FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, strImprime, "GERAL", FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.ConexaoDadosLocal, FuncoesDados.UsarCLS.Config_Data_Movimento_ECF, FuncoesDados.UsarCLS.CaixaNumero, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF, True)
            Else
                FuncoesDados.UsarCLS.ImprimeCalculadora(strImprime, "CAIXA", "c:\ms\sellerionet\sellerionet.ini")
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Finaliza()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub pbImprimir_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbImprimir_Touch.Click
        Try
            CalculadoraPrintFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbContinua_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbContinua_Touch.Click
        Try
            FuncoesDados.TotalCalculadora = Me.txtTotal.Text
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' The timer is stopped while its body runs and restarted in Finally, so ticks do not
            ' pile up and polling resumes even after an error.
            Timer2.Enabled = False
            If ControleTeclado1.Tag = "Limpa Tudo" Then ControleTeclado1.Tag = "" : LimpaTudo()
            ' On each tick the keyboard's value overwrites txtInputDado, so in touch mode the
            ' input always mirrors ControleTeclado1.
            Me.txtInputDado.Text = ControleTeclado1.ExibeValor
        Catch ex As Exception

        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            Finaliza()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbEnter_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbEnter_Touch.Click
        Try
            ' The touch Enter button passes 13 directly, following the same repeat-last-operation
            ' rule as the Enter key.
            PressionaTecla(13)
            ControleTeclado1.Tag = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbDivide_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDivide_Touch.Click
        Try
            PressionaTecla(Keys.Divide)
            ControleTeclado1.Tag = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbMultiplica_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMultiplica_Touch.Click
        Try
            PressionaTecla(Keys.Multiply)
            ControleTeclado1.Tag = 2
        Catch ex As Exception

        End Try

    End Sub

    Private Sub pbSubtrai_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSubtrai_Touch.Click
        Try
            PressionaTecla(Keys.Subtract)
            ControleTeclado1.Tag = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbSoma_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSoma_Touch.Click
        Try
            PressionaTecla(Keys.Add)
            ControleTeclado1.Tag = 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_Calculadora_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            ' Stopping Timer2 keeps it from polling the keyboard and writing to the input while
            ' the form is closing.
            Timer2.Enabled = False
        Catch ex As Exception

        End Try

    End Sub

End Class
