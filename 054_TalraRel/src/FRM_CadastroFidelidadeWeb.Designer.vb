<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CadastroFidelidadeWeb
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gridOfertas As System.Windows.Forms.DataGridView
    Friend WithEvents lblPrimeiraParteMensagem As System.Windows.Forms.Label
    Friend WithEvents txtPrimeiraParteMensagem As System.Windows.Forms.TextBox
    Friend WithEvents lblSegundaParteMensagem As System.Windows.Forms.Label
    Friend WithEvents txtSegundaParteMensagem As System.Windows.Forms.TextBox
    Friend WithEvents lblTerceiraParteMensagem As System.Windows.Forms.Label
    Friend WithEvents txtTerceiraParteMensagem As System.Windows.Forms.TextBox
    Friend WithEvents lblMensagemRodape As System.Windows.Forms.Label
    Friend WithEvents txtMensagemRodape As System.Windows.Forms.TextBox
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents btnFechar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gridOfertas = New System.Windows.Forms.DataGridView
        Me.lblPrimeiraParteMensagem = New System.Windows.Forms.Label
        Me.txtPrimeiraParteMensagem = New System.Windows.Forms.TextBox
        Me.lblSegundaParteMensagem = New System.Windows.Forms.Label
        Me.txtSegundaParteMensagem = New System.Windows.Forms.TextBox
        Me.lblTerceiraParteMensagem = New System.Windows.Forms.Label
        Me.txtTerceiraParteMensagem = New System.Windows.Forms.TextBox
        Me.lblMensagemRodape = New System.Windows.Forms.Label
        Me.txtMensagemRodape = New System.Windows.Forms.TextBox
        Me.btnGravar = New System.Windows.Forms.Button
        Me.btnFechar = New System.Windows.Forms.Button
        CType(Me.gridOfertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridOfertas
        '
        Me.gridOfertas.AllowUserToAddRows = True
        Me.gridOfertas.Location = New System.Drawing.Point(12, 12)
        Me.gridOfertas.Name = "gridOfertas"
        Me.gridOfertas.RowHeadersVisible = True
        Me.gridOfertas.Size = New System.Drawing.Size(600, 220)
        Me.gridOfertas.TabIndex = 0
        '
        'lblPrimeiraParteMensagem
        '
        Me.lblPrimeiraParteMensagem.AutoSize = True
        Me.lblPrimeiraParteMensagem.Location = New System.Drawing.Point(12, 245)
        Me.lblPrimeiraParteMensagem.Name = "lblPrimeiraParteMensagem"
        Me.lblPrimeiraParteMensagem.Text = "Mensagem de saldo - 1ª parte"
        '
        'txtPrimeiraParteMensagem
        '
        Me.txtPrimeiraParteMensagem.Location = New System.Drawing.Point(180, 242)
        Me.txtPrimeiraParteMensagem.MaxLength = 255
        Me.txtPrimeiraParteMensagem.Name = "txtPrimeiraParteMensagem"
        Me.txtPrimeiraParteMensagem.Size = New System.Drawing.Size(432, 20)
        Me.txtPrimeiraParteMensagem.TabIndex = 1
        '
        'lblSegundaParteMensagem
        '
        Me.lblSegundaParteMensagem.AutoSize = True
        Me.lblSegundaParteMensagem.Location = New System.Drawing.Point(12, 275)
        Me.lblSegundaParteMensagem.Name = "lblSegundaParteMensagem"
        Me.lblSegundaParteMensagem.Text = "2ª parte"
        '
        'txtSegundaParteMensagem
        '
        Me.txtSegundaParteMensagem.Location = New System.Drawing.Point(180, 272)
        Me.txtSegundaParteMensagem.MaxLength = 255
        Me.txtSegundaParteMensagem.Name = "txtSegundaParteMensagem"
        Me.txtSegundaParteMensagem.Size = New System.Drawing.Size(432, 20)
        Me.txtSegundaParteMensagem.TabIndex = 2
        '
        'lblTerceiraParteMensagem
        '
        Me.lblTerceiraParteMensagem.AutoSize = True
        Me.lblTerceiraParteMensagem.Location = New System.Drawing.Point(12, 305)
        Me.lblTerceiraParteMensagem.Name = "lblTerceiraParteMensagem"
        Me.lblTerceiraParteMensagem.Text = "3ª parte"
        '
        'txtTerceiraParteMensagem
        '
        Me.txtTerceiraParteMensagem.Location = New System.Drawing.Point(180, 302)
        Me.txtTerceiraParteMensagem.MaxLength = 255
        Me.txtTerceiraParteMensagem.Name = "txtTerceiraParteMensagem"
        Me.txtTerceiraParteMensagem.Size = New System.Drawing.Size(432, 20)
        Me.txtTerceiraParteMensagem.TabIndex = 3
        '
        'lblMensagemRodape
        '
        Me.lblMensagemRodape.AutoSize = True
        Me.lblMensagemRodape.Location = New System.Drawing.Point(12, 335)
        Me.lblMensagemRodape.Name = "lblMensagemRodape"
        Me.lblMensagemRodape.Text = "Rodapé"
        '
        'txtMensagemRodape
        '
        Me.txtMensagemRodape.Location = New System.Drawing.Point(180, 332)
        Me.txtMensagemRodape.MaxLength = 255
        Me.txtMensagemRodape.Name = "txtMensagemRodape"
        Me.txtMensagemRodape.Size = New System.Drawing.Size(432, 20)
        Me.txtMensagemRodape.TabIndex = 4
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(406, 420)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(100, 28)
        Me.btnGravar.TabIndex = 5
        Me.btnGravar.Text = "Gravar"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(512, 420)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(100, 28)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Text = "Fechar"
        '
        'FRM_CadastroFidelidadeWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 460)
        Me.Controls.Add(Me.gridOfertas)
        Me.Controls.Add(Me.lblPrimeiraParteMensagem)
        Me.Controls.Add(Me.txtPrimeiraParteMensagem)
        Me.Controls.Add(Me.lblSegundaParteMensagem)
        Me.Controls.Add(Me.txtSegundaParteMensagem)
        Me.Controls.Add(Me.lblTerceiraParteMensagem)
        Me.Controls.Add(Me.txtTerceiraParteMensagem)
        Me.Controls.Add(Me.lblMensagemRodape)
        Me.Controls.Add(Me.txtMensagemRodape)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_CadastroFidelidadeWeb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fidelidade Web - Ofertas e Mensagem de Saldo"
        CType(Me.gridOfertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
