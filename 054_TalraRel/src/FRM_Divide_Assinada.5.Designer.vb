Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblParcela12
        '
        Me.lblParcela12.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela12.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblParcela12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela12.Location = New System.Drawing.Point(8, 430)
        Me.lblParcela12.Name = "lblParcela12"
        Me.lblParcela12.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela12.TabIndex = 380
        Me.lblParcela12.Text = " 12º"
        '
        'PanelInfos
        '
        Me.PanelInfos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelInfos.Controls.Add(Me.txtLoja12)
        Me.PanelInfos.Controls.Add(Me.txtLoja11)
        Me.PanelInfos.Controls.Add(Me.txtLoja10)
        Me.PanelInfos.Controls.Add(Me.txtLoja9)
        Me.PanelInfos.Controls.Add(Me.txtLoja8)
        Me.PanelInfos.Controls.Add(Me.txtLoja7)
        Me.PanelInfos.Controls.Add(Me.txtLoja6)
        Me.PanelInfos.Controls.Add(Me.txtLoja5)
        Me.PanelInfos.Controls.Add(Me.txtLoja4)
        Me.PanelInfos.Controls.Add(Me.txtLoja3)
        Me.PanelInfos.Controls.Add(Me.txtLoja2)
        Me.PanelInfos.Controls.Add(Me.txtLoja1)
        Me.PanelInfos.Controls.Add(Me.txtCodigo12)
        Me.PanelInfos.Controls.Add(Me.txtTelefone12)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado12)
        Me.PanelInfos.Controls.Add(Me.txtCodigo11)
        Me.PanelInfos.Controls.Add(Me.txtTelefone11)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado11)
        Me.PanelInfos.Controls.Add(Me.txtCodigo10)
        Me.PanelInfos.Controls.Add(Me.txtTelefone10)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado10)
        Me.PanelInfos.Controls.Add(Me.txtCodigo9)
        Me.PanelInfos.Controls.Add(Me.txtTelefone9)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado9)
        Me.PanelInfos.Controls.Add(Me.txtCodigo8)
        Me.PanelInfos.Controls.Add(Me.txtTelefone8)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado8)
        Me.PanelInfos.Controls.Add(Me.txtCodigo7)
        Me.PanelInfos.Controls.Add(Me.txtTelefone7)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado7)
        Me.PanelInfos.Controls.Add(Me.txtCodigo6)
        Me.PanelInfos.Controls.Add(Me.txtTelefone6)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado6)
        Me.PanelInfos.Controls.Add(Me.txtCodigo5)
        Me.PanelInfos.Controls.Add(Me.txtTelefone5)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado5)
        Me.PanelInfos.Controls.Add(Me.txtCodigo4)
        Me.PanelInfos.Controls.Add(Me.txtTelefone4)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado4)
        Me.PanelInfos.Controls.Add(Me.txtCodigo3)
        Me.PanelInfos.Controls.Add(Me.txtTelefone3)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado3)
        Me.PanelInfos.Controls.Add(Me.txtCodigo2)
        Me.PanelInfos.Controls.Add(Me.txtTelefone2)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado2)
        Me.PanelInfos.Controls.Add(Me.txtCodigo1)
        Me.PanelInfos.Controls.Add(Me.txtTelefone1)
        Me.PanelInfos.Controls.Add(Me.chkBloqueado1)
        Me.PanelInfos.Location = New System.Drawing.Point(215, 3)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(456, 32)
        Me.PanelInfos.TabIndex = 299
        Me.PanelInfos.Visible = False
        '
        'txtLoja12
        '
        Me.txtLoja12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja12.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja12.Location = New System.Drawing.Point(384, 271)
        Me.txtLoja12.Name = "txtLoja12"
        Me.txtLoja12.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja12.TabIndex = 343
        Me.txtLoja12.Text = "Loja 12"
        Me.txtLoja12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja12.Visible = False
        '
        'txtLoja11
        '
        Me.txtLoja11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja11.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja11.Location = New System.Drawing.Point(384, 247)
        Me.txtLoja11.Name = "txtLoja11"
        Me.txtLoja11.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja11.TabIndex = 342
        Me.txtLoja11.Text = "Loja 11"
        Me.txtLoja11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja11.Visible = False
        '
        'txtLoja10
        '
        Me.txtLoja10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja10.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja10.Location = New System.Drawing.Point(384, 223)
        Me.txtLoja10.Name = "txtLoja10"
        Me.txtLoja10.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja10.TabIndex = 341
        Me.txtLoja10.Text = "Loja 10"
        Me.txtLoja10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja10.Visible = False
        '
        'txtLoja9
        '
        Me.txtLoja9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja9.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja9.Location = New System.Drawing.Point(384, 199)
        Me.txtLoja9.Name = "txtLoja9"
        Me.txtLoja9.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja9.TabIndex = 340
        Me.txtLoja9.Text = "Loja 9"
        Me.txtLoja9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja9.Visible = False
        '
        'txtLoja8
        '
        Me.txtLoja8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja8.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja8.Location = New System.Drawing.Point(384, 175)
        Me.txtLoja8.Name = "txtLoja8"
        Me.txtLoja8.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja8.TabIndex = 339
        Me.txtLoja8.Text = "Loja 8"
        Me.txtLoja8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja8.Visible = False
        '
        'txtLoja7
        '
        Me.txtLoja7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja7.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja7.Location = New System.Drawing.Point(384, 151)
        Me.txtLoja7.Name = "txtLoja7"
        Me.txtLoja7.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja7.TabIndex = 338
        Me.txtLoja7.Text = "Loja 7"
        Me.txtLoja7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja7.Visible = False
        '
        'txtLoja6
        '
        Me.txtLoja6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja6.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja6.Location = New System.Drawing.Point(384, 127)
        Me.txtLoja6.Name = "txtLoja6"
        Me.txtLoja6.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja6.TabIndex = 337
        Me.txtLoja6.Text = "Loja 6"
        Me.txtLoja6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja6.Visible = False
        '
        'txtLoja5
        '
        Me.txtLoja5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja5.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja5.Location = New System.Drawing.Point(384, 103)
        Me.txtLoja5.Name = "txtLoja5"
        Me.txtLoja5.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja5.TabIndex = 336
        Me.txtLoja5.Text = "Loja 5"
        Me.txtLoja5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja5.Visible = False
        '
        'txtLoja4
        '
        Me.txtLoja4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja4.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja4.Location = New System.Drawing.Point(384, 79)
        Me.txtLoja4.Name = "txtLoja4"
        Me.txtLoja4.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja4.TabIndex = 335
        Me.txtLoja4.Text = "Loja 4"
        Me.txtLoja4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja4.Visible = False
        '
        'txtLoja3
        '
        Me.txtLoja3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja3.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja3.Location = New System.Drawing.Point(384, 55)
        Me.txtLoja3.Name = "txtLoja3"
        Me.txtLoja3.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja3.TabIndex = 334
        Me.txtLoja3.Text = "Loja 3"
        Me.txtLoja3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja3.Visible = False
        '
        'txtLoja2
        '
        Me.txtLoja2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja2.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja2.Location = New System.Drawing.Point(384, 31)
        Me.txtLoja2.Name = "txtLoja2"
        Me.txtLoja2.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja2.TabIndex = 333
        Me.txtLoja2.Text = "Loja 2"
        Me.txtLoja2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja2.Visible = False
        '
        'txtLoja1
        '
        Me.txtLoja1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja1.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja1.Location = New System.Drawing.Point(384, 7)
        Me.txtLoja1.Name = "txtLoja1"
        Me.txtLoja1.Size = New System.Drawing.Size(56, 22)
        Me.txtLoja1.TabIndex = 332
        Me.txtLoja1.Text = "Loja 1"
        Me.txtLoja1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLoja1.Visible = False
        '
        'txtCodigo12
        '
        Me.txtCodigo12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo12.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo12.Location = New System.Drawing.Point(111, 272)
        Me.txtCodigo12.Name = "txtCodigo12"
        Me.txtCodigo12.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo12.TabIndex = 330
        Me.txtCodigo12.Text = "Codigo 12"
        Me.txtCodigo12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo12.Visible = False
        '
        'txtTelefone12
        '
        Me.txtTelefone12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone12.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone12.Location = New System.Drawing.Point(15, 272)
        Me.txtTelefone12.Name = "txtTelefone12"
        Me.txtTelefone12.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone12.TabIndex = 331
        Me.txtTelefone12.Text = "Telefone 12"
        Me.txtTelefone12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone12.Visible = False
        '
        'chkBloqueado12
        '
        Me.chkBloqueado12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado12.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado12.Location = New System.Drawing.Point(207, 272)
        Me.chkBloqueado12.Name = "chkBloqueado12"
        Me.chkBloqueado12.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado12.TabIndex = 329
        Me.chkBloqueado12.TabStop = False
        Me.chkBloqueado12.Text = "Nao aceitar Pendura 12"
        Me.chkBloqueado12.Visible = False
        '
        'txtCodigo11
        '
        Me.txtCodigo11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo11.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo11.Location = New System.Drawing.Point(111, 248)
        Me.txtCodigo11.Name = "txtCodigo11"
        Me.txtCodigo11.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo11.TabIndex = 327
        Me.txtCodigo11.Text = "Codigo 11"
        Me.txtCodigo11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo11.Visible = False
        '
        'txtTelefone11
        '
        Me.txtTelefone11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone11.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone11.Location = New System.Drawing.Point(15, 248)
        Me.txtTelefone11.Name = "txtTelefone11"
        Me.txtTelefone11.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone11.TabIndex = 328
        Me.txtTelefone11.Text = "Telefone 11"
        Me.txtTelefone11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone11.Visible = False
        '
        'chkBloqueado11
        '
        Me.chkBloqueado11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado11.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado11.Location = New System.Drawing.Point(207, 248)
        Me.chkBloqueado11.Name = "chkBloqueado11"
        Me.chkBloqueado11.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado11.TabIndex = 326
        Me.chkBloqueado11.TabStop = False
        Me.chkBloqueado11.Text = "Nao aceitar Pendura 11"
        Me.chkBloqueado11.Visible = False
        '
        'txtCodigo10
        '
        Me.txtCodigo10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo10.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo10.Location = New System.Drawing.Point(111, 224)
        Me.txtCodigo10.Name = "txtCodigo10"
        Me.txtCodigo10.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo10.TabIndex = 324
        Me.txtCodigo10.Text = "Codigo 10"
        Me.txtCodigo10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo10.Visible = False
        '
        'txtTelefone10
        '
        Me.txtTelefone10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone10.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone10.Location = New System.Drawing.Point(15, 224)
        Me.txtTelefone10.Name = "txtTelefone10"
        Me.txtTelefone10.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone10.TabIndex = 325
        Me.txtTelefone10.Text = "Telefone 10"
        Me.txtTelefone10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone10.Visible = False
        '
        'chkBloqueado10
        '
        Me.chkBloqueado10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado10.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado10.Location = New System.Drawing.Point(207, 224)
        Me.chkBloqueado10.Name = "chkBloqueado10"
        Me.chkBloqueado10.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado10.TabIndex = 323
        Me.chkBloqueado10.TabStop = False
        Me.chkBloqueado10.Text = "Nao aceitar Pendura 10"
        Me.chkBloqueado10.Visible = False
        '
        'txtCodigo9
        '
        Me.txtCodigo9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo9.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo9.Location = New System.Drawing.Point(111, 200)
        Me.txtCodigo9.Name = "txtCodigo9"
        Me.txtCodigo9.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo9.TabIndex = 321
        Me.txtCodigo9.Text = "Codigo 9"
        Me.txtCodigo9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo9.Visible = False
        '
        'txtTelefone9
        '
        Me.txtTelefone9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone9.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone9.Location = New System.Drawing.Point(15, 200)
        Me.txtTelefone9.Name = "txtTelefone9"
        Me.txtTelefone9.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone9.TabIndex = 322
        Me.txtTelefone9.Text = "Telefone 9"
        Me.txtTelefone9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone9.Visible = False
        '
        'chkBloqueado9
        '
        Me.chkBloqueado9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado9.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado9.Location = New System.Drawing.Point(207, 200)
        Me.chkBloqueado9.Name = "chkBloqueado9"
        Me.chkBloqueado9.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado9.TabIndex = 320
        Me.chkBloqueado9.TabStop = False
        Me.chkBloqueado9.Text = "Nao aceitar Pendura 9"
        Me.chkBloqueado9.Visible = False
        '
        'txtCodigo8
        '
        Me.txtCodigo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo8.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo8.Location = New System.Drawing.Point(111, 176)
        Me.txtCodigo8.Name = "txtCodigo8"
        Me.txtCodigo8.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo8.TabIndex = 318
        Me.txtCodigo8.Text = "Codigo 8"
        Me.txtCodigo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo8.Visible = False
        '
        'txtTelefone8
        '
        Me.txtTelefone8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone8.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone8.Location = New System.Drawing.Point(15, 176)
        Me.txtTelefone8.Name = "txtTelefone8"
        Me.txtTelefone8.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone8.TabIndex = 319
        Me.txtTelefone8.Text = "Telefone 8"
        Me.txtTelefone8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone8.Visible = False
        '
        'chkBloqueado8
        '
        Me.chkBloqueado8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado8.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado8.Location = New System.Drawing.Point(207, 176)
        Me.chkBloqueado8.Name = "chkBloqueado8"
        Me.chkBloqueado8.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado8.TabIndex = 317
        Me.chkBloqueado8.TabStop = False
        Me.chkBloqueado8.Text = "Nao aceitar Pendura 8"
        Me.chkBloqueado8.Visible = False
        '
        'txtCodigo7
        '
        Me.txtCodigo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo7.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo7.Location = New System.Drawing.Point(111, 152)
        Me.txtCodigo7.Name = "txtCodigo7"
        Me.txtCodigo7.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo7.TabIndex = 315
        Me.txtCodigo7.Text = "Codigo 7"
        Me.txtCodigo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo7.Visible = False
        '
        'txtTelefone7
        '
        Me.txtTelefone7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone7.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone7.Location = New System.Drawing.Point(15, 152)
        Me.txtTelefone7.Name = "txtTelefone7"
        Me.txtTelefone7.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone7.TabIndex = 316
        Me.txtTelefone7.Text = "Telefone 7"
        Me.txtTelefone7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone7.Visible = False
        '
        'chkBloqueado7
        '
        Me.chkBloqueado7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado7.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado7.Location = New System.Drawing.Point(207, 152)
        Me.chkBloqueado7.Name = "chkBloqueado7"
        Me.chkBloqueado7.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado7.TabIndex = 314
        Me.chkBloqueado7.TabStop = False
        Me.chkBloqueado7.Text = "Nao aceitar Pendura 7"
        Me.chkBloqueado7.Visible = False
        '
        'txtCodigo6
        '
        Me.txtCodigo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo6.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo6.Location = New System.Drawing.Point(111, 128)
        Me.txtCodigo6.Name = "txtCodigo6"
        Me.txtCodigo6.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo6.TabIndex = 312
        Me.txtCodigo6.Text = "Codigo 6"
        Me.txtCodigo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo6.Visible = False
        '
        'txtTelefone6
        '
        Me.txtTelefone6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone6.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone6.Location = New System.Drawing.Point(15, 128)
        Me.txtTelefone6.Name = "txtTelefone6"
        Me.txtTelefone6.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone6.TabIndex = 313
        Me.txtTelefone6.Text = "Telefone 6"
        Me.txtTelefone6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone6.Visible = False
        '
        'chkBloqueado6
        '
        Me.chkBloqueado6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado6.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado6.Location = New System.Drawing.Point(207, 128)
        Me.chkBloqueado6.Name = "chkBloqueado6"
        Me.chkBloqueado6.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado6.TabIndex = 311
        Me.chkBloqueado6.TabStop = False
        Me.chkBloqueado6.Text = "Nao aceitar Pendura 6"
        Me.chkBloqueado6.Visible = False
        '
        'txtCodigo5
        '
        Me.txtCodigo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo5.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo5.Location = New System.Drawing.Point(111, 104)
        Me.txtCodigo5.Name = "txtCodigo5"
        Me.txtCodigo5.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo5.TabIndex = 309
        Me.txtCodigo5.Text = "Codigo 5"
        Me.txtCodigo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo5.Visible = False
        '
        'txtTelefone5
        '
        Me.txtTelefone5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone5.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone5.Location = New System.Drawing.Point(15, 104)
        Me.txtTelefone5.Name = "txtTelefone5"
        Me.txtTelefone5.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone5.TabIndex = 310
        Me.txtTelefone5.Text = "Telefone 5"
        Me.txtTelefone5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone5.Visible = False
        '
        'chkBloqueado5
        '
        Me.chkBloqueado5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado5.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado5.Location = New System.Drawing.Point(207, 104)
        Me.chkBloqueado5.Name = "chkBloqueado5"
        Me.chkBloqueado5.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado5.TabIndex = 308
        Me.chkBloqueado5.TabStop = False
        Me.chkBloqueado5.Text = "Nao aceitar Pendura 5"
        Me.chkBloqueado5.Visible = False
        '
        'txtCodigo4
        '
        Me.txtCodigo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo4.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo4.Location = New System.Drawing.Point(111, 80)
        Me.txtCodigo4.Name = "txtCodigo4"
        Me.txtCodigo4.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo4.TabIndex = 306
        Me.txtCodigo4.Text = "Codigo 4"
        Me.txtCodigo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo4.Visible = False
        '
        'txtTelefone4
        '
        Me.txtTelefone4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone4.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone4.Location = New System.Drawing.Point(15, 80)
        Me.txtTelefone4.Name = "txtTelefone4"
        Me.txtTelefone4.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone4.TabIndex = 307
        Me.txtTelefone4.Text = "Telefone 4"
        Me.txtTelefone4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone4.Visible = False
        '
        'chkBloqueado4
        '
        Me.chkBloqueado4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado4.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado4.Location = New System.Drawing.Point(207, 80)
        Me.chkBloqueado4.Name = "chkBloqueado4"
        Me.chkBloqueado4.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado4.TabIndex = 305
        Me.chkBloqueado4.TabStop = False
        Me.chkBloqueado4.Text = "Nao aceitar Pendura 4"
        Me.chkBloqueado4.Visible = False
        '
        'txtCodigo3
        '
        Me.txtCodigo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo3.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo3.Location = New System.Drawing.Point(111, 56)
        Me.txtCodigo3.Name = "txtCodigo3"
        Me.txtCodigo3.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo3.TabIndex = 303
        Me.txtCodigo3.Text = "Codigo 3"
        Me.txtCodigo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo3.Visible = False
        '
        'txtTelefone3
        '
        Me.txtTelefone3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone3.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone3.Location = New System.Drawing.Point(15, 56)
        Me.txtTelefone3.Name = "txtTelefone3"
        Me.txtTelefone3.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone3.TabIndex = 304
        Me.txtTelefone3.Text = "Telefone 3"
        Me.txtTelefone3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone3.Visible = False
        '
        'chkBloqueado3
        '
        Me.chkBloqueado3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado3.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado3.Location = New System.Drawing.Point(207, 56)
        Me.chkBloqueado3.Name = "chkBloqueado3"
        Me.chkBloqueado3.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado3.TabIndex = 302
        Me.chkBloqueado3.TabStop = False
        Me.chkBloqueado3.Text = "Nao aceitar Pendura 3"
        Me.chkBloqueado3.Visible = False
        '
        'txtCodigo2
        '
        Me.txtCodigo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo2.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo2.Location = New System.Drawing.Point(111, 32)
        Me.txtCodigo2.Name = "txtCodigo2"
        Me.txtCodigo2.Size = New System.Drawing.Size(81, 22)
        Me.txtCodigo2.TabIndex = 300
        Me.txtCodigo2.Text = "Codigo 2"
        Me.txtCodigo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo2.Visible = False
        '
        'txtTelefone2
        '
        Me.txtTelefone2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone2.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone2.Location = New System.Drawing.Point(15, 32)
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(81, 22)
        Me.txtTelefone2.TabIndex = 301
        Me.txtTelefone2.Text = "Telefone 2"
        Me.txtTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone2.Visible = False
        '
        'chkBloqueado2
        '
        Me.chkBloqueado2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado2.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado2.Location = New System.Drawing.Point(207, 32)
        Me.chkBloqueado2.Name = "chkBloqueado2"
        Me.chkBloqueado2.Size = New System.Drawing.Size(161, 22)
        Me.chkBloqueado2.TabIndex = 299
        Me.chkBloqueado2.TabStop = False
        Me.chkBloqueado2.Text = "Nao aceitar Pendura 2"
        Me.chkBloqueado2.Visible = False
        '
        'txtCodigo1
        '
        Me.txtCodigo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo1.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo1.Location = New System.Drawing.Point(112, 8)
        Me.txtCodigo1.Name = "txtCodigo1"
        Me.txtCodigo1.Size = New System.Drawing.Size(80, 22)
        Me.txtCodigo1.TabIndex = 297
        Me.txtCodigo1.Text = "Codigo 1"
        Me.txtCodigo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigo1.Visible = False
        '
        'txtTelefone1
        '
        Me.txtTelefone1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone1.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone1.Location = New System.Drawing.Point(16, 8)
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Size = New System.Drawing.Size(72, 22)
        Me.txtTelefone1.TabIndex = 298
        Me.txtTelefone1.Text = "Telefone 1"
        Me.txtTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTelefone1.Visible = False
        '
        'chkBloqueado1
        '
        Me.chkBloqueado1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueado1.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueado1.Location = New System.Drawing.Point(208, 8)
        Me.chkBloqueado1.Name = "chkBloqueado1"
        Me.chkBloqueado1.Size = New System.Drawing.Size(160, 22)
        Me.chkBloqueado1.TabIndex = 296
        Me.chkBloqueado1.TabStop = False
        Me.chkBloqueado1.Text = "Nao aceitar Pendura 1"
        Me.chkBloqueado1.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Divide_Assinada
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(762, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelInfos)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Divide_Assinada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Clientes Conta Assinada ::"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
