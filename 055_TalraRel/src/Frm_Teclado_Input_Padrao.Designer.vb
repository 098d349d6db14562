<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Teclado_Input_Padrao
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
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents lblOperacao As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Teclado_Input_Padrao))
Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
Me.lblOperacao = New System.Windows.Forms.Label
Me.StiGroupBox1.SuspendLayout()
Me.SuspendLayout()
'
'ControleTeclado1
'
Me.ControleTeclado1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
Me.ControleTeclado1.EnterAtivado = Nothing
Me.ControleTeclado1.ExibeLeitorDigitais = ""
Me.ControleTeclado1.ExibeValor = ""
Me.ControleTeclado1.ExibeValor2 = ""
Me.ControleTeclado1.ExibeValor3 = ""
Me.ControleTeclado1.Location = New System.Drawing.Point(8, 9)
Me.ControleTeclado1.Name = "ControleTeclado1"
Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
Me.ControleTeclado1.TabIndex = 0
'
'Timer1
'
Me.Timer1.Interval = 500
'
'StiGroupBox1
'
Me.StiGroupBox1.Controls.Add(Me.lblOperacao)
Me.StiGroupBox1.Controls.Add(Me.ControleTeclado1)
Me.StiGroupBox1.DockPadding.Bottom = 6
Me.StiGroupBox1.DockPadding.Left = 6
Me.StiGroupBox1.DockPadding.Right = 6
Me.StiGroupBox1.DockPadding.Top = 16
Me.StiGroupBox1.Location = New System.Drawing.Point(8, 8)
Me.StiGroupBox1.Name = "StiGroupBox1"
Me.StiGroupBox1.Size = New System.Drawing.Size(310, 352)
Me.StiGroupBox1.TabIndex = 1
Me.StiGroupBox1.TabStop = False
'
'lblOperacao
'
Me.lblOperacao.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
Me.lblOperacao.ForeColor = System.Drawing.Color.Navy
Me.lblOperacao.Location = New System.Drawing.Point(16, 7)
Me.lblOperacao.Name = "lblOperacao"
Me.lblOperacao.Size = New System.Drawing.Size(248, 23)
Me.lblOperacao.TabIndex = 1
Me.lblOperacao.Text = "Valor"
'
'FRM_Teclado_Input_Padrao
'
Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(328, 366)
Me.ControlBox = False
Me.Controls.Add(Me.StiGroupBox1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.KeyPreview = True
Me.MaximizeBox = False
Me.Name = "FRM_Teclado_Input_Padrao"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = ":: Teclado ::                                      Versão XX.XX"
Me.StiGroupBox1.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub

End Class
