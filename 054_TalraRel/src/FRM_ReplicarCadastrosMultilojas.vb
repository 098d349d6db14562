''' <summary>
''' Dialog whose three buttons each store a fixed answer string in RespostaReplicar and close the
''' form, so callers read that field afterwards; closing any other way leaves it unchanged,
''' initially Nothing.
''' </summary>
Public Class FRM_ReplicarCadastrosMultilojas

    Public RespostaReplicar As String

    Private Sub btnTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodas.Click
        RespostaReplicar = "Todas"
        Me.Close()
    End Sub

    Private Sub btnParcial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcial.Click
        RespostaReplicar = "Parcial"
        Me.Close()
    End Sub

    Private Sub btnNao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNao.Click
        RespostaReplicar = "Não"
        Me.Close()
    End Sub
End Class
