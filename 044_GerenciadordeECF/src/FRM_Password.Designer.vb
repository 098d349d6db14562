<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Password
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtOperador As System.Windows.Forms.TextBox
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtOperador = New System.Windows.Forms.TextBox
        Me.txtSenha = New System.Windows.Forms.TextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.txtOperador.Location = New System.Drawing.Point(12, 12)
        Me.txtOperador.Size = New System.Drawing.Size(200, 20)
        Me.txtSenha.Location = New System.Drawing.Point(12, 40)
        Me.txtSenha.Size = New System.Drawing.Size(200, 20)
        Me.txtSenha.UseSystemPasswordChar = True
        Me.btnOk.Location = New System.Drawing.Point(12, 70)
        Me.btnOk.Text = "OK"
        Me.btnCancelar.Location = New System.Drawing.Point(120, 70)
        Me.btnCancelar.Text = "Cancelar"
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(224, 105)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtOperador, Me.txtSenha, Me.btnOk, Me.btnCancelar})
        Me.Name = "FRM_Password"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Senha"
        Me.ResumeLayout(False)
    End Sub

End Class
