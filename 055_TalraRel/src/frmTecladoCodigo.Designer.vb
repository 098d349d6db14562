<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTecladoCodigo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents teclado As TecladoTouch.TecladoCodigo

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.teclado = New TecladoTouch.TecladoCodigo()
        Me.tmrOk = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'teclado
        '
        Me.teclado.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.teclado.Location = New System.Drawing.Point(0, 0)
        Me.teclado.Name = "teclado"
        Me.teclado.Size = New System.Drawing.Size(328, 404)
        Me.teclado.TabIndex = 0
        '
        'tmrOk
        '
        Me.tmrOk.Enabled = True
        '
        'frmTecladoCodigo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 386)
        Me.ControlBox = False
        Me.Controls.Add(Me.teclado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTecladoCodigo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digite seu Código"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrOk As System.Windows.Forms.Timer
End Class
