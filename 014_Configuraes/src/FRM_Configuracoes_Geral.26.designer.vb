Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Geral))
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StiGroupBox42.Controls.Add(Me.cbNFe_Versao_Layout)
        Me.StiGroupBox42.Controls.Add(Me.chkAssinarXMLNFe)
        Me.StiGroupBox42.Controls.Add(Me.txtNFe_Caminho_Erro)
        Me.StiGroupBox42.Controls.Add(Me.chkNFe_Homologacao)
        Me.StiGroupBox42.Controls.Add(Me.Label108)
        Me.StiGroupBox42.Controls.Add(Me.chkNFe_Habilitado)
        Me.StiGroupBox42.Controls.Add(Me.txtNFe_Caminho_Backup)
        Me.StiGroupBox42.Controls.Add(Me.Label107)
        Me.StiGroupBox42.Controls.Add(Me.txtNFe_Caminho_Retorno)
        Me.StiGroupBox42.Controls.Add(Me.Label106)
        Me.StiGroupBox42.Controls.Add(Me.Label69)
        Me.StiGroupBox42.Controls.Add(Me.txtNFe_Versao_Emissor)
        Me.StiGroupBox42.Controls.Add(Me.Label70)
        Me.StiGroupBox42.Controls.Add(Me.chkNFe_Impressao_DANFE_Retrato)
        Me.StiGroupBox42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox42.Location = New System.Drawing.Point(361, 14)
        Me.StiGroupBox42.Name = "StiGroupBox42"
        Me.StiGroupBox42.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox42.Size = New System.Drawing.Size(399, 282)
        Me.StiGroupBox42.TabIndex = 1
        Me.StiGroupBox42.TabStop = False
        Me.StiGroupBox42.Text = "Parâmetros Gerais NF-e"
        '
        'cbNFe_Versao_Layout
        '
        Me.cbNFe_Versao_Layout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbNFe_Versao_Layout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNFe_Versao_Layout.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbNFe_Versao_Layout.ForeColor = System.Drawing.Color.Navy
        Me.cbNFe_Versao_Layout.Items.AddRange(New Object() {"2.00", "3.10"})
        Me.cbNFe_Versao_Layout.Location = New System.Drawing.Point(159, 153)
        Me.cbNFe_Versao_Layout.Name = "cbNFe_Versao_Layout"
        Me.cbNFe_Versao_Layout.Size = New System.Drawing.Size(215, 23)
        Me.cbNFe_Versao_Layout.TabIndex = 334
        '
        'chkAssinarXMLNFe
        '
        Me.chkAssinarXMLNFe.Location = New System.Drawing.Point(16, 69)
        Me.chkAssinarXMLNFe.Name = "chkAssinarXMLNFe"
        Me.chkAssinarXMLNFe.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAssinarXMLNFe.Properties.Appearance.Options.UseForeColor = True
        Me.chkAssinarXMLNFe.Properties.Caption = "Assinar XML na geração"
        Me.chkAssinarXMLNFe.Size = New System.Drawing.Size(148, 19)
        Me.chkAssinarXMLNFe.TabIndex = 2
        Me.chkAssinarXMLNFe.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNFe_Caminho_Erro
        '
        Me.txtNFe_Caminho_Erro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Erro.BackColor = System.Drawing.Color.White
        Me.txtNFe_Caminho_Erro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNFe_Caminho_Erro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Erro.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNFe_Caminho_Erro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Caminho_Erro.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Caminho_Erro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFe_Caminho_Erro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNFe_Caminho_Erro.Location = New System.Drawing.Point(159, 249)
        Me.txtNFe_Caminho_Erro.MaxLength = 100
        Me.txtNFe_Caminho_Erro.MostrarMensagem = True
        Me.txtNFe_Caminho_Erro.Name = "txtNFe_Caminho_Erro"
        Me.txtNFe_Caminho_Erro.Size = New System.Drawing.Size(215, 20)
        Me.txtNFe_Caminho_Erro.TabIndex = 8
        Me.txtNFe_Caminho_Erro.Tag = "OBRIGATORIO"
        '
        'chkNFe_Homologacao
        '
        Me.chkNFe_Homologacao.Location = New System.Drawing.Point(16, 44)
        Me.chkNFe_Homologacao.Name = "chkNFe_Homologacao"
        Me.chkNFe_Homologacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFe_Homologacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFe_Homologacao.Properties.Caption = "Gerar XML de Envio em Modo de Homologação"
        Me.chkNFe_Homologacao.Size = New System.Drawing.Size(280, 19)
        Me.chkNFe_Homologacao.TabIndex = 1
        Me.chkNFe_Homologacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Navy
        Me.Label108.Location = New System.Drawing.Point(15, 251)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(75, 13)
        Me.Label108.TabIndex = 268
        Me.Label108.Text = "Caminho Erro:"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNFe_Habilitado
        '
        Me.chkNFe_Habilitado.Location = New System.Drawing.Point(16, 19)
        Me.chkNFe_Habilitado.Name = "chkNFe_Habilitado"
        Me.chkNFe_Habilitado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFe_Habilitado.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFe_Habilitado.Properties.Caption = "Habilitar NF-e"
        Me.chkNFe_Habilitado.Size = New System.Drawing.Size(128, 19)
        Me.chkNFe_Habilitado.TabIndex = 0
        Me.chkNFe_Habilitado.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNFe_Caminho_Backup
        '
        Me.txtNFe_Caminho_Backup.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Backup.BackColor = System.Drawing.Color.White
        Me.txtNFe_Caminho_Backup.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNFe_Caminho_Backup.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Backup.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNFe_Caminho_Backup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Caminho_Backup.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Caminho_Backup.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFe_Caminho_Backup.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNFe_Caminho_Backup.Location = New System.Drawing.Point(159, 218)
        Me.txtNFe_Caminho_Backup.MaxLength = 100
        Me.txtNFe_Caminho_Backup.MostrarMensagem = True
        Me.txtNFe_Caminho_Backup.Name = "txtNFe_Caminho_Backup"
        Me.txtNFe_Caminho_Backup.Size = New System.Drawing.Size(215, 20)
        Me.txtNFe_Caminho_Backup.TabIndex = 7
        Me.txtNFe_Caminho_Backup.Tag = "OBRIGATORIO"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Navy
        Me.Label107.Location = New System.Drawing.Point(15, 220)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(89, 13)
        Me.Label107.TabIndex = 266
        Me.Label107.Text = "Caminho Backup:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_Caminho_Retorno
        '
        Me.txtNFe_Caminho_Retorno.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Retorno.BackColor = System.Drawing.Color.White
        Me.txtNFe_Caminho_Retorno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNFe_Caminho_Retorno.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Caminho_Retorno.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNFe_Caminho_Retorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Caminho_Retorno.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Caminho_Retorno.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFe_Caminho_Retorno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNFe_Caminho_Retorno.Location = New System.Drawing.Point(159, 187)
        Me.txtNFe_Caminho_Retorno.MaxLength = 100
        Me.txtNFe_Caminho_Retorno.MostrarMensagem = True
        Me.txtNFe_Caminho_Retorno.Name = "txtNFe_Caminho_Retorno"
        Me.txtNFe_Caminho_Retorno.Size = New System.Drawing.Size(215, 20)
        Me.txtNFe_Caminho_Retorno.TabIndex = 6
        Me.txtNFe_Caminho_Retorno.Tag = "OBRIGATORIO"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Navy
        Me.Label106.Location = New System.Drawing.Point(15, 189)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(94, 13)
        Me.Label106.TabIndex = 264
        Me.Label106.Text = "Caminho Retorno:"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Navy
        Me.Label69.Location = New System.Drawing.Point(15, 158)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, 13)
        Me.Label69.TabIndex = 262
        Me.Label69.Text = "Versão Layout :"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNFe_Versao_Emissor
        '
        Me.txtNFe_Versao_Emissor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Versao_Emissor.BackColor = System.Drawing.Color.White
        Me.txtNFe_Versao_Emissor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtNFe_Versao_Emissor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNFe_Versao_Emissor.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNFe_Versao_Emissor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFe_Versao_Emissor.ForeColor = System.Drawing.Color.Navy
        Me.txtNFe_Versao_Emissor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNFe_Versao_Emissor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNFe_Versao_Emissor.Location = New System.Drawing.Point(159, 125)
        Me.txtNFe_Versao_Emissor.MaxLength = 100
        Me.txtNFe_Versao_Emissor.MostrarMensagem = True
        Me.txtNFe_Versao_Emissor.Name = "txtNFe_Versao_Emissor"
        Me.txtNFe_Versao_Emissor.Size = New System.Drawing.Size(215, 20)
        Me.txtNFe_Versao_Emissor.TabIndex = 4
        Me.txtNFe_Versao_Emissor.Tag = "OBRIGATORIO"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Navy
        Me.Label70.Location = New System.Drawing.Point(15, 127)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(86, 13)
        Me.Label70.TabIndex = 260
        Me.Label70.Text = "Versão Emissor :"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNFe_Impressao_DANFE_Retrato
        '
        Me.chkNFe_Impressao_DANFE_Retrato.Location = New System.Drawing.Point(16, 94)
        Me.chkNFe_Impressao_DANFE_Retrato.Name = "chkNFe_Impressao_DANFE_Retrato"
        Me.chkNFe_Impressao_DANFE_Retrato.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkNFe_Impressao_DANFE_Retrato.Properties.Appearance.Options.UseForeColor = True
        Me.chkNFe_Impressao_DANFE_Retrato.Properties.Caption = "Impressão do DANFE em Formato Retrato"
        Me.chkNFe_Impressao_DANFE_Retrato.Size = New System.Drawing.Size(232, 19)
        Me.chkNFe_Impressao_DANFE_Retrato.TabIndex = 3
        Me.chkNFe_Impressao_DANFE_Retrato.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_CV09
        '
        Me.TabPage_Config_CV09.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_CV09.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_CV09.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_CV09.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_CV09.Controls.Add(Me.GroupBox10)
        Me.TabPage_Config_CV09.Name = "TabPage_Config_CV09"
        Me.TabPage_Config_CV09.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_CV09.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_CV09.Text = "Convênio 09"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkImprimirCupomAdicionalFechamento)
        Me.GroupBox10.Controls.Add(Me.chkAtivarGuilhotinhaFechamentoCupom)
        Me.GroupBox10.Controls.Add(Me.chkProgramarHorarioVeraoECF)
        Me.GroupBox10.Controls.Add(Me.chkTransmitirReducaoZSefaz)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox10.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(772, 491)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Configurações dos Parâmetros Utilizados no Convênio 09 "
        '
        'chkImprimirCupomAdicionalFechamento
        '
        Me.chkImprimirCupomAdicionalFechamento.Location = New System.Drawing.Point(7, 105)
        Me.chkImprimirCupomAdicionalFechamento.Name = "chkImprimirCupomAdicionalFechamento"
        Me.chkImprimirCupomAdicionalFechamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimirCupomAdicionalFechamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkImprimirCupomAdicionalFechamento.Properties.Caption = "Imprimir Cupom Adicional no Fechamento do Cupom"
        Me.chkImprimirCupomAdicionalFechamento.Size = New System.Drawing.Size(307, 19)
        Me.chkImprimirCupomAdicionalFechamento.TabIndex = 3
        Me.chkImprimirCupomAdicionalFechamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkAtivarGuilhotinhaFechamentoCupom
        '
        Me.chkAtivarGuilhotinhaFechamentoCupom.Location = New System.Drawing.Point(7, 80)
        Me.chkAtivarGuilhotinhaFechamentoCupom.Name = "chkAtivarGuilhotinhaFechamentoCupom"
        Me.chkAtivarGuilhotinhaFechamentoCupom.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAtivarGuilhotinhaFechamentoCupom.Properties.Appearance.Options.UseForeColor = True
        Me.chkAtivarGuilhotinhaFechamentoCupom.Properties.Caption = "Ativar Guilhotina no Fechamento do Cupom"
        Me.chkAtivarGuilhotinhaFechamentoCupom.Size = New System.Drawing.Size(307, 19)
        Me.chkAtivarGuilhotinhaFechamentoCupom.TabIndex = 2
        Me.chkAtivarGuilhotinhaFechamentoCupom.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkProgramarHorarioVeraoECF
        '
        Me.chkProgramarHorarioVeraoECF.Location = New System.Drawing.Point(7, 55)
        Me.chkProgramarHorarioVeraoECF.Name = "chkProgramarHorarioVeraoECF"
        Me.chkProgramarHorarioVeraoECF.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkProgramarHorarioVeraoECF.Properties.Appearance.Options.UseForeColor = True
        Me.chkProgramarHorarioVeraoECF.Properties.Caption = "Programar Horário de Verão na Impressora Fiscal"
        Me.chkProgramarHorarioVeraoECF.Size = New System.Drawing.Size(307, 19)
        Me.chkProgramarHorarioVeraoECF.TabIndex = 1
        Me.chkProgramarHorarioVeraoECF.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkTransmitirReducaoZSefaz
        '
        Me.chkTransmitirReducaoZSefaz.Location = New System.Drawing.Point(7, 30)
        Me.chkTransmitirReducaoZSefaz.Name = "chkTransmitirReducaoZSefaz"
        Me.chkTransmitirReducaoZSefaz.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTransmitirReducaoZSefaz.Properties.Appearance.Options.UseForeColor = True
        Me.chkTransmitirReducaoZSefaz.Properties.Caption = "Transmitir Dados da Redução Z para o SEFAZ"
        Me.chkTransmitirReducaoZSefaz.Size = New System.Drawing.Size(265, 19)
        Me.chkTransmitirReducaoZSefaz.TabIndex = 0
        Me.chkTransmitirReducaoZSefaz.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Fidelidade
        '
        Me.TabPage_Config_Fidelidade.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Fidelidade.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Fidelidade.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Fidelidade.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Fidelidade.Controls.Add(Me.GroupBox11)
        Me.TabPage_Config_Fidelidade.Name = "TabPage_Config_Fidelidade"
        Me.TabPage_Config_Fidelidade.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Fidelidade.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Fidelidade.Text = "&Fidelidade"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.gbParametrosServicoFidelidadeWeb)
        Me.GroupBox11.Controls.Add(Me.gbFidelidadeWeb)
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox11.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox11.Size = New System.Drawing.Size(772, 491)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        '
        'gbParametrosServicoFidelidadeWeb
        '
        Me.gbParametrosServicoFidelidadeWeb.Controls.Add(Me.LabelControl3)
        Me.gbParametrosServicoFidelidadeWeb.Controls.Add(Me.txtFidelidade_Rede)
        Me.gbParametrosServicoFidelidadeWeb.Controls.Add(Me.LabelControl2)
        Me.gbParametrosServicoFidelidadeWeb.Controls.Add(Me.txtFidelidade_Servidor)
        Me.gbParametrosServicoFidelidadeWeb.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbParametrosServicoFidelidadeWeb.Location = New System.Drawing.Point(9, 340)
        Me.gbParametrosServicoFidelidadeWeb.Name = "gbParametrosServicoFidelidadeWeb"
        Me.gbParametrosServicoFidelidadeWeb.Size = New System.Drawing.Size(576, 76)
        Me.gbParametrosServicoFidelidadeWeb.TabIndex = 270
        Me.gbParametrosServicoFidelidadeWeb.TabStop = False
        Me.gbParametrosServicoFidelidadeWeb.Text = "Parâmetros do Serviço Fidelidade WEB"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl3.Location = New System.Drawing.Point(8, 48)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl3.TabIndex = 274
        Me.LabelControl3.Text = "Nome Rede:"
        Me.LabelControl3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_Rede
        '
        Me.txtFidelidade_Rede.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_Rede.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_Rede.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_Rede.Enabled = False
        Me.txtFidelidade_Rede.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_Rede.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_Rede.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_Rede.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_Rede.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtFidelidade_Rede.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_Rede.Location = New System.Drawing.Point(77, 46)
        Me.txtFidelidade_Rede.MaxLength = 60
        Me.txtFidelidade_Rede.MostrarMensagem = True
        Me.txtFidelidade_Rede.Name = "txtFidelidade_Rede"
        Me.txtFidelidade_Rede.ReadOnly = True
        Me.txtFidelidade_Rede.Size = New System.Drawing.Size(493, 20)
        Me.txtFidelidade_Rede.TabIndex = 270
        Me.txtFidelidade_Rede.Tag = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl2.Location = New System.Drawing.Point(8, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl2.TabIndex = 273
        Me.LabelControl2.Text = "Servidor:"
        Me.LabelControl2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_Servidor
        '
        Me.txtFidelidade_Servidor.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_Servidor.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_Servidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_Servidor.Enabled = False
        Me.txtFidelidade_Servidor.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_Servidor.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_Servidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_Servidor.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_Servidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtFidelidade_Servidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_Servidor.Location = New System.Drawing.Point(77, 20)
        Me.txtFidelidade_Servidor.MaxLength = 500
        Me.txtFidelidade_Servidor.MostrarMensagem = True
        Me.txtFidelidade_Servidor.Name = "txtFidelidade_Servidor"
        Me.txtFidelidade_Servidor.Size = New System.Drawing.Size(493, 20)
        Me.txtFidelidade_Servidor.TabIndex = 269
        Me.txtFidelidade_Servidor.Tag = ""
        '
        'gbFidelidadeWeb
        '
        Me.gbFidelidadeWeb.Controls.Add(Me.LabelControl1)
        Me.gbFidelidadeWeb.Controls.Add(Me.txtFidelidade_DiasParaConsultarOsPontos)
        Me.gbFidelidadeWeb.Controls.Add(Me.lblMin)
        Me.gbFidelidadeWeb.Controls.Add(Me.lblTempoChecagemEnvioPontoPendencia)
        Me.gbFidelidadeWeb.Controls.Add(Me.txtFidelidade_TempoChecagemEnvioPontoPendencia)
        Me.gbFidelidadeWeb.Controls.Add(Me.lblConversaoDePontos)
        Me.gbFidelidadeWeb.Controls.Add(Me.lblDiasParaExpirarOsPontos)
        Me.gbFidelidadeWeb.Controls.Add(Me.txtFidelidade_FatorDeConversao)
        Me.gbFidelidadeWeb.Controls.Add(Me.chkFidelidade_PontosDobroSemanaAniversario)
        Me.gbFidelidadeWeb.Controls.Add(Me.txtFidelidade_DiasParaExpirarOsPontos)
        Me.gbFidelidadeWeb.Controls.Add(Me.chkFidelidade_FidelidadeWeb)
        Me.gbFidelidadeWeb.Controls.Add(Me.chkFidelidade_ExibirSaldodePontosnoRecebimento)
        Me.gbFidelidadeWeb.Controls.Add(Me.chkFidelidade_ImprimirSaldoFidelidade)
        Me.gbFidelidadeWeb.Controls.Add(Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente)
        Me.gbFidelidadeWeb.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbFidelidadeWeb.Location = New System.Drawing.Point(9, 74)
        Me.gbFidelidadeWeb.Name = "gbFidelidadeWeb"
        Me.gbFidelidadeWeb.Size = New System.Drawing.Size(368, 260)
        Me.gbFidelidadeWeb.TabIndex = 269
        Me.gbFidelidadeWeb.TabStop = False
        Me.gbFidelidadeWeb.Text = "Parâmetros Gerais Fidelidade WEB"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Location = New System.Drawing.Point(8, 173)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl1.TabIndex = 277
        Me.LabelControl1.Text = "Dias para consultar os pontos:"
        Me.LabelControl1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_DiasParaConsultarOsPontos
        '
        Me.txtFidelidade_DiasParaConsultarOsPontos.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_DiasParaConsultarOsPontos.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_DiasParaConsultarOsPontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_DiasParaConsultarOsPontos.Enabled = False
        Me.txtFidelidade_DiasParaConsultarOsPontos.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_DiasParaConsultarOsPontos.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_DiasParaConsultarOsPontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_DiasParaConsultarOsPontos.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_DiasParaConsultarOsPontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Separador_de_Milhar
        Me.txtFidelidade_DiasParaConsultarOsPontos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_DiasParaConsultarOsPontos.Location = New System.Drawing.Point(193, 173)
        Me.txtFidelidade_DiasParaConsultarOsPontos.MaxLength = 3
        Me.txtFidelidade_DiasParaConsultarOsPontos.MostrarMensagem = True
        Me.txtFidelidade_DiasParaConsultarOsPontos.Name = "txtFidelidade_DiasParaConsultarOsPontos"
        Me.txtFidelidade_DiasParaConsultarOsPontos.Size = New System.Drawing.Size(59, 20)
        Me.txtFidelidade_DiasParaConsultarOsPontos.TabIndex = 276
        Me.txtFidelidade_DiasParaConsultarOsPontos.Tag = ""
        '
        'lblMin
        '
        Me.lblMin.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblMin.Location = New System.Drawing.Point(258, 227)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(28, 13)
        Me.lblMin.TabIndex = 275
        Me.lblMin.Text = "(min.)"
        Me.lblMin.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lblTempoChecagemEnvioPontoPendencia
        '
        Me.lblTempoChecagemEnvioPontoPendencia.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoChecagemEnvioPontoPendencia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTempoChecagemEnvioPontoPendencia.Location = New System.Drawing.Point(6, 224)
        Me.lblTempoChecagemEnvioPontoPendencia.MaximumSize = New System.Drawing.Size(180, 0)
        Me.lblTempoChecagemEnvioPontoPendencia.Name = "lblTempoChecagemEnvioPontoPendencia"
        Me.lblTempoChecagemEnvioPontoPendencia.Size = New System.Drawing.Size(180, 26)
        Me.lblTempoChecagemEnvioPontoPendencia.TabIndex = 274
        Me.lblTempoChecagemEnvioPontoPendencia.Text = "Tempo de Checagem de Envio de Ponto Pendente:"
        Me.lblTempoChecagemEnvioPontoPendencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_TempoChecagemEnvioPontoPendencia
        '
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Enabled = False
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Separador_de_Milhar
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Location = New System.Drawing.Point(192, 225)
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.MaxLength = 3
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.MostrarMensagem = True
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Name = "txtFidelidade_TempoChecagemEnvioPontoPendencia"
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Size = New System.Drawing.Size(60, 20)
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.TabIndex = 273
        Me.txtFidelidade_TempoChecagemEnvioPontoPendencia.Tag = ""
        '
        'lblConversaoDePontos
        '
        Me.lblConversaoDePontos.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblConversaoDePontos.Location = New System.Drawing.Point(6, 199)
        Me.lblConversaoDePontos.Name = "lblConversaoDePontos"
        Me.lblConversaoDePontos.Size = New System.Drawing.Size(177, 13)
        Me.lblConversaoDePontos.TabIndex = 272
        Me.lblConversaoDePontos.Text = "Conversão de pontos:  1 Ponto = R$"
        Me.lblConversaoDePontos.ToolTip = "O consumidor irá ganhar 1 (um) ponto em sua conta de acordo com o valor monetári" & _
            "o configurado. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se não for informado, será considerado R$ 1,00"
        Me.lblConversaoDePontos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lblDiasParaExpirarOsPontos
        '
        Me.lblDiasParaExpirarOsPontos.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblDiasParaExpirarOsPontos.Location = New System.Drawing.Point(8, 147)
        Me.lblDiasParaExpirarOsPontos.Name = "lblDiasParaExpirarOsPontos"
        Me.lblDiasParaExpirarOsPontos.Size = New System.Drawing.Size(136, 13)
        Me.lblDiasParaExpirarOsPontos.TabIndex = 271
        Me.lblDiasParaExpirarOsPontos.Text = "Dias para expirar os pontos:"
        Me.lblDiasParaExpirarOsPontos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_FatorDeConversao
        '
        Me.txtFidelidade_FatorDeConversao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_FatorDeConversao.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_FatorDeConversao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_FatorDeConversao.Enabled = False
        Me.txtFidelidade_FatorDeConversao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_FatorDeConversao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_FatorDeConversao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_FatorDeConversao.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_FatorDeConversao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtFidelidade_FatorDeConversao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_FatorDeConversao.Location = New System.Drawing.Point(193, 199)
        Me.txtFidelidade_FatorDeConversao.MaxLength = 6
        Me.txtFidelidade_FatorDeConversao.MostrarMensagem = True
        Me.txtFidelidade_FatorDeConversao.Name = "txtFidelidade_FatorDeConversao"
        Me.txtFidelidade_FatorDeConversao.Size = New System.Drawing.Size(59, 20)
        Me.txtFidelidade_FatorDeConversao.TabIndex = 270
        Me.txtFidelidade_FatorDeConversao.Tag = ""
        '
        'chkFidelidade_PontosDobroSemanaAniversario
        '
        Me.chkFidelidade_PontosDobroSemanaAniversario.Enabled = False
        Me.chkFidelidade_PontosDobroSemanaAniversario.Location = New System.Drawing.Point(6, 120)
        Me.chkFidelidade_PontosDobroSemanaAniversario.Name = "chkFidelidade_PontosDobroSemanaAniversario"
        Me.chkFidelidade_PontosDobroSemanaAniversario.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade_PontosDobroSemanaAniversario.Properties.Appearance.Options.UseForeColor = True
        Me.chkFidelidade_PontosDobroSemanaAniversario.Properties.Caption = "Pontos em dobro na semana do aniversário"
        Me.chkFidelidade_PontosDobroSemanaAniversario.Size = New System.Drawing.Size(307, 19)
        Me.chkFidelidade_PontosDobroSemanaAniversario.TabIndex = 268
        Me.chkFidelidade_PontosDobroSemanaAniversario.ToolTip = resources.GetString("chkFidelidade_PontosDobroSemanaAniversario.ToolTip")
        Me.chkFidelidade_PontosDobroSemanaAniversario.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtFidelidade_DiasParaExpirarOsPontos
        '
        Me.txtFidelidade_DiasParaExpirarOsPontos.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_DiasParaExpirarOsPontos.BackColor = System.Drawing.Color.White
        Me.txtFidelidade_DiasParaExpirarOsPontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Escuro
        Me.txtFidelidade_DiasParaExpirarOsPontos.Enabled = False
        Me.txtFidelidade_DiasParaExpirarOsPontos.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtFidelidade_DiasParaExpirarOsPontos.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtFidelidade_DiasParaExpirarOsPontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade_DiasParaExpirarOsPontos.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade_DiasParaExpirarOsPontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Separador_de_Milhar
        Me.txtFidelidade_DiasParaExpirarOsPontos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFidelidade_DiasParaExpirarOsPontos.Location = New System.Drawing.Point(192, 147)
        Me.txtFidelidade_DiasParaExpirarOsPontos.MaxLength = 3
        Me.txtFidelidade_DiasParaExpirarOsPontos.MostrarMensagem = True
        Me.txtFidelidade_DiasParaExpirarOsPontos.Name = "txtFidelidade_DiasParaExpirarOsPontos"
        Me.txtFidelidade_DiasParaExpirarOsPontos.Size = New System.Drawing.Size(60, 20)
        Me.txtFidelidade_DiasParaExpirarOsPontos.TabIndex = 267
        Me.txtFidelidade_DiasParaExpirarOsPontos.Tag = ""
        '
        'chkFidelidade_FidelidadeWeb
        '
        Me.chkFidelidade_FidelidadeWeb.Location = New System.Drawing.Point(6, 20)
        Me.chkFidelidade_FidelidadeWeb.Name = "chkFidelidade_FidelidadeWeb"
        Me.chkFidelidade_FidelidadeWeb.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade_FidelidadeWeb.Properties.Appearance.Options.UseForeColor = True
        Me.chkFidelidade_FidelidadeWeb.Properties.Caption = "Fidelidade Web"
        Me.chkFidelidade_FidelidadeWeb.Size = New System.Drawing.Size(265, 19)
        Me.chkFidelidade_FidelidadeWeb.TabIndex = 0
        Me.chkFidelidade_FidelidadeWeb.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkFidelidade_ExibirSaldodePontosnoRecebimento
        '
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Enabled = False
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Location = New System.Drawing.Point(6, 45)
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Name = "chkFidelidade_ExibirSaldodePontosnoRecebimento"
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Properties.Caption = "Exibir Saldo de Pontos no Recebimento"
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Size = New System.Drawing.Size(307, 19)
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.TabIndex = 1
        Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkFidelidade_ImprimirSaldoFidelidade
        '
        Me.chkFidelidade_ImprimirSaldoFidelidade.Enabled = False
        Me.chkFidelidade_ImprimirSaldoFidelidade.Location = New System.Drawing.Point(6, 70)
        Me.chkFidelidade_ImprimirSaldoFidelidade.Name = "chkFidelidade_ImprimirSaldoFidelidade"
        Me.chkFidelidade_ImprimirSaldoFidelidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade_ImprimirSaldoFidelidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkFidelidade_ImprimirSaldoFidelidade.Properties.Caption = "Imprimir Saldo Fidelidade"
        Me.chkFidelidade_ImprimirSaldoFidelidade.Size = New System.Drawing.Size(307, 19)
        Me.chkFidelidade_ImprimirSaldoFidelidade.TabIndex = 2
        Me.chkFidelidade_ImprimirSaldoFidelidade.ToolTip = "Habilita a impressão do relatório gerencial Saldo Fidelidade"
        Me.chkFidelidade_ImprimirSaldoFidelidade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente
        '
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Enabled = False
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Location = New System.Drawing.Point(6, 95)
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Name = "chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente"
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Properties.Appearance.Options.UseForeColor = True
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Properties.Caption = "Abrir Tela de Fidelidade Web Automaticamente"
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Size = New System.Drawing.Size(307, 19)
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.TabIndex = 3
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.ToolTip = "Abre automaticamente a tela Fidelidade após a identificação do cliente no Balcão," & _
            " antes da finalização do pagamento na Entrega e antes do fechamento da conta na " & _
            "Mesa e Cartão"
        Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chkControle_Fidelidade)
        Me.GroupBox12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox12.Location = New System.Drawing.Point(9, 23)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(370, 45)
        Me.GroupBox12.TabIndex = 268
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Fidelidade"
        '
        'chkControle_Fidelidade
        '
        Me.chkControle_Fidelidade.Location = New System.Drawing.Point(6, 20)
        Me.chkControle_Fidelidade.Name = "chkControle_Fidelidade"
        Me.chkControle_Fidelidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Fidelidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Fidelidade.Properties.Caption = "Controle de Fidelidade"
        Me.chkControle_Fidelidade.Size = New System.Drawing.Size(160, 19)
        Me.chkControle_Fidelidade.TabIndex = 4
    End Sub


End Class
