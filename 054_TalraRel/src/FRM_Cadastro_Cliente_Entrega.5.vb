' Adds key handling to the football-team name box: F2 passes it to TelaEscolheItem with the
' "TimesFutebol" key, Backspace passes it to LimpaeFoco.
Partial Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtNomeTimeFutebol_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeTimeFutebol.KeyDown
        If e.KeyCode = Keys.F2 Then

            Call TelaEscolheItem("TimesFutebol", txtNomeTimeFutebol, "", True, "", "")
            ' Setting Handled to False lets the F2 key press keep its normal processing after the
            ' call returns.
            e.Handled = False

        ElseIf e.KeyCode = Keys.Back Then

            Call LimpaeFoco(txtNomeTimeFutebol, True)

        End If
    End Sub

End Class
