<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Teclado_Querty_Touch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents TecladoQuerty1 As TecladoTouch.TecladoQuerty

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Teclado_Querty_Touch))
Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
Me.TecladoQuerty1 = New TecladoTouch.TecladoQuerty
Me.StiGroupBox1.SuspendLayout()
Me.SuspendLayout()
'
'Timer1
'
Me.Timer1.Interval = 500
'
'StiGroupBox1
'
Me.StiGroupBox1.Controls.Add(Me.TecladoQuerty1)
Me.StiGroupBox1.DockPadding.Bottom = 6
Me.StiGroupBox1.DockPadding.Left = 6
Me.StiGroupBox1.DockPadding.Right = 6
Me.StiGroupBox1.DockPadding.Top = 16
Me.StiGroupBox1.Location = New System.Drawing.Point(3, 2)
Me.StiGroupBox1.Name = "StiGroupBox1"
Me.StiGroupBox1.Size = New System.Drawing.Size(773, 334)
Me.StiGroupBox1.TabIndex = 1
Me.StiGroupBox1.TabStop = False
'
'TecladoQuerty1
'
Me.TecladoQuerty1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
Me.TecladoQuerty1.EnterAtivado = Nothing
Me.TecladoQuerty1.ExibeValor = ""
Me.TecladoQuerty1.ExibeValor2 = ""
Me.TecladoQuerty1.ExibeValor3 = ""
Me.TecladoQuerty1.Location = New System.Drawing.Point(8, 8)
Me.TecladoQuerty1.Name = "TecladoQuerty1"
Me.TecladoQuerty1.Size = New System.Drawing.Size(760, 320)
Me.TecladoQuerty1.TabIndex = 0
'
'Frm_Teclado_Querty_Touch
'
Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(778, 344)
Me.ControlBox = False
Me.Controls.Add(Me.StiGroupBox1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.MaximizeBox = False
Me.Name = "Frm_Teclado_Querty_Touch"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = ":: Teclado ::                            Versão XX.XX"
Me.StiGroupBox1.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub

End Class
