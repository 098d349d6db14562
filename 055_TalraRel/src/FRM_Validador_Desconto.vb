''' <summary>
''' Collects a discount validation code from the user and hands it back through the shared
''' UsarCLS.ValidadorDesconto. On load, EmBranco is applied to that shared value and to the text
''' box. Pressing Enter in the box or the finish button runs FinalizaValida, which rejects empty
''' input, stores the text and closes the form. Escape and the exit buttons close the form without
''' storing anything. In touch mode, a QWERTY keyboard routine fills the box.
''' </summary>
Public Class FRM_Validador_Desconto

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If FrmLoad returns False, the form closes before use; any exception raised here is
            ' swallowed silently.
            If FrmLoad() = False Then Me.Close() : Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            UsarCLS.EmBranco(UsarCLS.ValidadorDesconto)
            EmBranco(txtValidador)

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' e.Handled stays False, so the key event is not marked as consumed after the close.
            If e.KeyCode = Keys.Escape Then FrmClose() : e.Handled = False : Exit Sub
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

    Private Sub txtMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValidador.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then FinalizaValida() : e.Handled = False : Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Function FinalizaValida() As Boolean
        FinalizaValida = False
        Try
            ' On failure, ValidadorDesconto is left untouched and the form stays open, so the user
            ' can retry.
            If ValidaCampos() = False Then FinalizaValida = False : Exit Function

            ' The value is stored before Close, so a caller reading ValidadorDesconto after the
            ' form closes gets the confirmed text.
            UsarCLS.ValidadorDesconto = txtValidador.Text

            Me.Close()

            FinalizaValida = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ValidaCampos() As Boolean
        ValidaCampos = False

        Try
            ' Because of Trim, input made only of spaces counts as empty; the box is then passed
            ' to LimpaeFoco and no value is stored.
            If Trim(txtValidador.Text) = "" Then MsgBox("Coloque um código de validação !", vbExclamation, UsarCLS.paf_nome) : LimpaeFoco(txtValidador, False) : Exit Function

            ValidaCampos = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtMotivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValidador.Click
        Try
            ' The Finally block re-enables sbtTeclado whether or not the keyboard routine throws.
            sbtTeclado.Enabled = False

            If UsarCLS.UsandoTouch = True Then TecladoQwerty(txtValidador)
        Catch
        Finally
            sbtTeclado.Enabled = True
        End Try
    End Sub

    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False
        Dim ex As Exception
        Try
            ' When TecladoQwertyFuncao returns False, the box keeps its old text; on success, the
            ' text is taken from VariavelInputPadrao. Objeto is typed Object, so .Text is resolved
            ' at run time.
            If TecladoQwertyFuncao("Digite o texto") = False Then TecladoQwerty = False : Exit Function

            Objeto.Text = VariavelInputPadrao
            TecladoQwerty = True
        Catch ex
        End Try
    End Function

    Private Sub FRM_Desconto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Paint runs on every repaint, so in touch mode focus moves back to sbtTeclado each
            ' time the form redraws.
            If UsarCLS.UsandoTouch = True Then sbtTeclado.Focus()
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
            ' Unlike a click on the box, this button opens the keyboard whether or not UsandoTouch
            ' is set.
            TecladoQwerty(txtValidador)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click
        Try
            FinalizaValida()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sbtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

End Class
