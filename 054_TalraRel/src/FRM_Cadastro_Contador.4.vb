' On leaving the phone or fax box, its text is reformatted with FormataString and the "####-####"
' mask.
Partial Public Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtTelefone_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefone.Leave
        ' Text over 8 characters, like "1234-5678" (9), loses its hyphens first, becoming
        ' "12345678".
        If txtTelefone.TextLength > 8 Then
            txtTelefone.Text = Replace(txtTelefone.Text, "-", "")
        End If
        txtTelefone.Text = FormataString("####-####", txtTelefone.Text)
    End Sub

    Private Sub txtFax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.Leave
        ' Same hyphen stripping as the phone field.
        If txtFax.TextLength > 8 Then
            txtFax.Text = Replace(txtFax.Text, "-", "")
        End If
        txtFax.Text = FormataString("####-####", txtFax.Text)
    End Sub
End Class
