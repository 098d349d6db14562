<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Produto_Inserir_Mix
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As System.Windows.Forms.TextBox
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents btnInserir As System.Windows.Forms.Button
    Friend WithEvents btnFechar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New System.Windows.Forms.TextBox
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.btnInserir = New System.Windows.Forms.Button
        Me.btnFechar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.AutoSize = True
        Me.lblCodigoProduto.Location = New System.Drawing.Point(12, 9)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Text = "Código do Produto"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Location = New System.Drawing.Point(12, 25)
        Me.txtCodigoProduto.MaxLength = 14
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoProduto.TabIndex = 0
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeProduto.Location = New System.Drawing.Point(140, 28)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(260, 17)
        '
        'btnInserir
        '
        Me.btnInserir.Location = New System.Drawing.Point(174, 58)
        Me.btnInserir.Name = "btnInserir"
        Me.btnInserir.Size = New System.Drawing.Size(110, 28)
        Me.btnInserir.TabIndex = 1
        Me.btnInserir.Text = "Inserir"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(290, 58)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(110, 28)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Text = "Fechar"
        '
        'FRM_Produto_Inserir_Mix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 98)
        Me.Controls.Add(Me.lblCodigoProduto)
        Me.Controls.Add(Me.txtCodigoProduto)
        Me.Controls.Add(Me.lblNomeProduto)
        Me.Controls.Add(Me.btnInserir)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Produto_Inserir_Mix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adicionar Produto ao Mix"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
