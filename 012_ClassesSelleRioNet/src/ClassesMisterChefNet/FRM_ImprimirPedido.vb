' Offers a print choice: each button stores its answer text in RespostaImprimir and closes the
' form, so the caller reads that field once the form has closed.
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
Public Class FRM_ImprimirPedido
    ''' <summary>
    ''' Ends up as Cancelar, Sim, Não or Parcial, and stays unset if the form is closed without a
    ''' button or Escape.
    ''' </summary>
    Public RespostaImprimir As String

    Private Sub btnCancelar_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar_Touch.Click
        RespostaImprimir = "Cancelar"
        Me.Close()
    End Sub

    Private Sub btnSim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSim_Touch.Click
        RespostaImprimir = "Sim"
        Me.Close()
    End Sub

    Private Sub btnNao_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNao_Touch.Click
        RespostaImprimir = "Não"
        Me.Close()
    End Sub

    Private Sub btnParcial_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcial_Touch.Click
        RespostaImprimir = "Parcial"
        Me.Close()
    End Sub

    Private Sub FRM_ImprimirPedido_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape reuses the cancel handler, so it gives the same Cancelar answer as that button.
        If e.KeyCode = Keys.Escape Then
            btnCancelar_Touch_Click(Nothing, Nothing)

        End If
    End Sub
End Class
End Namespace
