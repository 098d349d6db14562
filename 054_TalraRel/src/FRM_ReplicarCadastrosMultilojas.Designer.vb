<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_ReplicarCadastrosMultilojas
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents btnNao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParcial As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTodas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer

    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_ReplicarCadastrosMultilojas))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnParcial = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTodas = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblInput = New System.Windows.Forms.Label()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Location = New System.Drawing.Point(2, 1)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(333, 107)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.TabStop = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNao)
        Me.GroupBox1.Controls.Add(Me.btnParcial)
        Me.GroupBox1.Controls.Add(Me.btnTodas)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.lblInput)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 92)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnNao
        '
        Me.btnNao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNao.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnNao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNao.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnNao.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnNao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnNao.Appearance.Options.UseBackColor = True
        Me.btnNao.Appearance.Options.UseBorderColor = True
        Me.btnNao.Appearance.Options.UseFont = True
        Me.btnNao.Appearance.Options.UseForeColor = True
        Me.btnNao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnNao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNao.Location = New System.Drawing.Point(216, 45)
        Me.btnNao.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnNao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNao.LookAndFeel.UseWindowsXPTheme = True
        Me.btnNao.Name = "btnNao"
        Me.btnNao.Size = New System.Drawing.Size(76, 41)
        Me.btnNao.TabIndex = 484
        Me.btnNao.Text = "Não"
        '
        'btnParcial
        '
        Me.btnParcial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParcial.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnParcial.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnParcial.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnParcial.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnParcial.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnParcial.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnParcial.Appearance.Options.UseBackColor = True
        Me.btnParcial.Appearance.Options.UseBorderColor = True
        Me.btnParcial.Appearance.Options.UseFont = True
        Me.btnParcial.Appearance.Options.UseForeColor = True
        Me.btnParcial.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnParcial.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnParcial.Location = New System.Drawing.Point(122, 45)
        Me.btnParcial.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnParcial.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnParcial.LookAndFeel.UseWindowsXPTheme = True
        Me.btnParcial.Name = "btnParcial"
        Me.btnParcial.Size = New System.Drawing.Size(76, 41)
        Me.btnParcial.TabIndex = 483
        Me.btnParcial.Text = "Parcial"
        '
        'btnTodas
        '
        Me.btnTodas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTodas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTodas.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTodas.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTodas.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnTodas.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnTodas.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnTodas.Appearance.Options.UseBackColor = True
        Me.btnTodas.Appearance.Options.UseBorderColor = True
        Me.btnTodas.Appearance.Options.UseFont = True
        Me.btnTodas.Appearance.Options.UseForeColor = True
        Me.btnTodas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTodas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnTodas.Location = New System.Drawing.Point(29, 45)
        Me.btnTodas.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnTodas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTodas.LookAndFeel.UseWindowsXPTheme = True
        Me.btnTodas.Name = "btnTodas"
        Me.btnTodas.Size = New System.Drawing.Size(76, 41)
        Me.btnTodas.TabIndex = 482
        Me.btnTodas.Text = "Todas"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 436
        Me.PictureBox1.TabStop = False
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(26, 16)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(228, 20)
        Me.lblInput.TabIndex = 435
        Me.lblInput.Text = "Replicar nas outras lojas?"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_ReplicarCadastrosMultilojas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(338, 110)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_ReplicarCadastrosMultilojas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Replicar Cadastro nas outras Lojas ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
