' Collects a discount on the bill total shown in txtValorConta, entered either as a percentage or
' as a currency amount, keeps the two fields in step and requires a reason before accepting. On
' confirmation the amount text and the reason go to UsarCLS.DescontoObtido and
' UsarCLS.ExpliqueDesconto and the form closes; Escape or the exit buttons close it without
' writing them. The layout is fixed in the constructor from UsarCLS.UsandoTouch. In touch mode,
' clicks on the fields and the keyboard button open pop-up keypads, and CampoFocus decides which
' field the keyboard button fills.
#Region "IMPORT"
Imports System
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
#End Region

#Region "FrmDesconto"


Public Class FRM_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "INICIALIZAÇÃO DO FORMULÁRIO"

    ''' <summary>
    ''' Holds 1 for percentage, 2 for amount or 3 for reason. It starts at 1 on load, each field's
    ''' click sets its own number, and a confirmed numeric entry moves it to 3 so the next keyboard
    ''' press goes to the reason.
    ''' </summary>
    Private CampoFocus As String

#End Region

#Region "MÉTODOS CONSTRUTORES"

    Public Sub New()
        MyBase.New()

    ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If FrmLayout() = False Then
            ' FrmLayout returns False only when setting the size or button visibility throws, so
            ' the form is closed from inside its own constructor.
            MsgBox("Erro ao carregar o formulário !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
  End Sub

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Errors inside FrmLoad are shown there and reported as False, which closes the form.
            If Not FrmLoad() Then Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            UsarCLS.ValorDesconto = 0
            ' Setting txtPorcentagem raises its TextChanged handler, which recomputes txtReais
            ' from the total. The next line then sets txtReais to zero explicitly.
            txtPorcentagem.Text = FormataPreco(0)
            txtReais.Text = FormataPreco(0)

            CampoFocus = 1

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both branches centre the form and return True. Touch mode uses height 264 so the keyboard,
    ''' finish and exit buttons fit; otherwise the height is 184 and those buttons are hidden.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try
            If Not UsarCLS.UsandoTouch Then
                Me.Size = New Size(776, 184)
                Me.sbtTeclado.Visible = False
                Me.sbtFinaliza.Visible = False
                Me.sbtFim.Visible = False
                Me.StartPosition = FormStartPosition.CenterScreen
                FrmLayout = True
            Else
                Me.Size = New Size(776, 264)
                Me.sbtTeclado.Visible = True
                Me.sbtFinaliza.Visible = True
                Me.sbtFim.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen
                FrmLayout = True
            End If

        Catch ex As Exception

        End Try
    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Escape closes without calling Finaliza, so DescontoObtido and ExpliqueDesconto keep
            ' whatever values they held before.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

            ' Enter in the reason field confirms the discount, the same as the finish button.
            If e.KeyCode = Keys.Enter Then
                Finaliza()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function Finaliza() As Boolean
        Finaliza = False
        Try

            If ValidaCampos() = False Then
                Finaliza = False
                Exit Function
            Else
                ' The stored discount is the amount text as shown, never the percentage, so
                ' whichever field was typed into, the derived amount is what is kept.
                UsarCLS.DescontoObtido = txtReais.Text
                UsarCLS.ExpliqueDesconto = txtMotivo.Text
                Me.Close()
                Finaliza = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The amount must be above zero and the reason non-blank after trimming. Each failure shows a
    ''' message, calls LimpaeFoco on the offending field and returns False.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ValidaCampos = False
        Try

            If CDbl2(txtReais.Text) <= 0 Then
                MsgBox("Coloque um valor para o desconto !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtPorcentagem, False)
                Exit Function
            ElseIf UsarCLS.CampoLeINI("Caixa", "Desconto Total", "0", UsarCLS.arqConfig) = "1" Then
                If CDbl2(txtReais.Text) > CDbl2(txtValorConta.Text) Then
                    MsgBox("Valor do desconto inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    LimpaeFoco(txtReais, False)
                    Exit Function
                End If
            ElseIf CDbl2(txtReais.Text) >= CDbl2(txtValorConta.Text) Then
                MsgBox("Valor do desconto inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtReais, False)
                Exit Function
            End If

            If VB.Trim(txtMotivo.Text) = "" Then
                MsgBox("Coloque um motivo para esse desconto !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtMotivo, False)
                Exit Function
            End If

            ValidaCampos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtPorcentagem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorcentagem.TextChanged
        Try
            RealDesconto()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RealDesconto()
        Try
            ' Amount = total × percentage / 100, rounded to two decimals. For example, 10% of
            ' 45,50 gives 4,55. Any conversion error is swallowed and txtReais keeps its previous
            ' text.
            txtReais.Text = FormatNumber(CDbl2(txtValorConta.Text) * (CDbl2(txtPorcentagem.Text) / 100), 2)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PorcentoDesconto()
        Try
            ' Percentage = amount × 100 / total. For example, 10,00 on 30,00 gives 33,33. Setting
            ' txtPorcentagem raises its TextChanged handler, which then recomputes txtReais from
            ' the rounded percentage, so the typed amount is put back afterwards. Any error here
            ' is swallowed and the field keeps its old text.
            Dim ValorDigitado As String = txtReais.Text
            txtPorcentagem.Text = FormatNumber((CDbl2(txtReais.Text) * 100) / CDbl2(txtValorConta.Text), 2)
            txtReais.Text = ValorDigitado

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPorcentagem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorcentagem.Click
        Try
            CampoFocus = 1
            ' The keyboard button is disabled while the keypad is open, and Finally re-enables it
            ' even if an error occurs.
            sbtTeclado.Enabled = False
            If UsarCLS.UsandoTouch Then
                If FrmTeclado(txtPorcentagem, "Valor (%)") Then
                    ' After a confirmed percentage, the amount is recomputed and the flow moves on
                    ' to the reason field. A cancelled keypad leaves both fields and CampoFocus at
                    ' 1.
                    RealDesconto()
                    CampoFocus = 3
                    LimpaeFoco(txtMotivo, False)
                End If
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
            If UsarCLS.UsandoTouch Then
                If FrmTeclado(txtReais, "Valor (R$)") Then
                    ' Here the direction is reversed: the typed amount is kept and the percentage
                    ' is derived from it.
                    PorcentoDesconto()
                    CampoFocus = 3
                    LimpaeFoco(txtMotivo, False)
                End If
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
            If UsarCLS.UsandoTouch Then
                TecladoQwerty(txtMotivo)
            End If
        Catch ex As Exception

        Finally
            sbtTeclado.Enabled = True
        End Try
    End Sub

    Private Function FrmTeclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean
        FrmTeclado = False
        Try

            ' The keypad's confirmed text comes back through the shared VariavelInputPadrao. On
            ' cancel, the target control is left untouched and the function returns False.
            If TelaTecladoInputPadrao(TextoLabel, "Valor", False) = False Then
                FrmTeclado = False
                Exit Function
            End If

            ' Objeto is typed as Object, so .Text is resolved late, at run time.
            Objeto.Text = VariavelInputPadrao

            FrmTeclado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False
        Try

            ' Works like FrmTeclado but with the text keyboard. Callers ignore the result, so a
            ' cancel simply leaves the reason as it was.
            If TecladoQwertyFuncao("Digite o texto") = False Then
                TecladoQwerty = False
                Exit Function
            End If

            Objeto.Text = VariavelInputPadrao

            TecladoQwerty = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FRM_Desconto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If UsarCLS.UsandoTouch Then
                ' Runs on every repaint in touch mode, not only on the first display.
                LimpaeFoco(sbtTeclado, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sbtTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTeclado.Click
        Try
            ' Repeats the same steps as the field click handlers for the field named by
            ' CampoFocus. A value outside 1 to 3 does nothing.
            Select Case CampoFocus

                Case 1

                    If FrmTeclado(txtPorcentagem, "Valor (%)") Then
                        RealDesconto()
                        CampoFocus = 3
                        LimpaeFoco(txtMotivo, False)
                    End If

                Case 2

                    If FrmTeclado(txtReais, "Valor (R$)") Then
                        PorcentoDesconto()
                        CampoFocus = 3
                        LimpaeFoco(txtMotivo, False)
                    End If

                Case 3

                    TecladoQwerty(txtMotivo)

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click
        Try
            ' Goes through the same validation as Enter in the reason field, and the form stays
            ' open when it fails.
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sbtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub


#End Region
End Class
#End Region
