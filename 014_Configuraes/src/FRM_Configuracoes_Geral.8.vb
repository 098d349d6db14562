Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Windows Form Designer generated code "

    'Windows Form Designer generated code 
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        Me.gboxPeriferico.Controls.Add(Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa)
        Me.gboxPeriferico.Controls.Add(Me.gboxIntegracaoCatracaAcesso)
        Me.gboxPeriferico.Controls.Add(Me.PnGECF)
        Me.gboxPeriferico.Controls.Add(Me.StiGroupBox20)
        Me.gboxPeriferico.Controls.Add(Me.PnDisplayTorre)
        Me.gboxPeriferico.Controls.Add(Me.PnBalanca)
        Me.gboxPeriferico.Controls.Add(Me.PnGaveta)
        Me.gboxPeriferico.Controls.Add(Me.PnECF)
        Me.gboxPeriferico.Controls.Add(Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom)
        Me.gboxPeriferico.Controls.Add(Me.chkPerifericos_Imprimir_Conferencia_Produtos)
        Me.gboxPeriferico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxPeriferico.Location = New System.Drawing.Point(10, 10)
        Me.gboxPeriferico.Name = "gboxPeriferico"
        Me.gboxPeriferico.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gboxPeriferico.Size = New System.Drawing.Size(772, 491)
        Me.gboxPeriferico.TabIndex = 0
        Me.gboxPeriferico.TabStop = False
        '
        'chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa
        '
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Location = New System.Drawing.Point(16, 304)
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Name = "chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa"
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Properties.Caption = "Imprimir Relatórios na Impressora de Caixa"
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Size = New System.Drawing.Size(258, 19)
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.TabIndex = 10
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.ToolTip = "Imprime os relatórios em uma impressora não fiscal"
        Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Visible = False
        '
        'gboxIntegracaoCatracaAcesso
        '
        Me.gboxIntegracaoCatracaAcesso.Controls.Add(Me.txtMascaraIntegracaoCatraca)
        Me.gboxIntegracaoCatracaAcesso.Controls.Add(Me.txtCaminhoArquivoIntegracaoCatraca)
        Me.gboxIntegracaoCatracaAcesso.Controls.Add(Me.Label126)
        Me.gboxIntegracaoCatracaAcesso.Controls.Add(Me.lblCaminhoArquivoIntegracaoCatraca)
        Me.gboxIntegracaoCatracaAcesso.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxIntegracaoCatracaAcesso.Location = New System.Drawing.Point(368, 406)
        Me.gboxIntegracaoCatracaAcesso.Name = "gboxIntegracaoCatracaAcesso"
        Me.gboxIntegracaoCatracaAcesso.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gboxIntegracaoCatracaAcesso.Size = New System.Drawing.Size(392, 82)
        Me.gboxIntegracaoCatracaAcesso.TabIndex = 9
        Me.gboxIntegracaoCatracaAcesso.TabStop = False
        Me.gboxIntegracaoCatracaAcesso.Text = "Integração Catraca Acesso"
        '
        'txtMascaraIntegracaoCatraca
        '
        Me.txtMascaraIntegracaoCatraca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMascaraIntegracaoCatraca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TextBoxPadrão
        Me.txtMascaraIntegracaoCatraca.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMascaraIntegracaoCatraca.Foco = Controles.TextoNumerico.TipoGotFocus.leftToRight
        Me.txtMascaraIntegracaoCatraca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMascaraIntegracaoCatraca.ForeColor = System.Drawing.Color.Navy
        Me.txtMascaraIntegracaoCatraca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Mascara
        Me.txtMascaraIntegracaoCatraca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Escolhida
        Me.txtMascaraIntegracaoCatraca.Location = New System.Drawing.Point(112, 50)
        Me.txtMascaraIntegracaoCatraca.MaxLength = 14
        Me.txtMascaraIntegracaoCatraca.MostrarMensagem = True
        Me.txtMascaraIntegracaoCatraca.Name = "txtMascaraIntegracaoCatraca"
        Me.txtMascaraIntegracaoCatraca.Size = New System.Drawing.Size(96, 20)
        Me.txtMascaraIntegracaoCatraca.TabIndex = 1
        Me.ToolTipController1.SetToolTip(Me.txtMascaraIntegracaoCatraca, "Define uma máscara padrão para o código do cartão em casos de numeração com zeros" & _
                " à esquerda. Ex: 000 para cartões de 001 à 999.")
        '
        'txtCaminhoArquivoIntegracaoCatraca
        '
        Me.txtCaminhoArquivoIntegracaoCatraca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoArquivoIntegracaoCatraca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TextBoxPadrão
        Me.txtCaminhoArquivoIntegracaoCatraca.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoArquivoIntegracaoCatraca.Foco = Controles.TextoNumerico.TipoGotFocus.leftToRight
        Me.txtCaminhoArquivoIntegracaoCatraca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoArquivoIntegracaoCatraca.ForeColor = System.Drawing.Color.Navy
        Me.txtCaminhoArquivoIntegracaoCatraca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCaminhoArquivoIntegracaoCatraca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Escolhida
        Me.txtCaminhoArquivoIntegracaoCatraca.Location = New System.Drawing.Point(113, 22)
        Me.txtCaminhoArquivoIntegracaoCatraca.MaxLength = 100
        Me.txtCaminhoArquivoIntegracaoCatraca.MostrarMensagem = True
        Me.txtCaminhoArquivoIntegracaoCatraca.Name = "txtCaminhoArquivoIntegracaoCatraca"
        Me.txtCaminhoArquivoIntegracaoCatraca.Size = New System.Drawing.Size(263, 20)
        Me.txtCaminhoArquivoIntegracaoCatraca.TabIndex = 1
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Navy
        Me.Label126.Location = New System.Drawing.Point(9, 47)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(105, 23)
        Me.Label126.TabIndex = 302
        Me.Label126.Text = "Máscara:"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipController1.SetToolTip(Me.Label126, "Define uma máscara padrão para o código do cartão em casos de numeração com zeros" & _
                " à esquerda. Ex: 000 para cartões de 001 à 999.")
        '
        'lblCaminhoArquivoIntegracaoCatraca
        '
        Me.lblCaminhoArquivoIntegracaoCatraca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaminhoArquivoIntegracaoCatraca.ForeColor = System.Drawing.Color.Navy
        Me.lblCaminhoArquivoIntegracaoCatraca.Location = New System.Drawing.Point(9, 17)
        Me.lblCaminhoArquivoIntegracaoCatraca.Name = "lblCaminhoArquivoIntegracaoCatraca"
        Me.lblCaminhoArquivoIntegracaoCatraca.Size = New System.Drawing.Size(128, 28)
        Me.lblCaminhoArquivoIntegracaoCatraca.TabIndex = 302
        Me.lblCaminhoArquivoIntegracaoCatraca.Text = "Caminho Arquivo Integração:"
        Me.lblCaminhoArquivoIntegracaoCatraca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnGECF
        '
        Me.PnGECF.Controls.Add(Me.txtPerifericos_Servidor_GECF)
        Me.PnGECF.Controls.Add(Me.chkPerifericos_GECF_Remoto)
        Me.PnGECF.Controls.Add(Me.lblServidorGECF)
        Me.PnGECF.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnGECF.Location = New System.Drawing.Point(368, 350)
        Me.PnGECF.Name = "PnGECF"
        Me.PnGECF.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnGECF.Size = New System.Drawing.Size(392, 50)
        Me.PnGECF.TabIndex = 8
        Me.PnGECF.TabStop = False
        Me.PnGECF.Text = "G-ECF Remoto"
        '
        'txtPerifericos_Servidor_GECF
        '
        Me.txtPerifericos_Servidor_GECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPerifericos_Servidor_GECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TextBoxPadrão
        Me.txtPerifericos_Servidor_GECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPerifericos_Servidor_GECF.Foco = Controles.TextoNumerico.TipoGotFocus.leftToRight
        Me.txtPerifericos_Servidor_GECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerifericos_Servidor_GECF.ForeColor = System.Drawing.Color.Navy
        Me.txtPerifericos_Servidor_GECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPerifericos_Servidor_GECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Escolhida
        Me.txtPerifericos_Servidor_GECF.Location = New System.Drawing.Point(168, 19)
        Me.txtPerifericos_Servidor_GECF.MaxLength = 100
        Me.txtPerifericos_Servidor_GECF.MostrarMensagem = True
        Me.txtPerifericos_Servidor_GECF.Name = "txtPerifericos_Servidor_GECF"
        Me.txtPerifericos_Servidor_GECF.Size = New System.Drawing.Size(208, 20)
        Me.txtPerifericos_Servidor_GECF.TabIndex = 1
        '
        'chkPerifericos_GECF_Remoto
        '
        Me.chkPerifericos_GECF_Remoto.Location = New System.Drawing.Point(8, 20)
        Me.chkPerifericos_GECF_Remoto.Name = "chkPerifericos_GECF_Remoto"
        Me.chkPerifericos_GECF_Remoto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPerifericos_GECF_Remoto.Properties.Appearance.Options.UseForeColor = True
        Me.chkPerifericos_GECF_Remoto.Properties.Caption = "G-ECF Remoto"
        Me.chkPerifericos_GECF_Remoto.Size = New System.Drawing.Size(105, 19)
        Me.chkPerifericos_GECF_Remoto.TabIndex = 0
        Me.chkPerifericos_GECF_Remoto.ToolTip = "Apenas para Licenças (PED, NFE e Terminal de Lançamento)"
        '
        'lblServidorGECF
        '
        Me.lblServidorGECF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServidorGECF.ForeColor = System.Drawing.Color.Navy
        Me.lblServidorGECF.Location = New System.Drawing.Point(112, 19)
        Me.lblServidorGECF.Name = "lblServidorGECF"
        Me.lblServidorGECF.Size = New System.Drawing.Size(96, 20)
        Me.lblServidorGECF.TabIndex = 302
        Me.lblServidorGECF.Text = "Servidor:"
        Me.lblServidorGECF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiGroupBox20
        '
        Me.StiGroupBox20.Controls.Add(Me.BtTestaPinPadPendura)
        Me.StiGroupBox20.Controls.Add(Me.cbPerifericos_Serial_PinPad_Pendura)
        Me.StiGroupBox20.Controls.Add(Me.cbPerifericos_PinPad_Pendura)
        Me.StiGroupBox20.Controls.Add(Me.Label22)
        Me.StiGroupBox20.Controls.Add(Me.lbPinPendura)
        Me.StiGroupBox20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox20.Location = New System.Drawing.Point(368, 55)
        Me.StiGroupBox20.Name = "StiGroupBox20"
        Me.StiGroupBox20.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox20.Size = New System.Drawing.Size(392, 54)
        Me.StiGroupBox20.TabIndex = 6
        Me.StiGroupBox20.TabStop = False
        Me.StiGroupBox20.Text = "PinPad Pendura"
        '
        'BtTestaPinPadPendura
        '
        Me.BtTestaPinPadPendura.BackColor = System.Drawing.Color.Transparent
        Me.BtTestaPinPadPendura.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BtTestaPinPadPendura.Image = Nothing
        Me.BtTestaPinPadPendura.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtTestaPinPadPendura.Location = New System.Drawing.Point(328, 15)
        Me.BtTestaPinPadPendura.Name = "BtTestaPinPadPendura"
        Me.BtTestaPinPadPendura.Size = New System.Drawing.Size(48, 23)
        Me.BtTestaPinPadPendura.TabIndex = 320
        Me.BtTestaPinPadPendura.Text = "Testar"
        Me.BtTestaPinPadPendura.UseVisualStyleBackColor = False
        Me.BtTestaPinPadPendura.Visible = False
        '
        'cbPerifericos_Serial_PinPad_Pendura
        '
        Me.cbPerifericos_Serial_PinPad_Pendura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Serial_PinPad_Pendura.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Serial_PinPad_Pendura.Location = New System.Drawing.Point(240, 17)
        Me.cbPerifericos_Serial_PinPad_Pendura.MaxLength = 2
        Me.cbPerifericos_Serial_PinPad_Pendura.Name = "cbPerifericos_Serial_PinPad_Pendura"
        Me.cbPerifericos_Serial_PinPad_Pendura.Size = New System.Drawing.Size(72, 22)
        Me.cbPerifericos_Serial_PinPad_Pendura.TabIndex = 1
        '
        'cbPerifericos_PinPad_Pendura
        '
        Me.cbPerifericos_PinPad_Pendura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_PinPad_Pendura.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_PinPad_Pendura.Location = New System.Drawing.Point(56, 19)
        Me.cbPerifericos_PinPad_Pendura.MaxLength = 2
        Me.cbPerifericos_PinPad_Pendura.Name = "cbPerifericos_PinPad_Pendura"
        Me.cbPerifericos_PinPad_Pendura.Size = New System.Drawing.Size(136, 22)
        Me.cbPerifericos_PinPad_Pendura.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(200, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 20)
        Me.Label22.TabIndex = 306
        Me.Label22.Text = "Serial:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPinPendura
        '
        Me.lbPinPendura.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPinPendura.ForeColor = System.Drawing.Color.Navy
        Me.lbPinPendura.Location = New System.Drawing.Point(8, 19)
        Me.lbPinPendura.Name = "lbPinPendura"
        Me.lbPinPendura.Size = New System.Drawing.Size(64, 20)
        Me.lbPinPendura.TabIndex = 305
        Me.lbPinPendura.Text = "Modelo:"
        Me.lbPinPendura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnDisplayTorre
        '
        Me.PnDisplayTorre.Controls.Add(Me.BtTestaDisplay)
        Me.PnDisplayTorre.Controls.Add(Me.cbPerifericos_Display_Torre)
        Me.PnDisplayTorre.Controls.Add(Me.cbPerifericos_Serial_Display_Torre)
        Me.PnDisplayTorre.Controls.Add(Me.lblSerialTorre)
        Me.PnDisplayTorre.Controls.Add(Me.lblModeloTorre)
        Me.PnDisplayTorre.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnDisplayTorre.Location = New System.Drawing.Point(368, 5)
        Me.PnDisplayTorre.Name = "PnDisplayTorre"
        Me.PnDisplayTorre.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnDisplayTorre.Size = New System.Drawing.Size(392, 50)
        Me.PnDisplayTorre.TabIndex = 5
        Me.PnDisplayTorre.TabStop = False
        Me.PnDisplayTorre.Text = "Display Torre"
        '
        'BtTestaDisplay
        '
        Me.BtTestaDisplay.BackColor = System.Drawing.Color.Transparent
        Me.BtTestaDisplay.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BtTestaDisplay.Image = Nothing
        Me.BtTestaDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtTestaDisplay.Location = New System.Drawing.Point(328, 16)
        Me.BtTestaDisplay.Name = "BtTestaDisplay"
        Me.BtTestaDisplay.Size = New System.Drawing.Size(48, 23)
        Me.BtTestaDisplay.TabIndex = 319
        Me.BtTestaDisplay.Text = "Testar"
        Me.BtTestaDisplay.UseVisualStyleBackColor = False
        '
        'cbPerifericos_Display_Torre
        '
        Me.cbPerifericos_Display_Torre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Display_Torre.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Display_Torre.Location = New System.Drawing.Point(56, 18)
        Me.cbPerifericos_Display_Torre.MaxLength = 2
        Me.cbPerifericos_Display_Torre.Name = "cbPerifericos_Display_Torre"
        Me.cbPerifericos_Display_Torre.Size = New System.Drawing.Size(136, 22)
        Me.cbPerifericos_Display_Torre.TabIndex = 0
        '
        'cbPerifericos_Serial_Display_Torre
        '
        Me.cbPerifericos_Serial_Display_Torre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Serial_Display_Torre.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Serial_Display_Torre.Location = New System.Drawing.Point(240, 18)
        Me.cbPerifericos_Serial_Display_Torre.MaxLength = 2
        Me.cbPerifericos_Serial_Display_Torre.Name = "cbPerifericos_Serial_Display_Torre"
        Me.cbPerifericos_Serial_Display_Torre.Size = New System.Drawing.Size(72, 22)
        Me.cbPerifericos_Serial_Display_Torre.TabIndex = 1
        '
        'lblSerialTorre
        '
        Me.lblSerialTorre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialTorre.ForeColor = System.Drawing.Color.Navy
        Me.lblSerialTorre.Location = New System.Drawing.Point(200, 18)
        Me.lblSerialTorre.Name = "lblSerialTorre"
        Me.lblSerialTorre.Size = New System.Drawing.Size(56, 20)
        Me.lblSerialTorre.TabIndex = 318
        Me.lblSerialTorre.Text = "Serial:"
        Me.lblSerialTorre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModeloTorre
        '
        Me.lblModeloTorre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeloTorre.ForeColor = System.Drawing.Color.Navy
        Me.lblModeloTorre.Location = New System.Drawing.Point(8, 18)
        Me.lblModeloTorre.Name = "lblModeloTorre"
        Me.lblModeloTorre.Size = New System.Drawing.Size(64, 20)
        Me.lblModeloTorre.TabIndex = 304
        Me.lblModeloTorre.Text = "Modelo:"
        Me.lblModeloTorre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnBalanca
        '
        Me.PnBalanca.Controls.Add(Me.BtTestaBalanca)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Bits_Parada)
        Me.PnBalanca.Controls.Add(Me.Label7)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Bits_Dados)
        Me.PnBalanca.Controls.Add(Me.Label6)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Paridade)
        Me.PnBalanca.Controls.Add(Me.Label5)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Protocolo)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Bits_Segundo)
        Me.PnBalanca.Controls.Add(Me.Label113)
        Me.PnBalanca.Controls.Add(Me.Label3)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Balanca_Serial)
        Me.PnBalanca.Controls.Add(Me.lblBalancaSerial)
        Me.PnBalanca.Controls.Add(Me.cbPerifericos_Etiqueta_Balanca)
        Me.PnBalanca.Controls.Add(Me.Label23)
        Me.PnBalanca.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBalanca.Location = New System.Drawing.Point(368, 108)
        Me.PnBalanca.Name = "PnBalanca"
        Me.PnBalanca.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBalanca.Size = New System.Drawing.Size(392, 243)
        Me.PnBalanca.TabIndex = 7
        Me.PnBalanca.TabStop = False
        Me.PnBalanca.Text = "Balança"
        '
        'BtTestaBalanca
        '
        Me.BtTestaBalanca.BackColor = System.Drawing.Color.Transparent
        Me.BtTestaBalanca.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BtTestaBalanca.Image = Nothing
        Me.BtTestaBalanca.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtTestaBalanca.Location = New System.Drawing.Point(233, 18)
        Me.BtTestaBalanca.Name = "BtTestaBalanca"
        Me.BtTestaBalanca.Size = New System.Drawing.Size(48, 23)
        Me.BtTestaBalanca.TabIndex = 329
        Me.BtTestaBalanca.Text = "Testar"
        Me.BtTestaBalanca.UseVisualStyleBackColor = False
        '
        'cbPerifericos_Balanca_Bits_Parada
        '
        Me.cbPerifericos_Balanca_Bits_Parada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Bits_Parada.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Bits_Parada.Location = New System.Drawing.Point(113, 179)
        Me.cbPerifericos_Balanca_Bits_Parada.MaxLength = 2
        Me.cbPerifericos_Balanca_Bits_Parada.Name = "cbPerifericos_Balanca_Bits_Parada"
        Me.cbPerifericos_Balanca_Bits_Parada.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Balanca_Bits_Parada.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(9, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 20)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = "Bits de Parada:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerifericos_Balanca_Bits_Dados
        '
        Me.cbPerifericos_Balanca_Bits_Dados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Bits_Dados.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Bits_Dados.Location = New System.Drawing.Point(113, 147)
        Me.cbPerifericos_Balanca_Bits_Dados.MaxLength = 2
        Me.cbPerifericos_Balanca_Bits_Dados.Name = "cbPerifericos_Balanca_Bits_Dados"
        Me.cbPerifericos_Balanca_Bits_Dados.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Balanca_Bits_Dados.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(9, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.TabIndex = 326
        Me.Label6.Text = "Bits de Dados:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerifericos_Balanca_Paridade
        '
        Me.cbPerifericos_Balanca_Paridade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Paridade.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Paridade.Location = New System.Drawing.Point(113, 115)
        Me.cbPerifericos_Balanca_Paridade.MaxLength = 2
        Me.cbPerifericos_Balanca_Paridade.Name = "cbPerifericos_Balanca_Paridade"
        Me.cbPerifericos_Balanca_Paridade.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Balanca_Paridade.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(9, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 324
        Me.Label5.Text = "Paridade:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerifericos_Balanca_Protocolo
        '
        Me.cbPerifericos_Balanca_Protocolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Protocolo.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Protocolo.Items.AddRange(New Object() {"RS232 Padrão", "RS232 Alternativo"})
        Me.cbPerifericos_Balanca_Protocolo.Location = New System.Drawing.Point(113, 52)
        Me.cbPerifericos_Balanca_Protocolo.MaxLength = 2
        Me.cbPerifericos_Balanca_Protocolo.Name = "cbPerifericos_Balanca_Protocolo"
        Me.cbPerifericos_Balanca_Protocolo.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Balanca_Protocolo.TabIndex = 1
        '
        'cbPerifericos_Balanca_Bits_Segundo
        '
        Me.cbPerifericos_Balanca_Bits_Segundo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Bits_Segundo.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Bits_Segundo.Location = New System.Drawing.Point(113, 83)
        Me.cbPerifericos_Balanca_Bits_Segundo.MaxLength = 2
        Me.cbPerifericos_Balanca_Bits_Segundo.Name = "cbPerifericos_Balanca_Bits_Segundo"
        Me.cbPerifericos_Balanca_Bits_Segundo.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Balanca_Bits_Segundo.TabIndex = 1
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Navy
        Me.Label113.Location = New System.Drawing.Point(9, 52)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(112, 20)
        Me.Label113.TabIndex = 322
        Me.Label113.Text = "Protocolo:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(9, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 322
        Me.Label3.Text = "Bits por Segundo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerifericos_Balanca_Serial
        '
        Me.cbPerifericos_Balanca_Serial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Balanca_Serial.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Balanca_Serial.Location = New System.Drawing.Point(113, 19)
        Me.cbPerifericos_Balanca_Serial.MaxLength = 2
        Me.cbPerifericos_Balanca_Serial.Name = "cbPerifericos_Balanca_Serial"
        Me.cbPerifericos_Balanca_Serial.Size = New System.Drawing.Size(104, 22)
        Me.cbPerifericos_Balanca_Serial.TabIndex = 0
        '
        'lblBalancaSerial
        '
        Me.lblBalancaSerial.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalancaSerial.ForeColor = System.Drawing.Color.Navy
        Me.lblBalancaSerial.Location = New System.Drawing.Point(9, 19)
        Me.lblBalancaSerial.Name = "lblBalancaSerial"
        Me.lblBalancaSerial.Size = New System.Drawing.Size(88, 20)
        Me.lblBalancaSerial.TabIndex = 320
        Me.lblBalancaSerial.Text = "Porta Serial:"
        Me.lblBalancaSerial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPerifericos_Etiqueta_Balanca
        '
        Me.cbPerifericos_Etiqueta_Balanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Etiqueta_Balanca.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Etiqueta_Balanca.Location = New System.Drawing.Point(113, 211)
        Me.cbPerifericos_Etiqueta_Balanca.MaxLength = 2
        Me.cbPerifericos_Etiqueta_Balanca.Name = "cbPerifericos_Etiqueta_Balanca"
        Me.cbPerifericos_Etiqueta_Balanca.Size = New System.Drawing.Size(168, 22)
        Me.cbPerifericos_Etiqueta_Balanca.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(9, 211)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 20)
        Me.Label23.TabIndex = 307
        Me.Label23.Text = "Etiqueta Balança:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnGaveta
        '
        Me.PnGaveta.Controls.Add(Me.chkPerifericos_Senha_Abertura_Gaveta)
        Me.PnGaveta.Controls.Add(Me.BtTestaGaveta)
        Me.PnGaveta.Controls.Add(Me.cbPerifericos_Modelo_Gaveta)
        Me.PnGaveta.Controls.Add(Me.Label19)
        Me.PnGaveta.Controls.Add(Me.chkPerifericos_Controle_Abertura_Gaveta)
        Me.PnGaveta.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnGaveta.Location = New System.Drawing.Point(18, 131)
        Me.PnGaveta.Name = "PnGaveta"
        Me.PnGaveta.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnGaveta.Size = New System.Drawing.Size(336, 112)
        Me.PnGaveta.TabIndex = 3
        Me.PnGaveta.TabStop = False
        Me.PnGaveta.Text = "Gaveta"
        '
        'chkPerifericos_Senha_Abertura_Gaveta
        '
        Me.chkPerifericos_Senha_Abertura_Gaveta.Location = New System.Drawing.Point(8, 80)
        Me.chkPerifericos_Senha_Abertura_Gaveta.Name = "chkPerifericos_Senha_Abertura_Gaveta"
        Me.chkPerifericos_Senha_Abertura_Gaveta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPerifericos_Senha_Abertura_Gaveta.Properties.Appearance.Options.UseForeColor = True
        Me.chkPerifericos_Senha_Abertura_Gaveta.Properties.Caption = "Senha Para Abertura de Gaveta"
        Me.chkPerifericos_Senha_Abertura_Gaveta.Size = New System.Drawing.Size(216, 19)
        Me.chkPerifericos_Senha_Abertura_Gaveta.TabIndex = 2
        Me.chkPerifericos_Senha_Abertura_Gaveta.ToolTip = "Solicita senha para abertura da gaveta fora da tela de pagamento."
        Me.chkPerifericos_Senha_Abertura_Gaveta.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'BtTestaGaveta
        '
        Me.BtTestaGaveta.BackColor = System.Drawing.Color.Transparent
        Me.BtTestaGaveta.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BtTestaGaveta.Image = Nothing
        Me.BtTestaGaveta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtTestaGaveta.Location = New System.Drawing.Point(272, 23)
        Me.BtTestaGaveta.Name = "BtTestaGaveta"
        Me.BtTestaGaveta.Size = New System.Drawing.Size(48, 23)
        Me.BtTestaGaveta.TabIndex = 1
        Me.BtTestaGaveta.Text = "Testar"
        Me.BtTestaGaveta.UseVisualStyleBackColor = False
        '
        'cbPerifericos_Modelo_Gaveta
        '
        Me.cbPerifericos_Modelo_Gaveta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Modelo_Gaveta.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Modelo_Gaveta.Location = New System.Drawing.Point(96, 24)
        Me.cbPerifericos_Modelo_Gaveta.MaxLength = 2
        Me.cbPerifericos_Modelo_Gaveta.Name = "cbPerifericos_Modelo_Gaveta"
        Me.cbPerifericos_Modelo_Gaveta.Size = New System.Drawing.Size(160, 22)
        Me.cbPerifericos_Modelo_Gaveta.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(8, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 303
        Me.Label19.Text = "Modelo Gaveta:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPerifericos_Controle_Abertura_Gaveta
        '
        Me.chkPerifericos_Controle_Abertura_Gaveta.Location = New System.Drawing.Point(8, 56)
        Me.chkPerifericos_Controle_Abertura_Gaveta.Name = "chkPerifericos_Controle_Abertura_Gaveta"
        Me.chkPerifericos_Controle_Abertura_Gaveta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPerifericos_Controle_Abertura_Gaveta.Properties.Appearance.Options.UseForeColor = True
        Me.chkPerifericos_Controle_Abertura_Gaveta.Properties.Caption = "Controle de Abertura de Gaveta"
        Me.chkPerifericos_Controle_Abertura_Gaveta.Size = New System.Drawing.Size(216, 19)
        Me.chkPerifericos_Controle_Abertura_Gaveta.TabIndex = 1
        Me.chkPerifericos_Controle_Abertura_Gaveta.ToolTip = "Se torna necessário o fechamento da gaveta para que o software prossiga."
        Me.chkPerifericos_Controle_Abertura_Gaveta.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnECF
        '
        Me.PnECF.Controls.Add(Me.btnRelGerenciais)
        Me.PnECF.Controls.Add(Me.cbPerifericos_Serial_ECF)
        Me.PnECF.Controls.Add(Me.Label43)
        Me.PnECF.Controls.Add(Me.BtTestaX)
        Me.PnECF.Controls.Add(Me.cbPerifericos_Modelo_ECF)
        Me.PnECF.Controls.Add(Me.lblModeloECF)
        Me.PnECF.Controls.Add(Me.txtPerifericos_Serie_ECF)
        Me.PnECF.Controls.Add(Me.lblSerieECF)
        Me.PnECF.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnECF.Location = New System.Drawing.Point(18, 5)
        Me.PnECF.Name = "PnECF"
        Me.PnECF.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnECF.Size = New System.Drawing.Size(336, 120)
        Me.PnECF.TabIndex = 2
        Me.PnECF.TabStop = False
        Me.PnECF.Text = "ECF"
        '
        'btnRelGerenciais
        '
        Me.btnRelGerenciais.BackColor = System.Drawing.Color.Transparent
        Me.btnRelGerenciais.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnRelGerenciais.Image = Nothing
        Me.btnRelGerenciais.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRelGerenciais.Location = New System.Drawing.Point(224, 54)
        Me.btnRelGerenciais.Name = "btnRelGerenciais"
        Me.btnRelGerenciais.Size = New System.Drawing.Size(96, 23)
        Me.btnRelGerenciais.TabIndex = 321
        Me.btnRelGerenciais.Text = "Rel. Gerenciais"
        Me.btnRelGerenciais.UseVisualStyleBackColor = False
        '
        'cbPerifericos_Serial_ECF
        '
        Me.cbPerifericos_Serial_ECF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Serial_ECF.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Serial_ECF.Location = New System.Drawing.Point(96, 56)
        Me.cbPerifericos_Serial_ECF.MaxLength = 2
        Me.cbPerifericos_Serial_ECF.Name = "cbPerifericos_Serial_ECF"
        Me.cbPerifericos_Serial_ECF.Size = New System.Drawing.Size(96, 22)
        Me.cbPerifericos_Serial_ECF.TabIndex = 319
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Location = New System.Drawing.Point(8, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 20)
        Me.Label43.TabIndex = 320
        Me.Label43.Text = "Porta Serial:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtTestaX
        '
        Me.BtTestaX.BackColor = System.Drawing.Color.Transparent
        Me.BtTestaX.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BtTestaX.Image = Nothing
        Me.BtTestaX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtTestaX.Location = New System.Drawing.Point(272, 22)
        Me.BtTestaX.Name = "BtTestaX"
        Me.BtTestaX.Size = New System.Drawing.Size(48, 23)
        Me.BtTestaX.TabIndex = 1
        Me.BtTestaX.Text = "Testar"
        Me.BtTestaX.UseVisualStyleBackColor = False
        '
        'cbPerifericos_Modelo_ECF
        '
        Me.cbPerifericos_Modelo_ECF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPerifericos_Modelo_ECF.ForeColor = System.Drawing.Color.Navy
        Me.cbPerifericos_Modelo_ECF.Location = New System.Drawing.Point(96, 24)
        Me.cbPerifericos_Modelo_ECF.MaxLength = 2
        Me.cbPerifericos_Modelo_ECF.Name = "cbPerifericos_Modelo_ECF"
        Me.cbPerifericos_Modelo_ECF.Size = New System.Drawing.Size(160, 22)
        Me.cbPerifericos_Modelo_ECF.TabIndex = 0
        '
        'lblModeloECF
        '
        Me.lblModeloECF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeloECF.ForeColor = System.Drawing.Color.Navy
        Me.lblModeloECF.Location = New System.Drawing.Point(8, 24)
        Me.lblModeloECF.Name = "lblModeloECF"
        Me.lblModeloECF.Size = New System.Drawing.Size(130, 20)
        Me.lblModeloECF.TabIndex = 301
        Me.lblModeloECF.Text = "Modelo do ECF:"
        Me.lblModeloECF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPerifericos_Serie_ECF
        '
        Me.txtPerifericos_Serie_ECF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPerifericos_Serie_ECF.BackColor = System.Drawing.Color.White
        Me.txtPerifericos_Serie_ECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.TextBoxPadrão
        Me.txtPerifericos_Serie_ECF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPerifericos_Serie_ECF.Foco = Controles.TextoNumerico.TipoGotFocus.leftToRight
        Me.txtPerifericos_Serie_ECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerifericos_Serie_ECF.ForeColor = System.Drawing.Color.Navy
        Me.txtPerifericos_Serie_ECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPerifericos_Serie_ECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Escolhida
        Me.txtPerifericos_Serie_ECF.Location = New System.Drawing.Point(96, 88)
        Me.txtPerifericos_Serie_ECF.MaxLength = 100
        Me.txtPerifericos_Serie_ECF.MostrarMensagem = True
        Me.txtPerifericos_Serie_ECF.Name = "txtPerifericos_Serie_ECF"
        Me.txtPerifericos_Serie_ECF.ReadOnly = True
        Me.txtPerifericos_Serie_ECF.Size = New System.Drawing.Size(224, 20)
        Me.txtPerifericos_Serie_ECF.TabIndex = 1
    End Sub

#End Region

End Class
