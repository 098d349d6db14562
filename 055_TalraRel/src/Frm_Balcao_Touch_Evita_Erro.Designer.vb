<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Balcao_Touch_Evita_Erro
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
    Friend WithEvents PbMudaOperador_FechaConta As Pelvatra.PowerTouch.PowerButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Balcao_Touch_Evita_Erro))
        Me.PbMudaOperador_FechaConta = New Pelvatra.PowerTouch.PowerButton()
        Me.SuspendLayout()
        '
        'PbMudaOperador_FechaConta
        '
        Me.PbMudaOperador_FechaConta.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PbMudaOperador_FechaConta.BackColor = System.Drawing.SystemColors.Control
        Me.PbMudaOperador_FechaConta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMudaOperador_FechaConta.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.[Default]
        Me.PbMudaOperador_FechaConta.CornerRoundingLevel = "2;2;2;2"
        Me.PbMudaOperador_FechaConta.CornerStyle = "2;2;2;2"
        Me.PbMudaOperador_FechaConta.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbMudaOperador_FechaConta.DisabledGradient = True
        Me.PbMudaOperador_FechaConta.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbMudaOperador_FechaConta.DownGradient = True
        Me.PbMudaOperador_FechaConta.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMudaOperador_FechaConta.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInverted
        Me.PbMudaOperador_FechaConta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMudaOperador_FechaConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMudaOperador_FechaConta.ForeColor = System.Drawing.Color.LightYellow
        Me.PbMudaOperador_FechaConta.Gradient = True
        Me.PbMudaOperador_FechaConta.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMudaOperador_FechaConta.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMudaOperador_FechaConta.Image = CType(resources.GetObject("PbMudaOperador_FechaConta.Image"), System.Drawing.Image)
        Me.PbMudaOperador_FechaConta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbMudaOperador_FechaConta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMudaOperador_FechaConta.Location = New System.Drawing.Point(106, 104)
        Me.PbMudaOperador_FechaConta.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMudaOperador_FechaConta.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbMudaOperador_FechaConta.MouseInGradient = True
        Me.PbMudaOperador_FechaConta.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMudaOperador_FechaConta.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMudaOperador_FechaConta.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.[Default]
        Me.PbMudaOperador_FechaConta.Name = "PbMudaOperador_FechaConta"
        Me.PbMudaOperador_FechaConta.Size = New System.Drawing.Size(80, 58)
        Me.PbMudaOperador_FechaConta.TabIndex = 2
        Me.PbMudaOperador_FechaConta.Text = "Op/Conta"
        Me.PbMudaOperador_FechaConta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbMudaOperador_FechaConta.TextMargins = "0;0;0;0"
        Me.PbMudaOperador_FechaConta.TextWrap = True
        Me.PbMudaOperador_FechaConta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeSilver
        '
        'Frm_Balcao_Touch_Evita_Erro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.PbMudaOperador_FechaConta)
        Me.Name = "Frm_Balcao_Touch_Evita_Erro"
        Me.ShowInTaskbar = False
        Me.Text = "Frm_Balcao_Touch_Evita_Erro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub

End Class
