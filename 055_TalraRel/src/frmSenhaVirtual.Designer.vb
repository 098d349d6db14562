Partial Class frmSenhaVirtual
	Inherits System.Windows.Forms.Form

	'Descartar substituições de formulário para limpar a lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents teclado As TecladoTouch.TecladoVirtual
	Friend WithEvents tmrOk As System.Windows.Forms.Timer

	'Exigido pelo Windows Form Designer
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.teclado = New TecladoTouch.TecladoVirtual
		Me.tmrOk = New System.Windows.Forms.Timer(Me.components)
		Me.SuspendLayout()
		'
		'teclado
		'
		Me.teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.teclado.Location = New System.Drawing.Point(0, 0)
		Me.teclado.Name = "teclado"
		Me.teclado.Size = New System.Drawing.Size(472, 408)
		Me.teclado.TabIndex = 0
		'
		'tmrOk
		'
		Me.tmrOk.Enabled = True
		'
		'frmSenhaVirtual
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(470, 402)
		Me.ControlBox = False
		Me.Controls.Add(Me.teclado)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSenhaVirtual"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Digite sua Senha"
		Me.ResumeLayout(False)

	End Sub

End Class
