Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()
        Me.chkMonitor_Imprimir_Mesa_Nenhum.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa_Nenhum.TabIndex = 3
        Me.chkMonitor_Imprimir_Mesa_Nenhum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Cozinha
        '
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Location = New System.Drawing.Point(16, 72)
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Name = "chkMonitor_Imprimir_Mesa_Cozinha"
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Properties.Caption = "COZINHA"
        Me.chkMonitor_Imprimir_Mesa_Cozinha.Size = New System.Drawing.Size(112, 19)
        Me.chkMonitor_Imprimir_Mesa_Cozinha.TabIndex = 2
        Me.chkMonitor_Imprimir_Mesa_Cozinha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Bar
        '
        Me.chkMonitor_Imprimir_Mesa_Bar.Location = New System.Drawing.Point(16, 48)
        Me.chkMonitor_Imprimir_Mesa_Bar.Name = "chkMonitor_Imprimir_Mesa_Bar"
        Me.chkMonitor_Imprimir_Mesa_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Bar.Properties.Caption = "BAR"
        Me.chkMonitor_Imprimir_Mesa_Bar.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Mesa_Bar.TabIndex = 1
        Me.chkMonitor_Imprimir_Mesa_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa_Copa
        '
        Me.chkMonitor_Imprimir_Mesa_Copa.Location = New System.Drawing.Point(16, 120)
        Me.chkMonitor_Imprimir_Mesa_Copa.Name = "chkMonitor_Imprimir_Mesa_Copa"
        Me.chkMonitor_Imprimir_Mesa_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa_Copa.Properties.Caption = "COPA"
        Me.chkMonitor_Imprimir_Mesa_Copa.Size = New System.Drawing.Size(96, 19)
        Me.chkMonitor_Imprimir_Mesa_Copa.TabIndex = 4
        Me.chkMonitor_Imprimir_Mesa_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMonitor_Imprimir_Mesa
        '
        Me.chkMonitor_Imprimir_Mesa.Location = New System.Drawing.Point(16, 24)
        Me.chkMonitor_Imprimir_Mesa.Name = "chkMonitor_Imprimir_Mesa"
        Me.chkMonitor_Imprimir_Mesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMonitor_Imprimir_Mesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonitor_Imprimir_Mesa.Properties.Caption = "Habilitada"
        Me.chkMonitor_Imprimir_Mesa.Size = New System.Drawing.Size(88, 19)
        Me.chkMonitor_Imprimir_Mesa.TabIndex = 0
        Me.chkMonitor_Imprimir_Mesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_FTP
        '
        Me.TabPage_Config_FTP.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_FTP.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_FTP.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_FTP.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_FTP.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_FTP.Appearance.PageClient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_FTP.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_FTP.Appearance.PageClient.Options.UseForeColor = True
        Me.TabPage_Config_FTP.Controls.Add(Me.StiGroupBox37)
        Me.TabPage_Config_FTP.Name = "TabPage_Config_FTP"
        Me.TabPage_Config_FTP.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_FTP.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_FTP.Text = "FTP"
        '
        'StiGroupBox37
        '
        Me.StiGroupBox37.Controls.Add(Me.StiGroupBox38)
        Me.StiGroupBox37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox37.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox37.Name = "StiGroupBox37"
        Me.StiGroupBox37.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox37.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox37.TabIndex = 1
        Me.StiGroupBox37.TabStop = False
        '
        'StiGroupBox38
        '
        Me.StiGroupBox38.Controls.Add(Me.Label85)
        Me.StiGroupBox38.Controls.Add(Me.txtSenhaFTP)
        Me.StiGroupBox38.Controls.Add(Me.Label86)
        Me.StiGroupBox38.Controls.Add(Me.txtUsuarioFTP)
        Me.StiGroupBox38.Controls.Add(Me.Label87)
        Me.StiGroupBox38.Controls.Add(Me.txtDominioFTP)
        Me.StiGroupBox38.Controls.Add(Me.txtPortaFTP)
        Me.StiGroupBox38.Controls.Add(Me.Label89)
        Me.StiGroupBox38.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox38.Location = New System.Drawing.Point(16, 24)
        Me.StiGroupBox38.Name = "StiGroupBox38"
        Me.StiGroupBox38.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox38.Size = New System.Drawing.Size(392, 160)
        Me.StiGroupBox38.TabIndex = 1
        Me.StiGroupBox38.TabStop = False
        Me.StiGroupBox38.Text = " FTP "
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Navy
        Me.Label85.Location = New System.Drawing.Point(16, 122)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(96, 20)
        Me.Label85.TabIndex = 262
        Me.Label85.Text = "Porta"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenhaFTP
        '
        Me.txtSenhaFTP.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtSenhaFTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSenhaFTP.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtSenhaFTP.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtSenhaFTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaFTP.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaFTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtSenhaFTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSenhaFTP.Location = New System.Drawing.Point(120, 90)
        Me.txtSenhaFTP.MaxLength = 100
        Me.txtSenhaFTP.MostrarMensagem = True
        Me.txtSenhaFTP.Name = "txtSenhaFTP"
        Me.txtSenhaFTP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaFTP.Size = New System.Drawing.Size(256, 20)
        Me.txtSenhaFTP.TabIndex = 3
        Me.txtSenhaFTP.Tag = ""
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Navy
        Me.Label86.Location = New System.Drawing.Point(16, 90)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(96, 20)
        Me.Label86.TabIndex = 260
        Me.Label86.Text = "Senha"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsuarioFTP
        '
        Me.txtUsuarioFTP.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtUsuarioFTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUsuarioFTP.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtUsuarioFTP.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtUsuarioFTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTP.ForeColor = System.Drawing.Color.Navy
        Me.txtUsuarioFTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtUsuarioFTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtUsuarioFTP.Location = New System.Drawing.Point(120, 58)
        Me.txtUsuarioFTP.MaxLength = 100
        Me.txtUsuarioFTP.MostrarMensagem = True
        Me.txtUsuarioFTP.Name = "txtUsuarioFTP"
        Me.txtUsuarioFTP.Size = New System.Drawing.Size(256, 20)
        Me.txtUsuarioFTP.TabIndex = 2
        Me.txtUsuarioFTP.Tag = ""
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Navy
        Me.Label87.Location = New System.Drawing.Point(16, 58)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(96, 20)
        Me.Label87.TabIndex = 258
        Me.Label87.Text = "Usuário"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDominioFTP
        '
        Me.txtDominioFTP.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtDominioFTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDominioFTP.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtDominioFTP.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtDominioFTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDominioFTP.ForeColor = System.Drawing.Color.Navy
        Me.txtDominioFTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtDominioFTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtDominioFTP.Location = New System.Drawing.Point(120, 26)
        Me.txtDominioFTP.MaxLength = 100
        Me.txtDominioFTP.MostrarMensagem = True
        Me.txtDominioFTP.Name = "txtDominioFTP"
        Me.txtDominioFTP.Size = New System.Drawing.Size(256, 20)
        Me.txtDominioFTP.TabIndex = 1
        Me.txtDominioFTP.Tag = ""
        '
        'txtPortaFTP
        '
        Me.txtPortaFTP.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtPortaFTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPortaFTP.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtPortaFTP.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtPortaFTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortaFTP.ForeColor = System.Drawing.Color.Navy
        Me.txtPortaFTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtPortaFTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtPortaFTP.Location = New System.Drawing.Point(120, 122)
        Me.txtPortaFTP.MaxLength = 100
        Me.txtPortaFTP.MostrarMensagem = True
        Me.txtPortaFTP.Name = "txtPortaFTP"
        Me.txtPortaFTP.Size = New System.Drawing.Size(72, 20)
        Me.txtPortaFTP.TabIndex = 4
        Me.txtPortaFTP.Tag = ""
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Navy
        Me.Label89.Location = New System.Drawing.Point(16, 26)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(88, 20)
        Me.Label89.TabIndex = 256
        Me.Label89.Text = "Servidor FTP"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_EMail
        '
        Me.TabPage_Config_EMail.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_EMail.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_EMail.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_EMail.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_EMail.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_EMail.Appearance.PageClient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_EMail.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_EMail.Appearance.PageClient.Options.UseForeColor = True
        Me.TabPage_Config_EMail.Controls.Add(Me.GroupBox6)
        Me.TabPage_Config_EMail.Name = "TabPage_Config_EMail"
        Me.TabPage_Config_EMail.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_EMail.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_EMail.Text = "E-mail"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.gbEmailDebitoAutomatico)
        Me.GroupBox6.Controls.Add(Me.StiGroupBox39)
        Me.GroupBox6.Controls.Add(Me.gbConteudoEmail)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(772, 491)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        '
        'gbEmailDebitoAutomatico
        '
        Me.gbEmailDebitoAutomatico.Controls.Add(Me.chkEnviarCopiaDeEmailParaCentral)
        Me.gbEmailDebitoAutomatico.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbEmailDebitoAutomatico.Location = New System.Drawing.Point(397, 20)
        Me.gbEmailDebitoAutomatico.Name = "gbEmailDebitoAutomatico"
        Me.gbEmailDebitoAutomatico.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbEmailDebitoAutomatico.Size = New System.Drawing.Size(372, 61)
        Me.gbEmailDebitoAutomatico.TabIndex = 267
        Me.gbEmailDebitoAutomatico.TabStop = False
        Me.gbEmailDebitoAutomatico.Text = "E-mail Débito Automático"
        '
        'chkEnviarCopiaDeEmailParaCentral
        '
        Me.chkEnviarCopiaDeEmailParaCentral.ForeColor = System.Drawing.Color.Navy
        Me.chkEnviarCopiaDeEmailParaCentral.Location = New System.Drawing.Point(9, 25)
        Me.chkEnviarCopiaDeEmailParaCentral.Name = "chkEnviarCopiaDeEmailParaCentral"
        Me.chkEnviarCopiaDeEmailParaCentral.Size = New System.Drawing.Size(219, 24)
        Me.chkEnviarCopiaDeEmailParaCentral.TabIndex = 6
        Me.chkEnviarCopiaDeEmailParaCentral.Text = "Enviar Copia De Email Para Central"
        '
        'StiGroupBox39
        '
        Me.StiGroupBox39.Controls.Add(Me.txtEmailDestinatarioTestes)
        Me.StiGroupBox39.Controls.Add(Me.Label117)
        Me.StiGroupBox39.Controls.Add(Me.btnTestarEnvioEmail)
        Me.StiGroupBox39.Controls.Add(Me.chkSSL)
        Me.StiGroupBox39.Controls.Add(Me.Label93)
        Me.StiGroupBox39.Controls.Add(Me.txtPorta)
        Me.StiGroupBox39.Controls.Add(Me.Label88)
        Me.StiGroupBox39.Controls.Add(Me.txtRemetente)
        Me.StiGroupBox39.Controls.Add(Me.txtSenhaEMail)
        Me.StiGroupBox39.Controls.Add(Me.Label90)
        Me.StiGroupBox39.Controls.Add(Me.txtUsuarioEMail)
        Me.StiGroupBox39.Controls.Add(Me.Label91)
        Me.StiGroupBox39.Controls.Add(Me.txtServidorSMTP)
        Me.StiGroupBox39.Controls.Add(Me.Label92)
        Me.StiGroupBox39.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox39.Location = New System.Drawing.Point(6, 20)
        Me.StiGroupBox39.Name = "StiGroupBox39"
        Me.StiGroupBox39.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox39.Size = New System.Drawing.Size(385, 259)
        Me.StiGroupBox39.TabIndex = 2
        Me.StiGroupBox39.TabStop = False
        Me.StiGroupBox39.Text = "Configurações de E-mail"
        '
        'txtEmailDestinatarioTestes
        '
        Me.txtEmailDestinatarioTestes.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtEmailDestinatarioTestes.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEmailDestinatarioTestes.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtEmailDestinatarioTestes.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtEmailDestinatarioTestes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailDestinatarioTestes.ForeColor = System.Drawing.Color.Navy
        Me.txtEmailDestinatarioTestes.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtEmailDestinatarioTestes.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtEmailDestinatarioTestes.Location = New System.Drawing.Point(117, 187)
        Me.txtEmailDestinatarioTestes.MaxLength = 100
        Me.txtEmailDestinatarioTestes.MostrarMensagem = True
        Me.txtEmailDestinatarioTestes.Name = "txtEmailDestinatarioTestes"
        Me.txtEmailDestinatarioTestes.Size = New System.Drawing.Size(256, 20)
        Me.txtEmailDestinatarioTestes.TabIndex = 272
        Me.txtEmailDestinatarioTestes.Tag = ""
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Navy
        Me.Label117.Location = New System.Drawing.Point(16, 183)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(103, 27)
        Me.Label117.TabIndex = 273
        Me.Label117.Text = "Email destinatário para testes"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTestarEnvioEmail
        '
        Me.btnTestarEnvioEmail.BackColor = System.Drawing.Color.Transparent
        Me.btnTestarEnvioEmail.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnTestarEnvioEmail.Image = Nothing
        Me.btnTestarEnvioEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTestarEnvioEmail.Location = New System.Drawing.Point(325, 213)
        Me.btnTestarEnvioEmail.Name = "btnTestarEnvioEmail"
        Me.btnTestarEnvioEmail.Size = New System.Drawing.Size(48, 23)
        Me.btnTestarEnvioEmail.TabIndex = 271
        Me.btnTestarEnvioEmail.Text = "Testar"
        Me.btnTestarEnvioEmail.UseVisualStyleBackColor = False
        '
        'chkSSL
        '
        Me.chkSSL.ForeColor = System.Drawing.Color.Navy
        Me.chkSSL.Location = New System.Drawing.Point(120, 156)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(104, 24)
        Me.chkSSL.TabIndex = 6
        Me.chkSSL.Text = "SSL"
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Navy
        Me.Label93.Location = New System.Drawing.Point(16, 130)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(96, 20)
        Me.Label93.TabIndex = 265
        Me.Label93.Text = "Porta"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPorta
        '
        Me.txtPorta.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtPorta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPorta.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtPorta.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtPorta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorta.ForeColor = System.Drawing.Color.Navy
        Me.txtPorta.Formatacao = Controles.TextoNumerico.TipoFormatacao.SO_NUMEROS
        Me.txtPorta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtPorta.Location = New System.Drawing.Point(120, 130)
        Me.txtPorta.MaxLength = 3
        Me.txtPorta.MostrarMensagem = True
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Size = New System.Drawing.Size(256, 20)
        Me.txtPorta.TabIndex = 5
        Me.txtPorta.Tag = ""
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Navy
        Me.Label88.Location = New System.Drawing.Point(16, 52)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(88, 20)
        Me.Label88.TabIndex = 262
        Me.Label88.Text = "Remetente"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRemetente
        '
        Me.txtRemetente.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtRemetente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtRemetente.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtRemetente.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtRemetente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemetente.ForeColor = System.Drawing.Color.Navy
        Me.txtRemetente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtRemetente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtRemetente.Location = New System.Drawing.Point(120, 52)
        Me.txtRemetente.MaxLength = 100
        Me.txtRemetente.MostrarMensagem = True
        Me.txtRemetente.Name = "txtRemetente"
        Me.txtRemetente.Size = New System.Drawing.Size(256, 20)
        Me.txtRemetente.TabIndex = 2
        Me.txtRemetente.Tag = ""
        '
        'txtSenhaEMail
        '
        Me.txtSenhaEMail.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtSenhaEMail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSenhaEMail.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtSenhaEMail.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtSenhaEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaEMail.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaEMail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtSenhaEMail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSenhaEMail.Location = New System.Drawing.Point(120, 104)
        Me.txtSenhaEMail.MaxLength = 100
        Me.txtSenhaEMail.MostrarMensagem = True
        Me.txtSenhaEMail.Name = "txtSenhaEMail"
        Me.txtSenhaEMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaEMail.Size = New System.Drawing.Size(256, 20)
        Me.txtSenhaEMail.TabIndex = 4
        Me.txtSenhaEMail.Tag = ""
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(16, 103)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(96, 20)
        Me.Label90.TabIndex = 260
        Me.Label90.Text = "Senha"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsuarioEMail
        '
        Me.txtUsuarioEMail.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtUsuarioEMail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUsuarioEMail.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtUsuarioEMail.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtUsuarioEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioEMail.ForeColor = System.Drawing.Color.Navy
        Me.txtUsuarioEMail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtUsuarioEMail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtUsuarioEMail.Location = New System.Drawing.Point(120, 78)
        Me.txtUsuarioEMail.MaxLength = 100
        Me.txtUsuarioEMail.MostrarMensagem = True
        Me.txtUsuarioEMail.Name = "txtUsuarioEMail"
        Me.txtUsuarioEMail.Size = New System.Drawing.Size(256, 20)
        Me.txtUsuarioEMail.TabIndex = 3
        Me.txtUsuarioEMail.Tag = ""
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Navy
        Me.Label91.Location = New System.Drawing.Point(16, 78)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(96, 20)
        Me.Label91.TabIndex = 258
        Me.Label91.Text = "Usuário"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtServidorSMTP
        '
        Me.txtServidorSMTP.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtServidorSMTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtServidorSMTP.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtServidorSMTP.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtServidorSMTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServidorSMTP.ForeColor = System.Drawing.Color.Navy
        Me.txtServidorSMTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtServidorSMTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtServidorSMTP.Location = New System.Drawing.Point(120, 26)
        Me.txtServidorSMTP.MaxLength = 100
        Me.txtServidorSMTP.MostrarMensagem = True
        Me.txtServidorSMTP.Name = "txtServidorSMTP"
        Me.txtServidorSMTP.Size = New System.Drawing.Size(256, 20)
        Me.txtServidorSMTP.TabIndex = 1
        Me.txtServidorSMTP.Tag = ""
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Navy
        Me.Label92.Location = New System.Drawing.Point(16, 26)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(88, 20)
        Me.Label92.TabIndex = 256
        Me.Label92.Text = "Servidor SMTP"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbConteudoEmail
        '
        Me.gbConteudoEmail.Controls.Add(Me.txtConteudo)
        Me.gbConteudoEmail.Controls.Add(Me.Label95)
        Me.gbConteudoEmail.Controls.Add(Me.Label94)
        Me.gbConteudoEmail.Controls.Add(Me.txtAssunto)
        Me.gbConteudoEmail.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbConteudoEmail.Location = New System.Drawing.Point(6, 285)
        Me.gbConteudoEmail.Name = "gbConteudoEmail"
        Me.gbConteudoEmail.Size = New System.Drawing.Size(385, 200)
        Me.gbConteudoEmail.TabIndex = 3
        Me.gbConteudoEmail.TabStop = False
        Me.gbConteudoEmail.Text = "Conteúdo de E-mail"
        '
        'txtConteudo
        '
        Me.txtConteudo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConteudo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConteudo.ForeColor = System.Drawing.Color.Navy
        Me.txtConteudo.Location = New System.Drawing.Point(13, 88)
        Me.txtConteudo.MaxLength = 500
        Me.txtConteudo.Multiline = True
        Me.txtConteudo.Name = "txtConteudo"
        Me.txtConteudo.Size = New System.Drawing.Size(360, 100)
        Me.txtConteudo.TabIndex = 8
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Navy
        Me.Label95.Location = New System.Drawing.Point(13, 64)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(88, 20)
        Me.Label95.TabIndex = 259
        Me.Label95.Text = "Conteúdo"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Navy
        Me.Label94.Location = New System.Drawing.Point(13, 17)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(88, 20)
        Me.Label94.TabIndex = 257
        Me.Label94.Text = "Assunto"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAssunto
        '
        Me.txtAssunto.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtAssunto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAssunto.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtAssunto.Foco = Controles.TextoNumerico.TipoGotFocus.NORMAL
        Me.txtAssunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssunto.ForeColor = System.Drawing.Color.Navy
        Me.txtAssunto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtAssunto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Helvetica
        Me.txtAssunto.Location = New System.Drawing.Point(13, 41)
        Me.txtAssunto.MaxLength = 50
        Me.txtAssunto.MostrarMensagem = True
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(360, 20)
        Me.txtAssunto.TabIndex = 7
        Me.txtAssunto.Tag = ""
        '
        'TabPage_Config_Usuarios
        '
        Me.TabPage_Config_Usuarios.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Usuarios.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Usuarios.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Usuarios.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Usuarios.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Usuarios.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Usuarios.Controls.Add(Me.StiGroupBox17)
        Me.TabPage_Config_Usuarios.Name = "TabPage_Config_Usuarios"
        Me.TabPage_Config_Usuarios.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Usuarios.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Usuarios.Text = "&Usuários"
        '
        'StiGroupBox17
        '
        Me.StiGroupBox17.Controls.Add(Me.GridControl1)
        Me.StiGroupBox17.Controls.Add(Me.txtNomeOperador)
        Me.StiGroupBox17.Controls.Add(Me.txtOperador)
        Me.StiGroupBox17.Controls.Add(Me.lblOperador)
        Me.StiGroupBox17.Controls.Add(Me.lblNomeOperador)
        Me.StiGroupBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox17.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox17.Name = "StiGroupBox17"
        Me.StiGroupBox17.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox17.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox17.TabIndex = 2
        Me.StiGroupBox17.TabStop = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(16, 16)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(744, 386)
        Me.GridControl1.TabIndex = 310
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
    End Sub

End Class
