Namespace Importa_Caixa_Net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Senha
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Senha))
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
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
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 8)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.Controls.Add(Me.ControleTeclado1)
        Me.StiGroupBox1.DockPadding.Bottom = 6
        Me.StiGroupBox1.DockPadding.Left = 6
        Me.StiGroupBox1.DockPadding.Right = 6
        Me.StiGroupBox1.DockPadding.Top = 16
        Me.StiGroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Size = New System.Drawing.Size(310, 352)
        Me.StiGroupBox1.TabIndex = 0
        Me.StiGroupBox1.TabStop = False
        '
        'FRM_Senha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.StiGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FRM_Senha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Digite o Operador e Senha ::"
        Me.TopMost = True
        Me.StiGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
