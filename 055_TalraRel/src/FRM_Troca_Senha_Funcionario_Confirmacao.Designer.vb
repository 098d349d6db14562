<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Troca_Senha_Funcionario_Confirmacao
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNovaSenha As Controles.TextoNumerico
    Friend WithEvents PowerButtonOK As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonCancelar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Troca_Senha_Funcionario_Confirmacao))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtNovaSenha = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.PowerButtonOK = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonCancelar = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'txtNovaSenha
        '
        Me.txtNovaSenha.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNovaSenha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ANTIGA_LARANJA
        Me.txtNovaSenha.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNovaSenha.Foco = Controles.TextoNumerico.TipoGotFocus.LimparHabilitado
        Me.txtNovaSenha.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovaSenha.ForeColor = System.Drawing.Color.Navy
        Me.txtNovaSenha.Formatacao = Controles.TextoNumerico.TipoFormatacao.SOMENTE_NUMEROS
        Me.txtNovaSenha.Location = New System.Drawing.Point(66, 31)
        Me.txtNovaSenha.MaxLength = 8
        Me.txtNovaSenha.Name = "txtNovaSenha"
        Me.txtNovaSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9824)
        Me.txtNovaSenha.Size = New System.Drawing.Size(136, 35)
        Me.txtNovaSenha.TabIndex = 0
        Me.txtNovaSenha.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(66, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 12)
        Me.Label1.TabIndex = 215
        Me.Label1.Text = "Nova Senha"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButtonOK
        '
        Me.PowerButtonOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PowerButtonOK.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ApplicationAppearance
        Me.PowerButtonOK.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PowerButtonOK.CornerStyle = "1;1;1;1"
        Me.PowerButtonOK.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOK.DisabledGradient = True
        Me.PowerButtonOK.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOK.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOK.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOK.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOK.DownGradient = True
        Me.PowerButtonOK.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonOK.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonOK.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Diagonal
        Me.PowerButtonOK.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Opaque
        Me.PowerButtonOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOK.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOK.Gradient = True
        Me.PowerButtonOK.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOK.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOK.Image = CType(resources.GetObject("PowerButtonOK.Image"), System.Drawing.Image)
        Me.PowerButtonOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOK.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.MoveDown1px_Right1px_FadeAlpha
        Me.PowerButtonOK.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.FadeAlpha
        Me.PowerButtonOK.ImageMargins = "3;0;0;0"
        Me.PowerButtonOK.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOK.Location = New System.Drawing.Point(18, 82)
        Me.PowerButtonOK.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOK.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOK.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOK.MouseInGradient = True
        Me.PowerButtonOK.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonOK.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonOK.Name = "PowerButtonOK"
        Me.PowerButtonOK.ShowDefaultBorder = False
        Me.PowerButtonOK.ShowMenuButtonTriangle = False
        Me.PowerButtonOK.Size = New System.Drawing.Size(72, 32)
        Me.PowerButtonOK.TabIndex = 1
        Me.PowerButtonOK.TabStop = False
        Me.PowerButtonOK.Text = "&OK"
        Me.PowerButtonOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonOK.TextMargins = "0;0;10;0"
        Me.PowerButtonOK.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Color_Normal
        '
        'PowerButtonCancelar
        '
        Me.PowerButtonCancelar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PowerButtonCancelar.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ApplicationAppearance
        Me.PowerButtonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonCancelar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PowerButtonCancelar.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonCancelar.CornerStyle = "1;1;1;1"
        Me.PowerButtonCancelar.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonCancelar.DisabledGradient = True
        Me.PowerButtonCancelar.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonCancelar.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonCancelar.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonCancelar.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonCancelar.DownGradient = True
        Me.PowerButtonCancelar.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonCancelar.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonCancelar.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Diagonal
        Me.PowerButtonCancelar.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Opaque
        Me.PowerButtonCancelar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonCancelar.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonCancelar.Gradient = True
        Me.PowerButtonCancelar.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonCancelar.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonCancelar.Image = CType(resources.GetObject("PowerButtonCancelar.Image"), System.Drawing.Image)
        Me.PowerButtonCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonCancelar.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.MoveDown1px_Right1px_FadeAlpha
        Me.PowerButtonCancelar.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.FadeAlpha
        Me.PowerButtonCancelar.ImageMargins = "3;0;0;0"
        Me.PowerButtonCancelar.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonCancelar.Location = New System.Drawing.Point(113, 82)
        Me.PowerButtonCancelar.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonCancelar.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonCancelar.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonCancelar.MouseInGradient = True
        Me.PowerButtonCancelar.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonCancelar.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonCancelar.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonCancelar.Name = "PowerButtonCancelar"
        Me.PowerButtonCancelar.ShowDefaultBorder = False
        Me.PowerButtonCancelar.ShowMenuButtonTriangle = False
        Me.PowerButtonCancelar.Size = New System.Drawing.Size(88, 32)
        Me.PowerButtonCancelar.TabIndex = 2
        Me.PowerButtonCancelar.TabStop = False
        Me.PowerButtonCancelar.Text = "&Cancelar"
        Me.PowerButtonCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonCancelar.TextMargins = "0;0;10;0"
        Me.PowerButtonCancelar.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Color_Normal
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 136)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PowerButtonCancelar)
        Me.GroupBox1.Controls.Add(Me.txtNovaSenha)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.PowerButtonOK)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 127)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'FRM_Troca_Senha_Funcionario_Confirmacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(258, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(580, 300)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Troca_Senha_Funcionario_Confirmacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Confirme a Senha"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
