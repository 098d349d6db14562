<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Teclado_Querty_Touch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TecladoQuerty1 As TecladoTouch.TecladoQuerty

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Teclado_Querty_Touch))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TecladoQuerty1 = New TecladoTouch.TecladoQuerty()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'TecladoQuerty1
        '
        Me.TecladoQuerty1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TecladoQuerty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TecladoQuerty1.EnterAtivado = Nothing
        Me.TecladoQuerty1.ExibeValor = ""
        Me.TecladoQuerty1.ExibeValor2 = ""
        Me.TecladoQuerty1.ExibeValor3 = ""
        Me.TecladoQuerty1.Location = New System.Drawing.Point(3, 3)
        Me.TecladoQuerty1.Name = "TecladoQuerty1"
        Me.TecladoQuerty1.Size = New System.Drawing.Size(749, 378)
        Me.TecladoQuerty1.TabIndex = 0
        '
        'Frm_Teclado_Querty_Touch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(755, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.TecladoQuerty1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Teclado_Querty_Touch"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Teclado ::                            Versão XX.XX"
        Me.ResumeLayout(False)

    End Sub

End Class
