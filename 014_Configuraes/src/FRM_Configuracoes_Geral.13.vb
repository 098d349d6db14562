Imports ElroTor.Configuracoes
Imports ElroTor.Classes
Imports ElroTor.Componentes
Imports ElroTor.Classes.ClassesPerifericos

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        '
        'txtCompras_Servidor_SMTP
        '
        Me.txtCompras_Servidor_SMTP.Location = New System.Drawing.Point(120, 58)
        Me.txtCompras_Servidor_SMTP.MaxLength = 100
        Me.txtCompras_Servidor_SMTP.MostrarMensagem = True
        Me.txtCompras_Servidor_SMTP.Name = "txtCompras_Servidor_SMTP"
        Me.txtCompras_Servidor_SMTP.Size = New System.Drawing.Size(256, 20)
        Me.txtCompras_Servidor_SMTP.TabIndex = 2
        Me.txtCompras_Servidor_SMTP.Tag = "OBRIGATORIO"
        '
        'txtCompras_Endereco_Email
        '
        Me.txtCompras_Endereco_Email.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_Endereco_Email.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCompras_Endereco_Email.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_Endereco_Email.Foco = Controles.TextoNumerico.TipoGotFocus.NENHUM
        Me.txtCompras_Endereco_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras_Endereco_Email.ForeColor = System.Drawing.Color.Navy
        Me.txtCompras_Endereco_Email.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUM
        Me.txtCompras_Endereco_Email.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MINUSCULA
        Me.txtCompras_Endereco_Email.Location = New System.Drawing.Point(120, 154)
        Me.txtCompras_Endereco_Email.MaxLength = 100
        Me.txtCompras_Endereco_Email.MostrarMensagem = True
        Me.txtCompras_Endereco_Email.Name = "txtCompras_Endereco_Email"
        Me.txtCompras_Endereco_Email.Size = New System.Drawing.Size(256, 20)
        Me.txtCompras_Endereco_Email.TabIndex = 5
        Me.txtCompras_Endereco_Email.Tag = "OBRIGATORIO"
        '
        'lblComprasServidorSMTP
        '
        Me.lblComprasServidorSMTP.BackColor = System.Drawing.Color.Transparent
        Me.lblComprasServidorSMTP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComprasServidorSMTP.ForeColor = System.Drawing.Color.Navy
        Me.lblComprasServidorSMTP.Location = New System.Drawing.Point(16, 58)
        Me.lblComprasServidorSMTP.Name = "lblComprasServidorSMTP"
        Me.lblComprasServidorSMTP.Size = New System.Drawing.Size(96, 20)
        Me.lblComprasServidorSMTP.TabIndex = 258
        Me.lblComprasServidorSMTP.Text = "SMTP Servidor:"
        Me.lblComprasServidorSMTP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComprasEmail
        '
        Me.lblComprasEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblComprasEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComprasEmail.ForeColor = System.Drawing.Color.Navy
        Me.lblComprasEmail.Location = New System.Drawing.Point(16, 154)
        Me.lblComprasEmail.Name = "lblComprasEmail"
        Me.lblComprasEmail.Size = New System.Drawing.Size(96, 20)
        Me.lblComprasEmail.TabIndex = 257
        Me.lblComprasEmail.Text = "Email:"
        Me.lblComprasEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompras_Nome_Exibicao_Email
        '
        Me.txtCompras_Nome_Exibicao_Email.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_Nome_Exibicao_Email.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCompras_Nome_Exibicao_Email.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_Nome_Exibicao_Email.Foco = Controles.TextoNumerico.TipoGotFocus.NENHUM
        Me.txtCompras_Nome_Exibicao_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras_Nome_Exibicao_Email.ForeColor = System.Drawing.Color.Navy
        Me.txtCompras_Nome_Exibicao_Email.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUM
        Me.txtCompras_Nome_Exibicao_Email.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MINUSCULA
        Me.txtCompras_Nome_Exibicao_Email.Location = New System.Drawing.Point(120, 26)
        Me.txtCompras_Nome_Exibicao_Email.MaxLength = 100
        Me.txtCompras_Nome_Exibicao_Email.MostrarMensagem = True
        Me.txtCompras_Nome_Exibicao_Email.Name = "txtCompras_Nome_Exibicao_Email"
        Me.txtCompras_Nome_Exibicao_Email.Size = New System.Drawing.Size(256, 20)
        Me.txtCompras_Nome_Exibicao_Email.TabIndex = 1
        Me.txtCompras_Nome_Exibicao_Email.Tag = "OBRIGATORIO"
        '
        'txtCompras_SMTPSenha
        '
        Me.txtCompras_SMTPSenha.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_SMTPSenha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.CINZA
        Me.txtCompras_SMTPSenha.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtCompras_SMTPSenha.Foco = Controles.TextoNumerico.TipoGotFocus.NENHUM
        Me.txtCompras_SMTPSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras_SMTPSenha.ForeColor = System.Drawing.Color.Navy
        Me.txtCompras_SMTPSenha.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUM
        Me.txtCompras_SMTPSenha.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCompras_SMTPSenha.Location = New System.Drawing.Point(120, 122)
        Me.txtCompras_SMTPSenha.MaxLength = 100
        Me.txtCompras_SMTPSenha.MostrarMensagem = True
        Me.txtCompras_SMTPSenha.Name = "txtCompras_SMTPSenha"
        Me.txtCompras_SMTPSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCompras_SMTPSenha.Size = New System.Drawing.Size(256, 20)
        Me.txtCompras_SMTPSenha.TabIndex = 4
        Me.txtCompras_SMTPSenha.Tag = "OBRIGATORIO"
        '
        'lblComprasNomeEmail
        '
        Me.lblComprasNomeEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblComprasNomeEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComprasNomeEmail.ForeColor = System.Drawing.Color.Navy
        Me.lblComprasNomeEmail.Location = New System.Drawing.Point(16, 26)
        Me.lblComprasNomeEmail.Name = "lblComprasNomeEmail"
        Me.lblComprasNomeEmail.Size = New System.Drawing.Size(112, 20)
        Me.lblComprasNomeEmail.TabIndex = 256
        Me.lblComprasNomeEmail.Text = "Nome p/ Exibição:"
        Me.lblComprasNomeEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Monitor
        '
        Me.TabPage_Config_Monitor.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Monitor.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Monitor.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Monitor.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Monitor.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Monitor.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Monitor.Controls.Add(Me.StiGroupBox12)
        Me.TabPage_Config_Monitor.Name = "TabPage_Config_Monitor"
        Me.TabPage_Config_Monitor.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Monitor.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Monitor.Text = "Mo&nitor"
        '
        'StiGroupBox12
        '
        Me.StiGroupBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiGroupBox12.Controls.Add(Me.pnlMonitorStatioKDS)
        Me.StiGroupBox12.Controls.Add(Me.pnlMonitorEntrega)
        Me.StiGroupBox12.Controls.Add(Me.pnlMonitorBalcao)
        Me.StiGroupBox12.Controls.Add(Me.pnlMonitorCartao)
        Me.StiGroupBox12.Controls.Add(Me.pnlMonitorMesa)
        Me.StiGroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox12.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox12.Name = "StiGroupBox12"
        Me.StiGroupBox12.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox12.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox12.TabIndex = 0
        Me.StiGroupBox12.TabStop = False
        '
        'pnlMonitorStatioKDS
        '
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label66)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa10)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label65)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa9)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label64)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa8)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label63)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa7)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label62)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa6)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label61)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa5)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label60)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa4)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label59)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa3)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label58)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa2)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label57)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label55)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbNenhum)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label54)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCozinha)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbBar)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label35)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa10_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa9_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbNenhum_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa8_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCozinha_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbBar_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa7_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa6_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa5_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa4_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa3_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.cbCopa2_S)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label67)
        Me.pnlMonitorStatioKDS.Controls.Add(Me.Label68)
        Me.pnlMonitorStatioKDS.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMonitorStatioKDS.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMonitorStatioKDS.Location = New System.Drawing.Point(576, 16)
        Me.pnlMonitorStatioKDS.Name = "pnlMonitorStatioKDS"
        Me.pnlMonitorStatioKDS.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMonitorStatioKDS.Size = New System.Drawing.Size(184, 368)
        Me.pnlMonitorStatioKDS.TabIndex = 4
        Me.pnlMonitorStatioKDS.TabStop = False
        Me.pnlMonitorStatioKDS.Text = "Station KDS"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Navy
        Me.Label66.Location = New System.Drawing.Point(10, 336)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(56, 20)
        Me.Label66.TabIndex = 281
        Me.Label66.Text = "COPA 10"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa10
        '
        Me.cbCopa10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa10.Location = New System.Drawing.Point(72, 336)
        Me.cbCopa10.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa10.Name = "cbCopa10"
        Me.cbCopa10.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa10.TabIndex = 280
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Navy
        Me.Label65.Location = New System.Drawing.Point(10, 312)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(56, 20)
        Me.Label65.TabIndex = 279
        Me.Label65.Text = "COPA 9"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa9
        '
        Me.cbCopa9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa9.Location = New System.Drawing.Point(72, 312)
        Me.cbCopa9.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa9.Name = "cbCopa9"
        Me.cbCopa9.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa9.TabIndex = 278
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Navy
        Me.Label64.Location = New System.Drawing.Point(10, 288)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(56, 20)
        Me.Label64.TabIndex = 277
        Me.Label64.Text = "COPA 8"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa8
        '
        Me.cbCopa8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa8.Location = New System.Drawing.Point(72, 288)
        Me.cbCopa8.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa8.Name = "cbCopa8"
        Me.cbCopa8.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa8.TabIndex = 276
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Navy
        Me.Label63.Location = New System.Drawing.Point(10, 264)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 20)
        Me.Label63.TabIndex = 275
        Me.Label63.Text = "COPA 7"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa7
        '
        Me.cbCopa7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa7.Location = New System.Drawing.Point(72, 264)
        Me.cbCopa7.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa7.Name = "cbCopa7"
        Me.cbCopa7.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa7.TabIndex = 274
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Navy
        Me.Label62.Location = New System.Drawing.Point(10, 240)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(56, 20)
        Me.Label62.TabIndex = 273
        Me.Label62.Text = "COPA 6"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa6
        '
        Me.cbCopa6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa6.Location = New System.Drawing.Point(72, 240)
        Me.cbCopa6.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa6.Name = "cbCopa6"
        Me.cbCopa6.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa6.TabIndex = 272
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Navy
        Me.Label61.Location = New System.Drawing.Point(10, 216)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(56, 20)
        Me.Label61.TabIndex = 271
        Me.Label61.Text = "COPA 5"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa5
        '
        Me.cbCopa5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa5.Location = New System.Drawing.Point(72, 216)
        Me.cbCopa5.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa5.Name = "cbCopa5"
        Me.cbCopa5.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa5.TabIndex = 270
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Navy
        Me.Label60.Location = New System.Drawing.Point(10, 192)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(56, 20)
        Me.Label60.TabIndex = 269
        Me.Label60.Text = "COPA 4"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa4
        '
        Me.cbCopa4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa4.Location = New System.Drawing.Point(72, 192)
        Me.cbCopa4.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa4.Name = "cbCopa4"
        Me.cbCopa4.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa4.TabIndex = 268
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Navy
        Me.Label59.Location = New System.Drawing.Point(10, 168)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(56, 20)
        Me.Label59.TabIndex = 267
        Me.Label59.Text = "COPA 3"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa3
        '
        Me.cbCopa3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa3.Location = New System.Drawing.Point(72, 168)
        Me.cbCopa3.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa3.Name = "cbCopa3"
        Me.cbCopa3.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa3.TabIndex = 266
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Navy
        Me.Label58.Location = New System.Drawing.Point(10, 144)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 20)
        Me.Label58.TabIndex = 265
        Me.Label58.Text = "COPA 2"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa2
        '
        Me.cbCopa2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa2.Location = New System.Drawing.Point(72, 144)
        Me.cbCopa2.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa2.Name = "cbCopa2"
        Me.cbCopa2.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa2.TabIndex = 264
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Navy
        Me.Label57.Location = New System.Drawing.Point(10, 120)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(56, 20)
        Me.Label57.TabIndex = 263
        Me.Label57.Text = "COPA"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa
        '
        Me.cbCopa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa.Location = New System.Drawing.Point(72, 120)
        Me.cbCopa.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa.Name = "cbCopa"
        Me.cbCopa.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa.TabIndex = 262
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Navy
        Me.Label55.Location = New System.Drawing.Point(10, 96)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(56, 20)
        Me.Label55.TabIndex = 261
        Me.Label55.Text = "NENHUM"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbNenhum
        '
        Me.cbNenhum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbNenhum.Location = New System.Drawing.Point(72, 96)
        Me.cbNenhum.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbNenhum.Name = "cbNenhum"
        Me.cbNenhum.Size = New System.Drawing.Size(40, 21)
        Me.cbNenhum.TabIndex = 260
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Navy
        Me.Label54.Location = New System.Drawing.Point(10, 72)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 20)
        Me.Label54.TabIndex = 259
        Me.Label54.Text = "COZINHA"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCozinha
        '
        Me.cbCozinha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCozinha.Location = New System.Drawing.Point(72, 72)
        Me.cbCozinha.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCozinha.Name = "cbCozinha"
        Me.cbCozinha.Size = New System.Drawing.Size(40, 21)
        Me.cbCozinha.TabIndex = 258
        '
        'cbBar
        '
        Me.cbBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbBar.Location = New System.Drawing.Point(72, 48)
        Me.cbBar.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbBar.Name = "cbBar"
        Me.cbBar.Size = New System.Drawing.Size(40, 21)
        Me.cbBar.TabIndex = 14
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.Location = New System.Drawing.Point(10, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 20)
        Me.Label35.TabIndex = 257
        Me.Label35.Text = "BAR"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCopa10_S
        '
        Me.cbCopa10_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa10_S.Location = New System.Drawing.Point(128, 336)
        Me.cbCopa10_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa10_S.Name = "cbCopa10_S"
        Me.cbCopa10_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa10_S.TabIndex = 280
        '
        'cbCopa_S
        '
        Me.cbCopa_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa_S.Location = New System.Drawing.Point(128, 120)
        Me.cbCopa_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa_S.Name = "cbCopa_S"
        Me.cbCopa_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa_S.TabIndex = 262
        '
        'cbCopa9_S
        '
        Me.cbCopa9_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa9_S.Location = New System.Drawing.Point(128, 312)
        Me.cbCopa9_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa9_S.Name = "cbCopa9_S"
        Me.cbCopa9_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa9_S.TabIndex = 278
        '
        'cbNenhum_S
        '
        Me.cbNenhum_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbNenhum_S.Location = New System.Drawing.Point(128, 96)
        Me.cbNenhum_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbNenhum_S.Name = "cbNenhum_S"
        Me.cbNenhum_S.Size = New System.Drawing.Size(40, 21)
        Me.cbNenhum_S.TabIndex = 260
        '
        'cbCopa8_S
        '
        Me.cbCopa8_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa8_S.Location = New System.Drawing.Point(128, 288)
        Me.cbCopa8_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa8_S.Name = "cbCopa8_S"
        Me.cbCopa8_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa8_S.TabIndex = 276
        '
        'cbCozinha_S
        '
        Me.cbCozinha_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCozinha_S.Location = New System.Drawing.Point(128, 72)
        Me.cbCozinha_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCozinha_S.Name = "cbCozinha_S"
        Me.cbCozinha_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCozinha_S.TabIndex = 258
        '
        'cbBar_S
        '
        Me.cbBar_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbBar_S.Location = New System.Drawing.Point(128, 48)
        Me.cbBar_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbBar_S.Name = "cbBar_S"
        Me.cbBar_S.Size = New System.Drawing.Size(40, 21)
        Me.cbBar_S.TabIndex = 14
        '
        'cbCopa7_S
        '
        Me.cbCopa7_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa7_S.Location = New System.Drawing.Point(128, 264)
        Me.cbCopa7_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa7_S.Name = "cbCopa7_S"
        Me.cbCopa7_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa7_S.TabIndex = 274
        '
        'cbCopa6_S
        '
        Me.cbCopa6_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa6_S.Location = New System.Drawing.Point(128, 240)
        Me.cbCopa6_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa6_S.Name = "cbCopa6_S"
        Me.cbCopa6_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa6_S.TabIndex = 272
        '
        'cbCopa5_S
        '
        Me.cbCopa5_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa5_S.Location = New System.Drawing.Point(128, 216)
        Me.cbCopa5_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa5_S.Name = "cbCopa5_S"
        Me.cbCopa5_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa5_S.TabIndex = 270
        '
        'cbCopa4_S
        '
        Me.cbCopa4_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa4_S.Location = New System.Drawing.Point(128, 192)
        Me.cbCopa4_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa4_S.Name = "cbCopa4_S"
        Me.cbCopa4_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa4_S.TabIndex = 268
        '
        'cbCopa3_S
        '
        Me.cbCopa3_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa3_S.Location = New System.Drawing.Point(128, 168)
        Me.cbCopa3_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa3_S.Name = "cbCopa3_S"
        Me.cbCopa3_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa3_S.TabIndex = 266
        '
        'cbCopa2_S
        '
        Me.cbCopa2_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCopa2_S.Location = New System.Drawing.Point(128, 144)
        Me.cbCopa2_S.Maximum = New Decimal(New Integer() {199, 0, 0, 0})
        Me.cbCopa2_S.Name = "cbCopa2_S"
        Me.cbCopa2_S.Size = New System.Drawing.Size(40, 21)
        Me.cbCopa2_S.TabIndex = 264
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Navy
        Me.Label67.Location = New System.Drawing.Point(72, 30)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(48, 16)
        Me.Label67.TabIndex = 282
        Me.Label67.Text = "Primary"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Navy
        Me.Label68.Location = New System.Drawing.Point(128, 30)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(40, 16)
        Me.Label68.TabIndex = 282
        Me.Label68.Text = "Slave"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMonitorEntrega
        '
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa10)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa9)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa8)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa6)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa5)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa4)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa7)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa3)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa2)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Nenhum)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Cozinha)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Bar)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega_Copa)
        Me.pnlMonitorEntrega.Controls.Add(Me.chkMonitor_Imprimir_Entrega)
        Me.pnlMonitorEntrega.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMonitorEntrega.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMonitorEntrega.Location = New System.Drawing.Point(436, 16)
        Me.pnlMonitorEntrega.Name = "pnlMonitorEntrega"
        Me.pnlMonitorEntrega.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMonitorEntrega.Size = New System.Drawing.Size(128, 368)
        Me.pnlMonitorEntrega.TabIndex = 3
        Me.pnlMonitorEntrega.TabStop = False
        Me.pnlMonitorEntrega.Text = "Entrega"
        '
        'chkMonitor_Imprimir_Entrega_Copa10
        '
        Me.chkMonitor_Imprimir_Entrega_Copa10.Location = New System.Drawing.Point(16, 336)
        Me.chkMonitor_Imprimir_Entrega_Copa10.Name = "chkMonitor_Imprimir_Entrega_Copa10"
        Me.chkMonitor_Imprimir_Entrega_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa10.Properties.Caption = "COPA 10"
        Me.chkMonitor_Imprimir_Entrega_Copa10.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa10.TabIndex = 13
        Me.chkMonitor_Imprimir_Entrega_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa9
        '
        Me.chkMonitor_Imprimir_Entrega_Copa9.Location = New System.Drawing.Point(16, 312)
        Me.chkMonitor_Imprimir_Entrega_Copa9.Name = "chkMonitor_Imprimir_Entrega_Copa9"
        Me.chkMonitor_Imprimir_Entrega_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa9.Properties.Caption = "COPA 9"
        Me.chkMonitor_Imprimir_Entrega_Copa9.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa9.TabIndex = 12
        Me.chkMonitor_Imprimir_Entrega_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa8
        '
        Me.chkMonitor_Imprimir_Entrega_Copa8.Location = New System.Drawing.Point(16, 288)
        Me.chkMonitor_Imprimir_Entrega_Copa8.Name = "chkMonitor_Imprimir_Entrega_Copa8"
        Me.chkMonitor_Imprimir_Entrega_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa8.Properties.Caption = "COPA 8"
        Me.chkMonitor_Imprimir_Entrega_Copa8.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa8.TabIndex = 11
        Me.chkMonitor_Imprimir_Entrega_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa6
        '
        Me.chkMonitor_Imprimir_Entrega_Copa6.Location = New System.Drawing.Point(16, 240)
        Me.chkMonitor_Imprimir_Entrega_Copa6.Name = "chkMonitor_Imprimir_Entrega_Copa6"
        Me.chkMonitor_Imprimir_Entrega_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa6.Properties.Caption = "COPA 6"
        Me.chkMonitor_Imprimir_Entrega_Copa6.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa6.TabIndex = 9
        Me.chkMonitor_Imprimir_Entrega_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa5
        '
        Me.chkMonitor_Imprimir_Entrega_Copa5.Location = New System.Drawing.Point(16, 216)
        Me.chkMonitor_Imprimir_Entrega_Copa5.Name = "chkMonitor_Imprimir_Entrega_Copa5"
        Me.chkMonitor_Imprimir_Entrega_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa5.Properties.Caption = "COPA 5"
        Me.chkMonitor_Imprimir_Entrega_Copa5.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa5.TabIndex = 8
        Me.chkMonitor_Imprimir_Entrega_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa4
        '
        Me.chkMonitor_Imprimir_Entrega_Copa4.Location = New System.Drawing.Point(16, 192)
        Me.chkMonitor_Imprimir_Entrega_Copa4.Name = "chkMonitor_Imprimir_Entrega_Copa4"
        Me.chkMonitor_Imprimir_Entrega_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa4.Properties.Caption = "COPA 4"
        Me.chkMonitor_Imprimir_Entrega_Copa4.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa4.TabIndex = 7
        Me.chkMonitor_Imprimir_Entrega_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa7
        '
        Me.chkMonitor_Imprimir_Entrega_Copa7.Location = New System.Drawing.Point(16, 264)
        Me.chkMonitor_Imprimir_Entrega_Copa7.Name = "chkMonitor_Imprimir_Entrega_Copa7"
        Me.chkMonitor_Imprimir_Entrega_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa7.Properties.Caption = "COPA 7"
        Me.chkMonitor_Imprimir_Entrega_Copa7.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa7.TabIndex = 10
        Me.chkMonitor_Imprimir_Entrega_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Entrega_Copa3
        '
        Me.chkMonitor_Imprimir_Entrega_Copa3.Location = New System.Drawing.Point(16, 168)
        Me.chkMonitor_Imprimir_Entrega_Copa3.Name = "chkMonitor_Imprimir_Entrega_Copa3"
        Me.chkMonitor_Imprimir_Entrega_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Entrega_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Entrega_Copa3.Properties.Caption = "COPA 3"
        Me.chkMonitor_Imprimir_Entrega_Copa3.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Entrega_Copa3.TabIndex = 6
        Me.chkMonitor_Imprimir_Entrega_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
    End Sub

End Class
