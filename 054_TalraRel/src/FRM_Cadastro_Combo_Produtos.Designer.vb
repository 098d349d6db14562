<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_Combo_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.TextBox
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.TextBox
    Friend WithEvents lblCombo As System.Windows.Forms.Label
    Friend WithEvents txtCombo As System.Windows.Forms.TextBox
    Friend WithEvents lblSubGrupo As System.Windows.Forms.Label
    Friend WithEvents txtSubGrupo As System.Windows.Forms.TextBox
    Friend WithEvents gridProdutos As System.Windows.Forms.DataGridView
    Friend WithEvents btnFechar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOperador = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.TextBox
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.TextBox
        Me.lblCombo = New System.Windows.Forms.Label
        Me.txtCombo = New System.Windows.Forms.TextBox
        Me.lblSubGrupo = New System.Windows.Forms.Label
        Me.txtSubGrupo = New System.Windows.Forms.TextBox
        Me.gridProdutos = New System.Windows.Forms.DataGridView
        Me.btnFechar = New System.Windows.Forms.Button
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOperador
        '
        Me.lblOperador.AutoSize = True
        Me.lblOperador.Location = New System.Drawing.Point(12, 9)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Text = "Operador"
        '
        'txtOperador
        '
        Me.txtOperador.Location = New System.Drawing.Point(12, 25)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.ReadOnly = True
        Me.txtOperador.Size = New System.Drawing.Size(200, 20)
        Me.txtOperador.TabStop = False
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.AutoSize = True
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(224, 9)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Text = "Data Atualização"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(224, 25)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.ReadOnly = True
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(160, 20)
        Me.txtDataAtualizacao.TabStop = False
        '
        'lblCombo
        '
        Me.lblCombo.AutoSize = True
        Me.lblCombo.Location = New System.Drawing.Point(12, 52)
        Me.lblCombo.Name = "lblCombo"
        Me.lblCombo.Text = "Combo"
        '
        'txtCombo
        '
        Me.txtCombo.Location = New System.Drawing.Point(12, 68)
        Me.txtCombo.Name = "txtCombo"
        Me.txtCombo.ReadOnly = True
        Me.txtCombo.Size = New System.Drawing.Size(200, 20)
        Me.txtCombo.TabStop = False
        '
        'lblSubGrupo
        '
        Me.lblSubGrupo.AutoSize = True
        Me.lblSubGrupo.Location = New System.Drawing.Point(224, 52)
        Me.lblSubGrupo.Name = "lblSubGrupo"
        Me.lblSubGrupo.Text = "Subgrupo"
        '
        'txtSubGrupo
        '
        Me.txtSubGrupo.Location = New System.Drawing.Point(224, 68)
        Me.txtSubGrupo.Name = "txtSubGrupo"
        Me.txtSubGrupo.ReadOnly = True
        Me.txtSubGrupo.Size = New System.Drawing.Size(240, 20)
        Me.txtSubGrupo.TabStop = False
        '
        'gridProdutos
        '
        Me.gridProdutos.AllowUserToAddRows = False
        Me.gridProdutos.AllowUserToDeleteRows = False
        Me.gridProdutos.Location = New System.Drawing.Point(12, 96)
        Me.gridProdutos.Name = "gridProdutos"
        Me.gridProdutos.RowHeadersVisible = False
        Me.gridProdutos.Size = New System.Drawing.Size(452, 300)
        Me.gridProdutos.TabIndex = 0
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(354, 404)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(110, 28)
        Me.btnFechar.TabIndex = 1
        Me.btnFechar.Text = "Fechar"
        '
        'FRM_Cadastro_Combo_Produtos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 444)
        Me.Controls.Add(Me.lblOperador)
        Me.Controls.Add(Me.txtOperador)
        Me.Controls.Add(Me.lblDataAtualizacao)
        Me.Controls.Add(Me.txtDataAtualizacao)
        Me.Controls.Add(Me.lblCombo)
        Me.Controls.Add(Me.txtCombo)
        Me.Controls.Add(Me.lblSubGrupo)
        Me.Controls.Add(Me.txtSubGrupo)
        Me.Controls.Add(Me.gridProdutos)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Combo_Produtos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Produtos do Subgrupo"
        CType(Me.gridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
