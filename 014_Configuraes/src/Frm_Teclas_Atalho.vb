''' <summary>
''' Form whose btnW click calls TelaCardapio and then relabels that button with produtoCodigo in
''' bold Arial 8, and whose load resets a progress bar to position zero.
''' </summary>
Public Class Frm_Teclas_Atalho

    Private Sub PbW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW.Click
        TelaCardapio(0, "Cardápio", False, False)
        ' An empty produtoCodigo after TelaCardapio returns leaves the button's caption and font
        ' as they were.
        If produtoCodigo <> "" Then
            Me.btnW.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0))
            Me.btnW.Appearance.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, System.Convert.ToByte(0))
            Me.btnW.Text = produtoCodigo
        End If
    End Sub

    Private Sub Frm_Teclas_Atalho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.progressBarControl3.Position = 0
    End Sub

End Class
