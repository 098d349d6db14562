<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Barra_Proporcao
#Region "Código gerado pelo Windows Form Designer"
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents GbProporcao As System.Windows.Forms.GroupBox

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GbProporcao = New System.Windows.Forms.GroupBox()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.GbProporcao.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 0)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
        '
        'GbProporcao
        '
        Me.GbProporcao.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GbProporcao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GbProporcao.Controls.Add(Me.pBar)
        Me.GbProporcao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GbProporcao.ForeColor = System.Drawing.Color.Navy
        Me.GbProporcao.Location = New System.Drawing.Point(8, 8)
        Me.GbProporcao.Name = "GbProporcao"
        Me.GbProporcao.Size = New System.Drawing.Size(584, 64)
        Me.GbProporcao.TabIndex = 461
        Me.GbProporcao.TabStop = False
        Me.GbProporcao.Text = " Aguarde..."
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(16, 22)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(552, 32)
        Me.pBar.TabIndex = 234
        Me.pBar.Value = 20
        '
        'FRM_Barra_Proporcao
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(602, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.GbProporcao)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Barra_Proporcao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "."
        Me.GbProporcao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
