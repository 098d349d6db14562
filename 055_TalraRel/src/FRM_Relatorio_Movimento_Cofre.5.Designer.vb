Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Movimento_Cofre))
        '
        'gboxTres
        '
        Me.gboxTres.Controls.Add(Me.lblCampo3_9)
        Me.gboxTres.Controls.Add(Me.PictureBox32)
        Me.gboxTres.Controls.Add(Me.txtCampo3_8)
        Me.gboxTres.Controls.Add(Me.lblCampo3_8)
        Me.gboxTres.Controls.Add(Me.PictureBox33)
        Me.gboxTres.Controls.Add(Me.txtCampo3_7)
        Me.gboxTres.Controls.Add(Me.lblCampo3_7)
        Me.gboxTres.Controls.Add(Me.PictureBox34)
        Me.gboxTres.Controls.Add(Me.lblCampo3_1)
        Me.gboxTres.Controls.Add(Me.txtCampo3_6)
        Me.gboxTres.Controls.Add(Me.lblCampo3_6)
        Me.gboxTres.Controls.Add(Me.PictureBox25)
        Me.gboxTres.Controls.Add(Me.txtCampo3_5)
        Me.gboxTres.Controls.Add(Me.lblCampo3_5)
        Me.gboxTres.Controls.Add(Me.PictureBox26)
        Me.gboxTres.Controls.Add(Me.txtCampo3_4)
        Me.gboxTres.Controls.Add(Me.lblCampo3_4)
        Me.gboxTres.Controls.Add(Me.PictureBox27)
        Me.gboxTres.Controls.Add(Me.txtCampo3_3)
        Me.gboxTres.Controls.Add(Me.lblCampo3_3)
        Me.gboxTres.Controls.Add(Me.PictureBox28)
        Me.gboxTres.Controls.Add(Me.txtCampo3_2)
        Me.gboxTres.Controls.Add(Me.lblCampo3_2)
        Me.gboxTres.Controls.Add(Me.PictureBox29)
        Me.gboxTres.Controls.Add(Me.txtCampo3_1)
        Me.gboxTres.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTres.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxTres.Location = New System.Drawing.Point(360, 232)
        Me.gboxTres.Name = "gboxTres"
        Me.gboxTres.Size = New System.Drawing.Size(352, 372)
        Me.gboxTres.TabIndex = 2
        Me.gboxTres.TabStop = False
        Me.gboxTres.Text = " 3. Movimento Diário de Cofre (Troco)"
        '
        'txtCampo3_11
        '
        Me.txtCampo3_11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_11.BackColor = System.Drawing.Color.White
        Me.txtCampo3_11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_11.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCampo3_11.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_11.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_11.Location = New System.Drawing.Point(265, 344)
        Me.txtCampo3_11.MaxLength = 10
        Me.txtCampo3_11.Name = "txtCampo3_11"
        Me.txtCampo3_11.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_11.TabIndex = 10
        Me.txtCampo3_11.Tag = ""
        Me.txtCampo3_11.Text = "0,00"
        Me.txtCampo3_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_11
        '
        Me.lblCampo3_11.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_11.Location = New System.Drawing.Point(9, 344)
        Me.lblCampo3_11.Name = "lblCampo3_11"
        Me.lblCampo3_11.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_11.TabIndex = 245
        Me.lblCampo3_11.Text = "3.11 Recolhimento Eletrônico"
        Me.lblCampo3_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(9, 336)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 243
        Me.PictureBox30.TabStop = False
        '
        'txtCampo3_10
        '
        Me.txtCampo3_10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_10.BackColor = System.Drawing.Color.White
        Me.txtCampo3_10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_10.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_10.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_10.Location = New System.Drawing.Point(265, 312)
        Me.txtCampo3_10.MaxLength = 10
        Me.txtCampo3_10.Name = "txtCampo3_10"
        Me.txtCampo3_10.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_10.TabIndex = 9
        Me.txtCampo3_10.Tag = ""
        Me.txtCampo3_10.Text = "0,00"
        Me.txtCampo3_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_10
        '
        Me.lblCampo3_10.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_10.Location = New System.Drawing.Point(9, 312)
        Me.lblCampo3_10.Name = "lblCampo3_10"
        Me.lblCampo3_10.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_10.TabIndex = 242
        Me.lblCampo3_10.Text = "3.10 Recolhimento Efetuado em Vale Refeição"
        Me.lblCampo3_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(9, 304)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 240
        Me.PictureBox31.TabStop = False
        '
        'txtCampo3_9
        '
        Me.txtCampo3_9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_9.BackColor = System.Drawing.Color.White
        Me.txtCampo3_9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_9.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_9.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_9.Location = New System.Drawing.Point(265, 280)
        Me.txtCampo3_9.MaxLength = 10
        Me.txtCampo3_9.Name = "txtCampo3_9"
        Me.txtCampo3_9.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_9.TabIndex = 8
        Me.txtCampo3_9.Tag = ""
        Me.txtCampo3_9.Text = "0,00"
        Me.txtCampo3_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_9
        '
        Me.lblCampo3_9.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_9.Location = New System.Drawing.Point(9, 280)
        Me.lblCampo3_9.Name = "lblCampo3_9"
        Me.lblCampo3_9.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_9.TabIndex = 239
        Me.lblCampo3_9.Text = "3.9 Recolhimento Efetuado em Dinheiro"
        Me.lblCampo3_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox32
        '
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(9, 272)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 237
        Me.PictureBox32.TabStop = False
        '
        'txtCampo3_8
        '
        Me.txtCampo3_8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_8.BackColor = System.Drawing.Color.White
        Me.txtCampo3_8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_8.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_8.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_8.Location = New System.Drawing.Point(265, 248)
        Me.txtCampo3_8.MaxLength = 10
        Me.txtCampo3_8.Name = "txtCampo3_8"
        Me.txtCampo3_8.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_8.TabIndex = 7
        Me.txtCampo3_8.Tag = ""
        Me.txtCampo3_8.Text = "0,00"
        Me.txtCampo3_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_8
        '
        Me.lblCampo3_8.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_8.Location = New System.Drawing.Point(9, 248)
        Me.lblCampo3_8.Name = "lblCampo3_8"
        Me.lblCampo3_8.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_8.TabIndex = 236
        Me.lblCampo3_8.Text = "3.8 Recolhimento Efetuado em Cheque"
        Me.lblCampo3_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(9, 240)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 234
        Me.PictureBox33.TabStop = False
        '
        'txtCampo3_7
        '
        Me.txtCampo3_7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_7.BackColor = System.Drawing.Color.White
        Me.txtCampo3_7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_7.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_7.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_7.Location = New System.Drawing.Point(265, 216)
        Me.txtCampo3_7.MaxLength = 10
        Me.txtCampo3_7.Name = "txtCampo3_7"
        Me.txtCampo3_7.ReadOnly = True
        Me.txtCampo3_7.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_7.TabIndex = 6
        Me.txtCampo3_7.TabStop = False
        Me.txtCampo3_7.Tag = ""
        Me.txtCampo3_7.Text = "2111,00"
        Me.txtCampo3_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_7
        '
        Me.lblCampo3_7.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_7.Location = New System.Drawing.Point(9, 216)
        Me.lblCampo3_7.Name = "lblCampo3_7"
        Me.lblCampo3_7.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_7.TabIndex = 233
        Me.lblCampo3_7.Text = "3.7 Ajuste de Caixa (Uso Contábil)"
        Me.lblCampo3_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox34
        '
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(9, 208)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 231
        Me.PictureBox34.TabStop = False
        '
        'lblCampo3_1
        '
        Me.lblCampo3_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_1.Location = New System.Drawing.Point(8, 24)
        Me.lblCampo3_1.Name = "lblCampo3_1"
        Me.lblCampo3_1.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_1.TabIndex = 230
        Me.lblCampo3_1.Text = "3.1 Saldo Anterior"
        Me.lblCampo3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCampo3_6
        '
        Me.txtCampo3_6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_6.BackColor = System.Drawing.Color.White
        Me.txtCampo3_6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_6.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_6.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_6.Location = New System.Drawing.Point(264, 184)
        Me.txtCampo3_6.MaxLength = 10
        Me.txtCampo3_6.Name = "txtCampo3_6"
        Me.txtCampo3_6.ReadOnly = True
        Me.txtCampo3_6.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_6.TabIndex = 5
        Me.txtCampo3_6.TabStop = False
        Me.txtCampo3_6.Tag = ""
        Me.txtCampo3_6.Text = "1385,35"
        Me.txtCampo3_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_6
        '
        Me.lblCampo3_6.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_6.Location = New System.Drawing.Point(8, 184)
        Me.lblCampo3_6.Name = "lblCampo3_6"
        Me.lblCampo3_6.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_6.TabIndex = 229
        Me.lblCampo3_6.Text = "3.6 Saldo a Depositar"
        Me.lblCampo3_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(8, 176)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 227
        Me.PictureBox25.TabStop = False
        '
        'txtCampo3_5
        '
        Me.txtCampo3_5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_5.BackColor = System.Drawing.Color.White
        Me.txtCampo3_5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_5.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_5.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_5.Location = New System.Drawing.Point(264, 152)
        Me.txtCampo3_5.MaxLength = 10
        Me.txtCampo3_5.Name = "txtCampo3_5"
        Me.txtCampo3_5.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_5.TabIndex = 4
        Me.txtCampo3_5.Tag = ""
        Me.txtCampo3_5.Text = "0,00"
        Me.txtCampo3_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_5
        '
        Me.lblCampo3_5.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_5.Location = New System.Drawing.Point(8, 152)
        Me.lblCampo3_5.Name = "lblCampo3_5"
        Me.lblCampo3_5.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_5.TabIndex = 226
        Me.lblCampo3_5.Text = "3.5 (-) Pequenas Despesas Efetuadas"
        Me.lblCampo3_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(8, 144)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 224
        Me.PictureBox26.TabStop = False
        '
        'txtCampo3_4
        '
        Me.txtCampo3_4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_4.BackColor = System.Drawing.Color.White
        Me.txtCampo3_4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_4.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_4.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_4.Location = New System.Drawing.Point(264, 120)
        Me.txtCampo3_4.MaxLength = 10
        Me.txtCampo3_4.Name = "txtCampo3_4"
        Me.txtCampo3_4.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_4.TabIndex = 3
        Me.txtCampo3_4.Tag = ""
        Me.txtCampo3_4.Text = "0,00"
        Me.txtCampo3_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_4
        '
        Me.lblCampo3_4.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_4.Location = New System.Drawing.Point(8, 120)
        Me.lblCampo3_4.Name = "lblCampo3_4"
        Me.lblCampo3_4.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_4.TabIndex = 223
        Me.lblCampo3_4.Text = "3.4 (-) Troco Depositado Após Transp. Valores"
        Me.lblCampo3_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(8, 112)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 221
        Me.PictureBox27.TabStop = False
        '
        'txtCampo3_3
        '
        Me.txtCampo3_3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_3.BackColor = System.Drawing.Color.White
        Me.txtCampo3_3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_3.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_3.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_3.Location = New System.Drawing.Point(264, 88)
        Me.txtCampo3_3.MaxLength = 10
        Me.txtCampo3_3.Name = "txtCampo3_3"
        Me.txtCampo3_3.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_3.TabIndex = 2
        Me.txtCampo3_3.Tag = ""
        Me.txtCampo3_3.Text = "0,00"
        Me.txtCampo3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_3
        '
        Me.lblCampo3_3.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_3.Location = New System.Drawing.Point(8, 88)
        Me.lblCampo3_3.Name = "lblCampo3_3"
        Me.lblCampo3_3.Size = New System.Drawing.Size(256, 20)
        Me.lblCampo3_3.TabIndex = 220
        Me.lblCampo3_3.Text = "3.3 (-) Troco Depositado Antes Transp. Valores"
        Me.lblCampo3_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(8, 80)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 218
        Me.PictureBox28.TabStop = False
        '
        'txtCampo3_2
        '
        Me.txtCampo3_2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_2.BackColor = System.Drawing.Color.White
        Me.txtCampo3_2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_2.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_2.Location = New System.Drawing.Point(264, 56)
        Me.txtCampo3_2.MaxLength = 10
        Me.txtCampo3_2.Name = "txtCampo3_2"
        Me.txtCampo3_2.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_2.TabIndex = 1
        Me.txtCampo3_2.Tag = ""
        Me.txtCampo3_2.Text = "0,00"
        Me.txtCampo3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo3_2
        '
        Me.lblCampo3_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo3_2.Location = New System.Drawing.Point(8, 56)
        Me.lblCampo3_2.Name = "lblCampo3_2"
        Me.lblCampo3_2.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo3_2.TabIndex = 217
        Me.lblCampo3_2.Text = "3.2 (+) Troco Recebido"
        Me.lblCampo3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 215
        Me.PictureBox29.TabStop = False
        '
        'txtCampo3_1
        '
        Me.txtCampo3_1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_1.BackColor = System.Drawing.Color.White
        Me.txtCampo3_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtCampo3_1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo3_1.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtCampo3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo3_1.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo3_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCampo3_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCampo3_1.Location = New System.Drawing.Point(264, 24)
        Me.txtCampo3_1.MaxLength = 10
        Me.txtCampo3_1.Name = "txtCampo3_1"
        Me.txtCampo3_1.ReadOnly = True
        Me.txtCampo3_1.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo3_1.TabIndex = 0
        Me.txtCampo3_1.TabStop = False
        Me.txtCampo3_1.Tag = ""
        Me.txtCampo3_1.Text = "1385,35"
        Me.txtCampo3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(208, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 445
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNoneGradient
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFromTopLeftToBottomRight
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageLighten
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageBrighten
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime "
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNoneGradient
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFromTopLeftToBottomRight
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageLighten
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageBrighten
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(184, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(840, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdNoneGradient
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFromTopLeftToBottomRight
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageLighten
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageBrighten
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.outlookHistorico)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.outlookVendas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.outlookOutro)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 38)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 0
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = False
        Me.OutlookPanelLojas.Controls.Add(Me.CheckEdit1)
        Me.OutlookPanelLojas.Controls.Add(Me.gcLoja)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 616)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelLojas.TabIndex = 4
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(5, 25)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.CheckEdit1.Properties.Caption = "[x]"
        Me.CheckEdit1.Size = New System.Drawing.Size(80, 19)
        Me.CheckEdit1.TabIndex = 0
        '
        'gcLoja
        '
        '
        'gcLoja.EmbeddedNavigator
        '
        Me.gcLoja.EmbeddedNavigator.Name = ""
        Me.gcLoja.Location = New System.Drawing.Point(8, 48)
        Me.gcLoja.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcLoja.MainView = Me.GridView5
        Me.gcLoja.Name = "gcLoja"
        Me.gcLoja.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gcLoja.Size = New System.Drawing.Size(254, 312)
        Me.gcLoja.TabIndex = 1
        Me.gcLoja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True

    End Sub

End Class
