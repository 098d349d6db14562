<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TecladoVirtual
    Inherits System.Windows.Forms.UserControl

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxTeclado = New System.Windows.Forms.GroupBox()
        Me.gbxTopo = New System.Windows.Forms.GroupBox()
        Me.lblTecladoVirtual = New System.Windows.Forms.Label()
        Me.gbxCentro = New System.Windows.Forms.GroupBox()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txtSenha = New System.Windows.Forms.TextBox()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lblTexto_2 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lblTexto_1 = New System.Windows.Forms.Label()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTexto_0 = New System.Windows.Forms.Label()
        Me.btnLimpar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxTeclado.SuspendLayout()
        Me.gbxTopo.SuspendLayout()
        Me.gbxCentro.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxTeclado
        '
        Me.gbxTeclado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxTeclado.Controls.Add(Me.gbxTopo)
        Me.gbxTeclado.Controls.Add(Me.gbxCentro)
        Me.gbxTeclado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxTeclado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxTeclado.Location = New System.Drawing.Point(8, 4)
        Me.gbxTeclado.Name = "gbxTeclado"
        Me.gbxTeclado.Size = New System.Drawing.Size(456, 392)
        Me.gbxTeclado.TabIndex = 0
        Me.gbxTeclado.TabStop = False
        '
        'gbxTopo
        '
        Me.gbxTopo.Controls.Add(Me.lblTecladoVirtual)
        Me.gbxTopo.Location = New System.Drawing.Point(8, 8)
        Me.gbxTopo.Name = "gbxTopo"
        Me.gbxTopo.Size = New System.Drawing.Size(440, 48)
        Me.gbxTopo.TabIndex = 0
        Me.gbxTopo.TabStop = False
        '
        'lblTecladoVirtual
        '
        Me.lblTecladoVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTecladoVirtual.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTecladoVirtual.ForeColor = System.Drawing.Color.Navy
        Me.lblTecladoVirtual.Location = New System.Drawing.Point(8, 14)
        Me.lblTecladoVirtual.Name = "lblTecladoVirtual"
        Me.lblTecladoVirtual.Size = New System.Drawing.Size(145, 25)
        Me.lblTecladoVirtual.TabIndex = 0
        Me.lblTecladoVirtual.Text = "Teclado Virtual"
        Me.lblTecladoVirtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxCentro
        '
        Me.gbxCentro.Controls.Add(Me.btn5)
        Me.gbxCentro.Controls.Add(Me.lbl3)
        Me.gbxCentro.Controls.Add(Me.txtSenha)
        Me.gbxCentro.Controls.Add(Me.lbl2)
        Me.gbxCentro.Controls.Add(Me.lbl4)
        Me.gbxCentro.Controls.Add(Me.lbl1)
        Me.gbxCentro.Controls.Add(Me.lblTexto_2)
        Me.gbxCentro.Controls.Add(Me.lbl5)
        Me.gbxCentro.Controls.Add(Me.lblTexto_1)
        Me.gbxCentro.Controls.Add(Me.btn3)
        Me.gbxCentro.Controls.Add(Me.btn4)
        Me.gbxCentro.Controls.Add(Me.btn2)
        Me.gbxCentro.Controls.Add(Me.btn1)
        Me.gbxCentro.Controls.Add(Me.lblTexto_0)
        Me.gbxCentro.Controls.Add(Me.btnLimpar)
        Me.gbxCentro.Controls.Add(Me.btnFim)
        Me.gbxCentro.Controls.Add(Me.btnOk)
        Me.gbxCentro.Location = New System.Drawing.Point(8, 56)
        Me.gbxCentro.Name = "gbxCentro"
        Me.gbxCentro.Size = New System.Drawing.Size(440, 328)
        Me.gbxCentro.TabIndex = 1
        Me.gbxCentro.TabStop = False
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn5.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn5.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseBorderColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseForeColor = True
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn5.Location = New System.Drawing.Point(349, 185)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(78, 56)
        Me.btn5.TabIndex = 5
        Me.btn5.TabStop = False
        Me.btn5.Text = "clique aqui"
        '
        'lbl3
        '
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Navy
        Me.lbl3.Location = New System.Drawing.Point(189, 160)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(64, 23)
        Me.lbl3.TabIndex = 193
        Me.lbl3.Text = "5  ou  6"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtSenha
        '
        Me.txtSenha.BackColor = System.Drawing.Color.White
        Me.txtSenha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.ForeColor = System.Drawing.Color.Navy
        Me.txtSenha.Location = New System.Drawing.Point(133, 104)
        Me.txtSenha.MaxLength = 8
        Me.txtSenha.Multiline = True
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.ReadOnly = True
        Me.txtSenha.Size = New System.Drawing.Size(147, 30)
        Me.txtSenha.TabIndex = 0
        Me.txtSenha.TabStop = False
        Me.txtSenha.Text = "********"
        Me.txtSenha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl2
        '
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Navy
        Me.lbl2.Location = New System.Drawing.Point(105, 160)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(64, 23)
        Me.lbl2.TabIndex = 192
        Me.lbl2.Text = "3  ou  4"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl4
        '
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Navy
        Me.lbl4.Location = New System.Drawing.Point(273, 160)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(64, 23)
        Me.lbl4.TabIndex = 194
        Me.lbl4.Text = "7  ou  8"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl1
        '
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Navy
        Me.lbl1.Location = New System.Drawing.Point(20, 160)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(64, 23)
        Me.lbl1.TabIndex = 191
        Me.lbl1.Text = "1  ou  2"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblTexto_2
        '
        Me.lblTexto_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto_2.ForeColor = System.Drawing.Color.Navy
        Me.lblTexto_2.Location = New System.Drawing.Point(152, 57)
        Me.lblTexto_2.Name = "lblTexto_2"
        Me.lblTexto_2.Size = New System.Drawing.Size(168, 23)
        Me.lblTexto_2.TabIndex = 9
        Me.lblTexto_2.Text = "teclado abaixo:"
        Me.lblTexto_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl5
        '
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.Navy
        Me.lbl5.Location = New System.Drawing.Point(357, 160)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(64, 23)
        Me.lbl5.TabIndex = 195
        Me.lbl5.Text = "9  ou  0"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblTexto_1
        '
        Me.lblTexto_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto_1.ForeColor = System.Drawing.Color.Navy
        Me.lblTexto_1.Location = New System.Drawing.Point(152, 33)
        Me.lblTexto_1.Name = "lblTexto_1"
        Me.lblTexto_1.Size = New System.Drawing.Size(240, 23)
        Me.lblTexto_1.TabIndex = 10
        Me.lblTexto_1.Text = "digite sua senha de acesso no"
        Me.lblTexto_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn3.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseBorderColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseForeColor = True
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn3.Location = New System.Drawing.Point(181, 185)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(78, 56)
        Me.btn3.TabIndex = 3
        Me.btn3.TabStop = False
        Me.btn3.Text = "clique aqui"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn4.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn4.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseBorderColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseForeColor = True
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn4.Location = New System.Drawing.Point(265, 185)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(78, 56)
        Me.btn4.TabIndex = 4
        Me.btn4.TabStop = False
        Me.btn4.Text = "clique aqui"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn2.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseBorderColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseForeColor = True
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn2.Location = New System.Drawing.Point(97, 185)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(78, 56)
        Me.btn2.TabIndex = 2
        Me.btn2.TabStop = False
        Me.btn2.Text = "clique aqui"
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btn1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn1.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseBorderColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseForeColor = True
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btn1.Location = New System.Drawing.Point(13, 185)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(78, 56)
        Me.btn1.TabIndex = 1
        Me.btn1.TabStop = False
        Me.btn1.Text = "clique aqui"
        '
        'lblTexto_0
        '
        Me.lblTexto_0.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto_0.ForeColor = System.Drawing.Color.Navy
        Me.lblTexto_0.Location = New System.Drawing.Point(56, 32)
        Me.lblTexto_0.Name = "lblTexto_0"
        Me.lblTexto_0.Size = New System.Drawing.Size(95, 25)
        Me.lblTexto_0.TabIndex = 11
        Me.lblTexto_0.Text = "Atenção:"
        Me.lblTexto_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLimpar
        '
        Me.btnLimpar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLimpar.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.btnLimpar.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLimpar.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnLimpar.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLimpar.Appearance.Options.UseBackColor = True
        Me.btnLimpar.Appearance.Options.UseBorderColor = True
        Me.btnLimpar.Appearance.Options.UseFont = True
        Me.btnLimpar.Appearance.Options.UseForeColor = True
        Me.btnLimpar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLimpar.Location = New System.Drawing.Point(104, 256)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(64, 56)
        Me.btnLimpar.TabIndex = 6
        Me.btnLimpar.TabStop = False
        Me.btnLimpar.Text = "limpar"
        '
        'btnFim
        '
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim.Location = New System.Drawing.Point(272, 256)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(64, 56)
        Me.btnFim.TabIndex = 8
        Me.btnFim.TabStop = False
        Me.btnFim.Text = "fim"
        '
        'btnOk
        '
        Me.btnOk.Appearance.BackColor = System.Drawing.Color.ForestGreen
        Me.btnOk.Appearance.BackColor2 = System.Drawing.Color.LightGreen
        Me.btnOk.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOk.Appearance.Options.UseBackColor = True
        Me.btnOk.Appearance.Options.UseBorderColor = True
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Appearance.Options.UseForeColor = True
        Me.btnOk.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOk.Location = New System.Drawing.Point(188, 256)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(64, 56)
        Me.btnOk.TabIndex = 7
        Me.btnOk.TabStop = False
        Me.btnOk.Tag = "E      n       t        e       r"
        Me.btnOk.Text = "ok"
        '
        'TecladoVirtual
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.gbxTeclado)
        Me.Name = "TecladoVirtual"
        Me.Size = New System.Drawing.Size(472, 404)
        Me.gbxTeclado.ResumeLayout(False)
        Me.gbxTopo.ResumeLayout(False)
        Me.gbxCentro.ResumeLayout(False)
        Me.gbxCentro.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbxTeclado As System.Windows.Forms.GroupBox
    Friend WithEvents gbxTopo As System.Windows.Forms.GroupBox
    Friend WithEvents gbxCentro As System.Windows.Forms.GroupBox
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTexto_0 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimpar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTexto_1 As System.Windows.Forms.Label
    Friend WithEvents lblTexto_2 As System.Windows.Forms.Label
    Friend WithEvents lblTecladoVirtual As System.Windows.Forms.Label
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox

End Class
