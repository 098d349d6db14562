Partial Class FRM_Checagem_ECF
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlRodaPe As System.Windows.Forms.Panel
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents gBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Checagem_ECF))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlRodaPe = New System.Windows.Forms.Panel()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.Panel1.SuspendLayout()
        Me.gBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.gBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 98)
        Me.Panel1.TabIndex = 440
        '
        'gBox1
        '
        Me.gBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gBox1.Controls.Add(Me.pBar)
        Me.gBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gBox1.Location = New System.Drawing.Point(8, 8)
        Me.gBox1.Name = "gBox1"
        Me.gBox1.Size = New System.Drawing.Size(464, 81)
        Me.gBox1.TabIndex = 2
        Me.gBox1.TabStop = False
        Me.gBox1.Text = " Checando Pendências de TEF"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(483, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(42, 33)
        Me.PictureBox2.TabIndex = 233
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'pnlRodaPe
        '
        Me.pnlRodaPe.BackgroundImage = CType(resources.GetObject("pnlRodaPe.BackgroundImage"), System.Drawing.Image)
        Me.pnlRodaPe.Location = New System.Drawing.Point(-7, 113)
        Me.pnlRodaPe.Name = "pnlRodaPe"
        Me.pnlRodaPe.Size = New System.Drawing.Size(569, 23)
        Me.pnlRodaPe.TabIndex = 442
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(15, 24)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(432, 40)
        Me.pBar.TabIndex = 234
        Me.pBar.Value = 20
        '
        'FRM_Checagem_ECF
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(554, 135)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Checagem_ECF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Checando o ECF"
        Me.Panel1.ResumeLayout(False)
        Me.gBox1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
