<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_Tipo_Nota
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gridTipoNota As System.Windows.Forms.DataGridView
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents chkSaida As System.Windows.Forms.CheckBox
    Friend WithEvents chkControlaEstoque As System.Windows.Forms.CheckBox
    Friend WithEvents chkControlaIdentificador As System.Windows.Forms.CheckBox
    Friend WithEvents btnNovo As System.Windows.Forms.Button
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents btnExcluir As System.Windows.Forms.Button
    Friend WithEvents btnFechar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gridTipoNota = New System.Windows.Forms.DataGridView
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.lblDescricao = New System.Windows.Forms.Label
        Me.txtDescricao = New System.Windows.Forms.TextBox
        Me.chkSaida = New System.Windows.Forms.CheckBox
        Me.chkControlaEstoque = New System.Windows.Forms.CheckBox
        Me.chkControlaIdentificador = New System.Windows.Forms.CheckBox
        Me.btnNovo = New System.Windows.Forms.Button
        Me.btnGravar = New System.Windows.Forms.Button
        Me.btnExcluir = New System.Windows.Forms.Button
        Me.btnFechar = New System.Windows.Forms.Button
        CType(Me.gridTipoNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridTipoNota
        '
        Me.gridTipoNota.AllowUserToAddRows = False
        Me.gridTipoNota.AllowUserToDeleteRows = False
        Me.gridTipoNota.Location = New System.Drawing.Point(12, 12)
        Me.gridTipoNota.MultiSelect = False
        Me.gridTipoNota.Name = "gridTipoNota"
        Me.gridTipoNota.ReadOnly = True
        Me.gridTipoNota.RowHeadersVisible = False
        Me.gridTipoNota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridTipoNota.Size = New System.Drawing.Size(520, 220)
        Me.gridTipoNota.TabIndex = 0
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(12, 242)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Text = "Código"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(12, 258)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigo.TabStop = False
        '
        'lblDescricao
        '
        Me.lblDescricao.AutoSize = True
        Me.lblDescricao.Location = New System.Drawing.Point(84, 242)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Text = "Descrição"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(84, 258)
        Me.txtDescricao.MaxLength = 255
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(448, 20)
        Me.txtDescricao.TabIndex = 1
        '
        'chkSaida
        '
        Me.chkSaida.AutoSize = True
        Me.chkSaida.Location = New System.Drawing.Point(12, 288)
        Me.chkSaida.Name = "chkSaida"
        Me.chkSaida.TabIndex = 2
        Me.chkSaida.Text = "Nota de Saída"
        '
        'chkControlaEstoque
        '
        Me.chkControlaEstoque.AutoSize = True
        Me.chkControlaEstoque.Location = New System.Drawing.Point(150, 288)
        Me.chkControlaEstoque.Name = "chkControlaEstoque"
        Me.chkControlaEstoque.TabIndex = 3
        Me.chkControlaEstoque.Text = "Controla Estoque"
        '
        'chkControlaIdentificador
        '
        Me.chkControlaIdentificador.AutoSize = True
        Me.chkControlaIdentificador.Location = New System.Drawing.Point(300, 288)
        Me.chkControlaIdentificador.Name = "chkControlaIdentificador"
        Me.chkControlaIdentificador.TabIndex = 4
        Me.chkControlaIdentificador.Text = "Controla Identificador"
        '
        'btnNovo
        '
        Me.btnNovo.Location = New System.Drawing.Point(12, 320)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(100, 28)
        Me.btnNovo.TabIndex = 5
        Me.btnNovo.Text = "Novo"
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(118, 320)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(100, 28)
        Me.btnGravar.TabIndex = 6
        Me.btnGravar.Text = "Gravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Location = New System.Drawing.Point(224, 320)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(100, 28)
        Me.btnExcluir.TabIndex = 7
        Me.btnExcluir.Text = "Excluir"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(432, 320)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(100, 28)
        Me.btnFechar.TabIndex = 8
        Me.btnFechar.Text = "Fechar"
        '
        'FRM_Cadastro_Tipo_Nota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 360)
        Me.Controls.Add(Me.gridTipoNota)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.lblDescricao)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.chkSaida)
        Me.Controls.Add(Me.chkControlaEstoque)
        Me.Controls.Add(Me.chkControlaIdentificador)
        Me.Controls.Add(Me.btnNovo)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btnExcluir)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Tipo_Nota"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Tipo de Nota"
        CType(Me.gridTipoNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
