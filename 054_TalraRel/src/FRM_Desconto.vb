' Dialog that collects a discount on the current bill, either as a percentage or as an amount in
' reais, plus a mandatory reason. The two value fields are kept in step: a percentage is turned
' into an amount using the bill total shown in txtValorConta, and an amount entered on the touch
' keypad is turned back into a percentage. In touch mode, CampoFocus records which field (1
' percentage, 2 amount, 3 reason) the on-screen keyboard button should fill. On confirmation, the
' validated amount and reason are written to ComCLS.DescontoNormal and ComCLS.ExpliqueDesconto and
' the form closes. Closing any other way writes neither value, and ComCLS.ValorDesconto is zeroed
' at every load.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.LookAndFeel
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Desconto

    ''' <summary>
    ''' Field the keyboard button targets: 1 percentage, 2 amount, 3 reason. It is assigned numbers
    ''' and compared with numbers in sbtTeclado_Click.
    ''' </summary>
    Dim CampoFocus As String

    Sub New()
        ' Essa chamada é requerida pelo Windows Form Designer.
        InitializeComponent()

        ' Layout is chosen before the form is shown. FrmLayout returns False only if setting the
        ' size or button visibility threw.
        If Not FrmLayout() Then
            MsgBox("Erro ao carregar o formulário !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' If skin registration throws, the Catch skips FrmLoad entirely and the fields keep
            ' their designer values.
            SkinManager.Default.RegisterAssembly(GetType(TaldaviaMisterChefSkindefault).Assembly)
            If Not FrmLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            'Nada
        End Try
    End Sub

    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            ' Clears any earlier discount in the shared ComCLS state and starts both fields at
            ' zero. Setting txtPorcentagem also fires its TextChanged, which recomputes txtReais.
            ComCLS.ValorDesconto = 0
            txtPorcentagem.Text = FormataPreco(0)
            txtReais.Text = FormataPreco(0)
            ' The keyboard button starts on the percentage field.
            CampoFocus = 1
            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function FrmLayout() As Boolean

        FrmLayout = False

        Try

            If ComCLS.UsandoTouch Then

                ' Touch mode shows the keypad, OK and exit buttons at height 264. The
                ' keyboard-only layout hides them and uses height 184.
                Me.Size = New Size(776, 264)
                sbtTeclado.Visible = True
                sbtOk.Visible = True
                sbtFim.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen
                FrmLayout = True
            Else
                Me.Size = New Size(776, 232 - 48)
                sbtTeclado.Visible = False
                sbtOk.Visible = False
                sbtFim.Visible = False
                Me.StartPosition = FormStartPosition.CenterScreen
                FrmLayout = True
            End If

        Catch ex As Exception
            'Nada
        End Try

    End Function

 
    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub FrmClose()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMotivo.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                ' Pressing Enter in the reason box is the keyboard way to confirm, the same as
                ' sbtOk.
                Finaliza()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Function Finaliza() As Boolean

        Finaliza = False

        Try

            ' ValidaCampos shows its own message and moves focus to the offending field, so
            ' nothing is stored when it fails.
            If Not ValidaCampos() Then
                Finaliza = False
                Exit Function
            End If

            ' Only the amount is saved. The percentage just helps compute it.
            ComCLS.DescontoNormal = CDec(txtReais.Text)
            ComCLS.ExpliqueDesconto = txtMotivo.Text

            Me.Close()

            Finaliza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub RealDesconto()

        Try

            Dim Calculo As Decimal

            Calculo = 0

            ' Amount = bill × percentage / 100, rounded to two places. For example, a bill of
            ' 80.00 at 12.5 gives 10.00. An empty caption gives 0.
            If txtValorConta.Caption.Length > 0 Then
                Calculo = FuncoesDados.C_decCampo(txtValorConta.Caption) * (FuncoesDados.C_decCampo(txtPorcentagem.Text) / 100)
            End If

            txtReais.Text = ComCLS.FormataCasasDecimais(Calculo.ToString, 2)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PorcentoDesconto()

        Try

            Dim Calculo As Decimal

            Calculo = 0

            ' Percentage = amount × 100 / bill, so 10.00 on 80.00 gives 12.50. With a zero bill
            ' the Decimal division throws, and the empty Catch leaves both fields as they were.
            Calculo = (FuncoesDados.C_decCampo(txtReais.Text) * 100) / FuncoesDados.C_decCampo(txtValorConta.Caption)

            ' Writing txtPorcentagem fires its TextChanged, which recomputes txtReais from the
            ' rounded percentage, so the typed amount is put back afterwards.
            Dim ValorDigitado As String = txtReais.Text
            txtPorcentagem.Text = ComCLS.FormataCasasDecimais(Calculo.ToString, 2)
            txtReais.Text = ValorDigitado

        Catch ex As Exception

        End Try
    End Sub


    Private Function ValidaCampos() As Boolean

        ValidaCampos = False

        Try

            ' A zero or negative amount is rejected first, and focus goes to the percentage field.
            If CDbl2(txtReais.Text) <= 0 Then
                MsgBox("Coloque um valor para o desconto !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPorcentagem, False)
                Exit Function
            End If

            ' When the INI key Caixa/Desconto Total is "1", a discount equal to the whole bill
            ' passes (100.00 on 100.00). Any other value requires the discount to be strictly less
            ' than the bill.
            If ClasseFuncoesGerais.CampoLeINI("Caixa", "Desconto Total", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then

                If CDbl2(txtReais.Text) > CDbl2(txtValorConta.Caption) Then
                    MsgBox("Valor do desconto inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtReais, False)
                    Exit Function
                End If

            Else
                If CDbl2(txtReais.Text) >= CDbl2(txtValorConta.Caption) Then
                    MsgBox("Valor do desconto inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtReais, False)
                    Exit Function
                End If
            End If

            ' A reason made only of spaces counts as empty.
            If Trim(txtMotivo.Text) = "" Then
                MsgBox("Coloque um motivo para esse desconto !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtMotivo, False)
                Exit Function
            End If

            ValidaCampos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

   
    Private Sub txtPorcentagem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorcentagem.Click

        Try

            CampoFocus = 1
            ' The keyboard button is disabled while the click is handled and re-enabled in
            ' Finally, even on the early exit in non-touch mode.
            sbtTeclado.Enabled = False

            If Not ComCLS.UsandoTouch Then
                Exit Sub
            End If

            ' Once the keypad fills the percentage, the amount is recomputed and focus jumps to
            ' the reason.
            If FrmTeclado(txtPorcentagem, "Valor (%)") Then
                RealDesconto()
                CampoFocus = 3
                LimpaeFoco(txtMotivo, False)
            End If

        Catch ex As Exception

        Finally
            sbtTeclado.Enabled = True
        End Try

    End Sub

    Private Sub txtReais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReais.Click

        Try

            CampoFocus = 2
            sbtTeclado.Enabled = False

            If Not ComCLS.UsandoTouch Then
                Exit Sub
            End If

            ' Here an amount entered on the keypad drives the percentage instead. PorcentoDesconto
            ' restores the typed amount after the TextChanged chain has run.
            If FrmTeclado(txtReais, "Valor (R$)") Then
                PorcentoDesconto()
                CampoFocus = 3
                LimpaeFoco(txtMotivo, False)
            End If

        Catch ex As Exception

        Finally
            sbtTeclado.Enabled = True
        End Try

    End Sub

    Private Sub txtMotivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMotivo.Click

        Try

            CampoFocus = 3
            sbtTeclado.Enabled = False

            If ComCLS.UsandoTouch Then
                Call TecladoQwerty(txtMotivo)
                Exit Sub
            End If

        Catch ex As Exception

        Finally
            sbtTeclado.Enabled = True
        End Try

    End Sub

    Private Function FrmTeclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean

        FrmTeclado = False

        Try

            ' TelaTecladoInputPadrao shows the numeric keypad and leaves the entry in
            ' VariavelInputPadrao. Cancelling returns False and the target keeps its old text.
            ' Objeto is late-bound, so any control with a Text property can be filled.
            If Not TelaTecladoInputPadrao(TextoLabel, "Valor", False) Then
                FrmTeclado = False
                Exit Function
            End If
            Objeto.Text = VariavelInputPadrao
            FrmTeclado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean

        TecladoQwerty = False

        Try

            ' Same pattern as FrmTeclado, but it uses the full text keyboard for the reason.
            If Not TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                Exit Function
            End If
            Objeto.Text = VariavelInputPadrao
            TecladoQwerty = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FRM_Desconto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            If ComCLS.UsandoTouch Then
                ' In touch mode, every repaint moves focus back to the keyboard button.
                LimpaeFoco(sbtTeclado, False)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sbtTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTeclado.Click

        Try

            sbtTeclado.Enabled = False

            ' Repeats the click handler of whichever field CampoFocus names. Exit Sub inside the
            ' Try still runs Finally, so the button is re-enabled on every path.
            Select Case CampoFocus

                Case 1

                    If FrmTeclado(txtPorcentagem, "Valor (%)") Then
                        RealDesconto()
                        CampoFocus = 3
                        LimpaeFoco(txtMotivo, False)
                        Exit Sub
                    End If

                Case 2

                    If FrmTeclado(txtReais, "Valor (R$)") Then
                        PorcentoDesconto()
                        CampoFocus = 3
                        LimpaeFoco(txtMotivo, False)
                        Exit Sub
                    End If

                Case 3

                    Call TecladoQwerty(txtMotivo)
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sbtTeclado.Enabled = True
        End Try

    End Sub

    Private Sub sbtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFim.Click
        ' The button stays disabled during the call so repeated taps are not processed.
        sbtFim.Enabled = False
        Try
            FrmClose()
        Catch ex As Exception
        Finally
            sbtFim.Enabled = True
        End Try
    End Sub

    Private Sub sbtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtOk.Click
        ' Disabled while Finaliza runs, so a second tap cannot store the discount twice.
        sbtOk.Enabled = False
        Try
            Finaliza()
        Catch ex As Exception
        Finally
            sbtOk.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the amount tied to the percentage on every edit, including typing. txtReais has no
    ''' TextChanged handler here, so a typed amount updates the percentage only through the keypad
    ''' path.
    ''' </summary>
    Private Sub txtPorcentagem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentagem.TextChanged
        Try
            ' Runs on every edit of the percentage, including the one made by PorcentoDesconto,
            ' which then puts the typed amount back.
            RealDesconto()
        Catch ex As Exception

        End Try
    End Sub
End Class
