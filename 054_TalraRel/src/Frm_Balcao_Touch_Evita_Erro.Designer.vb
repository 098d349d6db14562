<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Balcao_Touch_Evita_Erro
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

    Friend WithEvents btnMudaOperador_FechaConta As DevExpress.XtraEditors.SimpleButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Balcao_Touch_Evita_Erro))
        Me.btnMudaOperador_FechaConta = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'btnMudaOperador_FechaConta
        '
        Me.btnMudaOperador_FechaConta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMudaOperador_FechaConta.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnMudaOperador_FechaConta.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMudaOperador_FechaConta.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnMudaOperador_FechaConta.Appearance.ForeColor = System.Drawing.Color.LightYellow
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseBackColor = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseBorderColor = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseFont = True
        Me.btnMudaOperador_FechaConta.Appearance.Options.UseForeColor = True
        Me.btnMudaOperador_FechaConta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnMudaOperador_FechaConta.Image = CType(resources.GetObject("btnMudaOperador_FechaConta.Image"), System.Drawing.Image)
        Me.btnMudaOperador_FechaConta.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMudaOperador_FechaConta.Location = New System.Drawing.Point(106, 104)
        Me.btnMudaOperador_FechaConta.Name = "btnMudaOperador_FechaConta"
        Me.btnMudaOperador_FechaConta.Size = New System.Drawing.Size(80, 58)
        Me.btnMudaOperador_FechaConta.TabIndex = 3
        Me.btnMudaOperador_FechaConta.Text = "Op/Conta"
        '
        'Frm_Balcao_Touch_Evita_Erro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.btnMudaOperador_FechaConta)
        Me.Name = "Frm_Balcao_Touch_Evita_Erro"
        Me.ShowInTaskbar = False
        Me.Text = "Frm_Balcao_Touch_Evita_Erro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub

End Class
