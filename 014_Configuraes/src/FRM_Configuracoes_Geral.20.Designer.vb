Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'txtCartao_Consumacao_Homem
        '
        Me.txtCartao_Consumacao_Homem.Name = "txtCartao_Consumacao_Homem"
        Me.txtCartao_Consumacao_Homem.Size = New System.Drawing.Size(72, 20)
        Me.txtCartao_Consumacao_Homem.TabIndex = 2
        Me.txtCartao_Consumacao_Homem.Tag = "OBRIGATORIO"
        Me.txtCartao_Consumacao_Homem.Text = "0,00"
        '
        'lblConsumacaoHomem
        '
        Me.lblConsumacaoHomem.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumacaoHomem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumacaoHomem.ForeColor = System.Drawing.Color.Navy
        Me.lblConsumacaoHomem.Location = New System.Drawing.Point(8, 77)
        Me.lblConsumacaoHomem.Name = "lblConsumacaoHomem"
        Me.lblConsumacaoHomem.Size = New System.Drawing.Size(104, 20)
        Me.lblConsumacaoHomem.TabIndex = 224
        Me.lblConsumacaoHomem.Text = "Valor Homem (R$)"
        Me.lblConsumacaoHomem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartao_Consumacao_Mulher
        '
        Me.txtCartao_Consumacao_Mulher.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Consumacao_Mulher.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCartao_Consumacao_Mulher.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Consumacao_Mulher.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCartao_Consumacao_Mulher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Consumacao_Mulher.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Consumacao_Mulher.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtCartao_Consumacao_Mulher.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtCartao_Consumacao_Mulher.Location = New System.Drawing.Point(288, 77)
        Me.txtCartao_Consumacao_Mulher.MaxLength = 8
        Me.txtCartao_Consumacao_Mulher.MostrarMensagem = True
        Me.txtCartao_Consumacao_Mulher.Name = "txtCartao_Consumacao_Mulher"
        Me.txtCartao_Consumacao_Mulher.Size = New System.Drawing.Size(72, 20)
        Me.txtCartao_Consumacao_Mulher.TabIndex = 3
        Me.txtCartao_Consumacao_Mulher.Tag = "OBRIGATORIO"
        Me.txtCartao_Consumacao_Mulher.Text = "0,00"
        '
        'txtCartao_Numeracao_Final
        '
        Me.txtCartao_Numeracao_Final.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Numeracao_Final.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCartao_Numeracao_Final.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Numeracao_Final.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCartao_Numeracao_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Numeracao_Final.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Numeracao_Final.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCartao_Numeracao_Final.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtCartao_Numeracao_Final.Location = New System.Drawing.Point(642, 88)
        Me.txtCartao_Numeracao_Final.MaxLength = 8
        Me.txtCartao_Numeracao_Final.MostrarMensagem = True
        Me.txtCartao_Numeracao_Final.Name = "txtCartao_Numeracao_Final"
        Me.txtCartao_Numeracao_Final.Size = New System.Drawing.Size(64, 20)
        Me.txtCartao_Numeracao_Final.TabIndex = 19
        Me.txtCartao_Numeracao_Final.Tag = "OBRIGATORIO"
        Me.txtCartao_Numeracao_Final.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(618, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 20)
        Me.Label8.TabIndex = 241
        Me.Label8.Text = "ao"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartao_Numeracao_Inicial
        '
        Me.txtCartao_Numeracao_Inicial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Numeracao_Inicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCartao_Numeracao_Inicial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao_Numeracao_Inicial.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCartao_Numeracao_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Numeracao_Inicial.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Numeracao_Inicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCartao_Numeracao_Inicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtCartao_Numeracao_Inicial.Location = New System.Drawing.Point(546, 88)
        Me.txtCartao_Numeracao_Inicial.MaxLength = 8
        Me.txtCartao_Numeracao_Inicial.MostrarMensagem = True
        Me.txtCartao_Numeracao_Inicial.Name = "txtCartao_Numeracao_Inicial"
        Me.txtCartao_Numeracao_Inicial.Size = New System.Drawing.Size(64, 20)
        Me.txtCartao_Numeracao_Inicial.TabIndex = 18
        Me.txtCartao_Numeracao_Inicial.Tag = "OBRIGATORIO"
        Me.txtCartao_Numeracao_Inicial.Text = "0"
        '
        'chkCartao_NaoExibir_Total
        '
        Me.chkCartao_NaoExibir_Total.Location = New System.Drawing.Point(440, 16)
        Me.chkCartao_NaoExibir_Total.Name = "chkCartao_NaoExibir_Total"
        Me.chkCartao_NaoExibir_Total.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_NaoExibir_Total.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_NaoExibir_Total.Properties.Caption = "Não Exibir Total do Cartão"
        Me.chkCartao_NaoExibir_Total.Size = New System.Drawing.Size(184, 19)
        Me.chkCartao_NaoExibir_Total.TabIndex = 15
        Me.chkCartao_NaoExibir_Total.ToolTip = "Esconde o painel com os totais do cartão."
        Me.chkCartao_NaoExibir_Total.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Entrar_NoMapa_Sem_Perguntar
        '
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Location = New System.Drawing.Point(440, 40)
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Name = "chkCartao_Entrar_NoMapa_Sem_Perguntar"
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Properties.Caption = "Entrar no Mapa Sem Perguntar"
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Size = New System.Drawing.Size(193, 19)
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.TabIndex = 16
        Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.ToolTip = "Abre o mapa sem pedido de confirmação."
        '
        'chkCartao_Entregar_NaMesa
        '
        Me.chkCartao_Entregar_NaMesa.Location = New System.Drawing.Point(440, 64)
        Me.chkCartao_Entregar_NaMesa.Name = "chkCartao_Entregar_NaMesa"
        Me.chkCartao_Entregar_NaMesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Entregar_NaMesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Entregar_NaMesa.Properties.Caption = "Entregar na Mesa"
        Me.chkCartao_Entregar_NaMesa.Size = New System.Drawing.Size(177, 19)
        Me.chkCartao_Entregar_NaMesa.TabIndex = 17
        Me.chkCartao_Entregar_NaMesa.ToolTip = "Solicita o número da mesa para ser entregue o pedido."
        Me.chkCartao_Entregar_NaMesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Bloquear_Apos_Venda
        '
        Me.chkCartao_Bloquear_Apos_Venda.Location = New System.Drawing.Point(24, 352)
        Me.chkCartao_Bloquear_Apos_Venda.Name = "chkCartao_Bloquear_Apos_Venda"
        Me.chkCartao_Bloquear_Apos_Venda.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Bloquear_Apos_Venda.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Bloquear_Apos_Venda.Properties.Caption = "Bloquear Cartão Após a Venda"
        Me.chkCartao_Bloquear_Apos_Venda.Size = New System.Drawing.Size(193, 19)
        Me.chkCartao_Bloquear_Apos_Venda.TabIndex = 10
        Me.chkCartao_Bloquear_Apos_Venda.ToolTip = "Permite que o cartão seja ultilizado apenas uma vez por turno de trabalho."
        Me.chkCartao_Bloquear_Apos_Venda.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao
        '
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Location = New System.Drawing.Point(24, 448)
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Name = "chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao"
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Properties.Caption = "Não Cobrar Serviço Abaixo da Consumação"
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Size = New System.Drawing.Size(272, 19)
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.TabIndex = 14
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.ToolTip = "Desconto o valor do serviço da consumação mínima."
        Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Gerar_Cartoes_Automatico
        '
        Me.chkCartao_Gerar_Cartoes_Automatico.Location = New System.Drawing.Point(24, 280)
        Me.chkCartao_Gerar_Cartoes_Automatico.Name = "chkCartao_Gerar_Cartoes_Automatico"
        Me.chkCartao_Gerar_Cartoes_Automatico.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Gerar_Cartoes_Automatico.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Gerar_Cartoes_Automatico.Properties.Caption = "Gerar Cartões Automático"
        Me.chkCartao_Gerar_Cartoes_Automatico.Size = New System.Drawing.Size(184, 19)
        Me.chkCartao_Gerar_Cartoes_Automatico.TabIndex = 7
        Me.chkCartao_Gerar_Cartoes_Automatico.ToolTip = "Gera numeração de cartões sequencial ao pressionar a tecla <*>."
        Me.chkCartao_Gerar_Cartoes_Automatico.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Ingresso_Obrigatorio_Portaria
        '
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Location = New System.Drawing.Point(24, 256)
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Name = "chkCartao_Ingresso_Obrigatorio_Portaria"
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Properties.Caption = "Ingresso Obrigatório na Portaria"
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.Size = New System.Drawing.Size(208, 19)
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.TabIndex = 6
        Me.chkCartao_Ingresso_Obrigatorio_Portaria.ToolTip = "Solicita que seja digitado um produto (ingresso) no cadastro de portaria."
        '
        'chkCartao_Nomes_Recebimento
        '
        Me.chkCartao_Nomes_Recebimento.Location = New System.Drawing.Point(24, 328)
        Me.chkCartao_Nomes_Recebimento.Name = "chkCartao_Nomes_Recebimento"
        Me.chkCartao_Nomes_Recebimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Nomes_Recebimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Nomes_Recebimento.Properties.Caption = "Nomes no Recebimento"
        Me.chkCartao_Nomes_Recebimento.Size = New System.Drawing.Size(184, 19)
        Me.chkCartao_Nomes_Recebimento.TabIndex = 9
        Me.chkCartao_Nomes_Recebimento.ToolTip = "Exibe o nome do cliente no impresso de conferência."
        Me.chkCartao_Nomes_Recebimento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Validar_Cartao_Micro_Terminal
        '
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Location = New System.Drawing.Point(24, 304)
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Name = "chkCartao_Validar_Cartao_Micro_Terminal"
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Properties.Caption = "Liberar Cartão no Micro Terminal"
        Me.chkCartao_Validar_Cartao_Micro_Terminal.Size = New System.Drawing.Size(216, 19)
        Me.chkCartao_Validar_Cartao_Micro_Terminal.TabIndex = 8
        Me.chkCartao_Validar_Cartao_Micro_Terminal.ToolTip = "Solicita que o cartão seja liberado por um Micro Terminal antes do uso."
        Me.chkCartao_Validar_Cartao_Micro_Terminal.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Necessario_Gerar_Cartoes
        '
        Me.chkCartao_Necessario_Gerar_Cartoes.Location = New System.Drawing.Point(24, 232)
        Me.chkCartao_Necessario_Gerar_Cartoes.Name = "chkCartao_Necessario_Gerar_Cartoes"
        Me.chkCartao_Necessario_Gerar_Cartoes.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Necessario_Gerar_Cartoes.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Necessario_Gerar_Cartoes.Properties.Caption = "Necessário Gerar Cartões"
        Me.chkCartao_Necessario_Gerar_Cartoes.Size = New System.Drawing.Size(184, 19)
        Me.chkCartao_Necessario_Gerar_Cartoes.TabIndex = 5
        Me.chkCartao_Necessario_Gerar_Cartoes.ToolTip = "Solicita gerar os cartões antes do uso."
        Me.chkCartao_Necessario_Gerar_Cartoes.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Cadastrar_Clientes_Mala_Direta
        '
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Location = New System.Drawing.Point(24, 208)
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Name = "chkCartao_Cadastrar_Clientes_Mala_Direta"
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Properties.Caption = "Incluir Cliente no Cadastro para Mala Direta"
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Size = New System.Drawing.Size(280, 19)
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.TabIndex = 4
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.ToolTip = "Inclui o cliente cadastrado na portaria no cadastro de clientes também."
        Me.chkCartao_Cadastrar_Clientes_Mala_Direta.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Cadastro_Portaria
        '
        Me.chkCartao_Cadastro_Portaria.Location = New System.Drawing.Point(24, 136)
        Me.chkCartao_Cadastro_Portaria.Name = "chkCartao_Cadastro_Portaria"
        Me.chkCartao_Cadastro_Portaria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Cadastro_Portaria.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Cadastro_Portaria.Properties.Caption = "Cadastro de Portaria"
        Me.chkCartao_Cadastro_Portaria.Size = New System.Drawing.Size(184, 19)
        Me.chkCartao_Cadastro_Portaria.TabIndex = 1
        Me.chkCartao_Cadastro_Portaria.ToolTip = "Solicita cadastrar o cartão com os dados do cliente antes do uso."
        Me.chkCartao_Cadastro_Portaria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lblCartaoNumeracaoRestrita
        '
        Me.lblCartaoNumeracaoRestrita.BackColor = System.Drawing.Color.Transparent
        Me.lblCartaoNumeracaoRestrita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartaoNumeracaoRestrita.ForeColor = System.Drawing.Color.Navy
        Me.lblCartaoNumeracaoRestrita.Location = New System.Drawing.Point(442, 88)
        Me.lblCartaoNumeracaoRestrita.Name = "lblCartaoNumeracaoRestrita"
        Me.lblCartaoNumeracaoRestrita.Size = New System.Drawing.Size(128, 20)
        Me.lblCartaoNumeracaoRestrita.TabIndex = 237
        Me.lblCartaoNumeracaoRestrita.Text = "Sequência Restrita:"
        Me.lblCartaoNumeracaoRestrita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Cartao_Consumo_2
        '
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Cartao_Consumo_2.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Cartao_Consumo_2.Controls.Add(Me.StiGroupBox21)
        Me.TabPage_Config_Cartao_Consumo_2.Name = "TabPage_Config_Cartao_Consumo_2"
        Me.TabPage_Config_Cartao_Consumo_2.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Cartao_Consumo_2.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Cartao_Consumo_2.Text = "Cartao de Consumo 2"
        '
        'StiGroupBox21
        '
        Me.StiGroupBox21.Controls.Add(Me.chkCartao_Controle_Menor_Idade)
        Me.StiGroupBox21.Controls.Add(Me.chkCartao_Ticket_1_a_1)
        Me.StiGroupBox21.Controls.Add(Me.StiGroupBox27)
        Me.StiGroupBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox21.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox21.Name = "StiGroupBox21"
        Me.StiGroupBox21.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox21.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox21.TabIndex = 0
        Me.StiGroupBox21.TabStop = False
        '
        'chkCartao_Controle_Menor_Idade
        '
        Me.chkCartao_Controle_Menor_Idade.Location = New System.Drawing.Point(24, 152)
        Me.chkCartao_Controle_Menor_Idade.Name = "chkCartao_Controle_Menor_Idade"
        Me.chkCartao_Controle_Menor_Idade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Controle_Menor_Idade.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Controle_Menor_Idade.Properties.Caption = "Controle de Menor de Idade"
        Me.chkCartao_Controle_Menor_Idade.Size = New System.Drawing.Size(192, 19)
        Me.chkCartao_Controle_Menor_Idade.TabIndex = 4
        Me.chkCartao_Controle_Menor_Idade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Ticket_1_a_1
        '
        Me.chkCartao_Ticket_1_a_1.Location = New System.Drawing.Point(24, 128)
        Me.chkCartao_Ticket_1_a_1.Name = "chkCartao_Ticket_1_a_1"
        Me.chkCartao_Ticket_1_a_1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Ticket_1_a_1.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Ticket_1_a_1.Properties.Caption = "Imprimir Tickets de Produtos 1 a 1"
        Me.chkCartao_Ticket_1_a_1.Size = New System.Drawing.Size(256, 19)
        Me.chkCartao_Ticket_1_a_1.TabIndex = 3
        Me.chkCartao_Ticket_1_a_1.ToolTip = "Emite um impresso (ficha) para cada unidade de produto do pedido na tela de carta" & _
            "o."
        Me.chkCartao_Ticket_1_a_1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox27
        '
        Me.StiGroupBox27.Controls.Add(Me.chkCartao_Pre_Pago)
        Me.StiGroupBox27.Controls.Add(Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago)
        Me.StiGroupBox27.Controls.Add(Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago)
        Me.StiGroupBox27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox27.Location = New System.Drawing.Point(16, 16)
        Me.StiGroupBox27.Name = "StiGroupBox27"
        Me.StiGroupBox27.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox27.Size = New System.Drawing.Size(336, 104)
        Me.StiGroupBox27.TabIndex = 0
        Me.StiGroupBox27.TabStop = False
        Me.StiGroupBox27.Text = "Pré-Pago"
        '
        'chkCartao_Pre_Pago
        '
        Me.chkCartao_Pre_Pago.Location = New System.Drawing.Point(8, 24)
        Me.chkCartao_Pre_Pago.Name = "chkCartao_Pre_Pago"
        Me.chkCartao_Pre_Pago.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Pre_Pago.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Pre_Pago.Properties.Caption = "Habilitado"
        Me.chkCartao_Pre_Pago.Size = New System.Drawing.Size(104, 19)
        Me.chkCartao_Pre_Pago.TabIndex = 0
        Me.chkCartao_Pre_Pago.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago
        '
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Location = New System.Drawing.Point(8, 72)
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Name = "chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago"
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Properties.Caption = "Apagar Cadastro de Portaria no Abatimento"
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Size = New System.Drawing.Size(336, 19)
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.TabIndex = 2
        Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago
        '
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Location = New System.Drawing.Point(8, 48)
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Name = "chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago"
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Properties.Caption = "Imprimir Conferência de Produtos no Recebimento"
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Size = New System.Drawing.Size(328, 19)
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.TabIndex = 1
        Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Conta
        '
        Me.TabPage_Config_Conta.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Conta.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Conta.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Conta.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Conta.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Conta.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Conta.Controls.Add(Me.StiGroupBox3)
        Me.TabPage_Config_Conta.Name = "TabPage_Config_Conta"
        Me.TabPage_Config_Conta.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Conta.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Conta.Text = "Con&ta"
        '
        'StiGroupBox3
        '
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta)
        Me.StiGroupBox3.Controls.Add(Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada)
        Me.StiGroupBox3.Controls.Add(Me.chkImprimeHoraConferenciaProduto)
        Me.StiGroupBox3.Controls.Add(Me.StiGroupBox40)
        Me.StiGroupBox3.Controls.Add(Me.txtConta_Numero_Pessoas_Padrao)
        Me.StiGroupBox3.Controls.Add(Me.lblContaNumeroPessoasPadrao)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Alertar_Repique_Dinheiro)
        Me.StiGroupBox3.Controls.Add(Me.PnIdentificaConsumidor)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprime_Observacao_Produto)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprime_Cupom_Senha_Expandido)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprime_Produto_2_Linha)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Asterisco_Finaliza)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Primeiro_Pedido)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Pedir_Senha_Reabertura)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada)
        Me.StiGroupBox3.Controls.Add(Me.PnMsgPromocional)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Comprovante_Pagamento)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Contra_Vale_Obrigatorio)
        Me.StiGroupBox3.Controls.Add(Me.txtConta_Valor_Minimo_Contra_Vale)
        Me.StiGroupBox3.Controls.Add(Me.lblContaValorMinimoContaVale)
        Me.StiGroupBox3.Controls.Add(Me.txtConta_Maximo_Repique)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_NaoPermitir_Fechamento_F5)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_NaoPermitir_Fechamento_F4)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Exibir_Msg_Troco)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Tempo_Permanencia)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Pedir_Dados_Cheque)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Senha_Para_Fechar_F6)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Frase_Servico_NaoObrigatoria)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Exibir_Todos_Atendentes_NaConta)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Fechar_Para_Operador)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Receber_Sem_Imprimir_Produtos)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Receber_Sem_Impressao_DeConferencia)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Produtos_Preco_Zero)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Exibir_Fracoes_Conta)
        Me.StiGroupBox3.Controls.Add(Me.chkConta_Imprimir_Total_Pessoa)
        Me.StiGroupBox3.Controls.Add(Me.lblContaMaximoRepique)
        Me.StiGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox3.Name = "StiGroupBox3"
        Me.StiGroupBox3.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox3.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox3.TabIndex = 0
        Me.StiGroupBox3.TabStop = False
        '
        'chkConta_Imprimir_Valores_Na_Conferencia_De_Conta
        '
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Location = New System.Drawing.Point(416, 143)
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Name = "chkConta_Imprimir_Valores_Na_Conferencia_De_Conta"
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Properties.Caption = "Imprimir Valores na Conferência de Conta"
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Size = New System.Drawing.Size(238, 19)
        Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.TabIndex = 1001
        '
        'chkImprimirSomenteNomeESaldoParaRecebimentoAssinada
        '
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Location = New System.Drawing.Point(416, 168)
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Name = "chkImprimirSomenteNomeESaldoParaRecebimentoAssinada"
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Properties.Appearance.Options.UseForeColor = True
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Properties.Caption = "Imprimir somente Nome e Saldo para Recebimento Assinada"
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Size = New System.Drawing.Size(347, 19)
        Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.TabIndex = 1001
        '
        'chkImprimeHoraConferenciaProduto
        '
        Me.chkImprimeHoraConferenciaProduto.Location = New System.Drawing.Point(416, 75)
        Me.chkImprimeHoraConferenciaProduto.Name = "chkImprimeHoraConferenciaProduto"
        Me.chkImprimeHoraConferenciaProduto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimeHoraConferenciaProduto.Properties.Appearance.Options.UseForeColor = True
        Me.chkImprimeHoraConferenciaProduto.Properties.Caption = "Imprimir Hora na conferência de produtos"
        Me.chkImprimeHoraConferenciaProduto.Size = New System.Drawing.Size(264, 19)
        Me.chkImprimeHoraConferenciaProduto.TabIndex = 1000
        Me.chkImprimeHoraConferenciaProduto.ToolTip = "Imprimir Hora  para cada item no relatorio conferência de mesa e cartão"
        '
        'StiGroupBox40
        '
        Me.StiGroupBox40.Controls.Add(Me.txtTelAlerj)
        Me.StiGroupBox40.Controls.Add(Me.txtTelProcon)
        Me.StiGroupBox40.Controls.Add(Me.txtEndAlerj)
        Me.StiGroupBox40.Controls.Add(Me.Label102)
        Me.StiGroupBox40.Controls.Add(Me.txtEndProcon)
        Me.StiGroupBox40.Controls.Add(Me.Label101)
        Me.StiGroupBox40.Controls.Add(Me.Label103)
        Me.StiGroupBox40.Controls.Add(Me.Label104)
        Me.StiGroupBox40.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox40.Location = New System.Drawing.Point(408, 395)
        Me.StiGroupBox40.Name = "StiGroupBox40"
        Me.StiGroupBox40.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox40.Size = New System.Drawing.Size(351, 90)
        Me.StiGroupBox40.TabIndex = 341
        Me.StiGroupBox40.TabStop = False
        Me.StiGroupBox40.Text = "Rio de Janeiro"
        '
        'txtTelAlerj
        '
        Me.txtTelAlerj.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelAlerj.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTelAlerj.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelAlerj.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtTelAlerj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelAlerj.ForeColor = System.Drawing.Color.Navy
        Me.txtTelAlerj.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtTelAlerj.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtTelAlerj.Location = New System.Drawing.Point(247, 64)
        Me.txtTelAlerj.MaxLength = 20
        Me.txtTelAlerj.MostrarMensagem = True
        Me.txtTelAlerj.Name = "txtTelAlerj"
        Me.txtTelAlerj.Size = New System.Drawing.Size(92, 20)
        Me.txtTelAlerj.TabIndex = 113
        Me.txtTelAlerj.Tag = ""
        '
        'txtTelProcon
        '
        Me.txtTelProcon.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelProcon.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTelProcon.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelProcon.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtTelProcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelProcon.ForeColor = System.Drawing.Color.Navy
        Me.txtTelProcon.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtTelProcon.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtTelProcon.Location = New System.Drawing.Point(247, 26)
        Me.txtTelProcon.MaxLength = 20
        Me.txtTelProcon.MostrarMensagem = True
        Me.txtTelProcon.Name = "txtTelProcon"
        Me.txtTelProcon.Size = New System.Drawing.Size(92, 20)
        Me.txtTelProcon.TabIndex = 111
        Me.txtTelProcon.Tag = ""
        '
        'txtEndAlerj
        '
        Me.txtEndAlerj.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndAlerj.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEndAlerj.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndAlerj.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndAlerj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndAlerj.ForeColor = System.Drawing.Color.Navy
        Me.txtEndAlerj.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtEndAlerj.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtEndAlerj.Location = New System.Drawing.Point(10, 64)
        Me.txtEndAlerj.MaxLength = 50
        Me.txtEndAlerj.MostrarMensagem = True
        Me.txtEndAlerj.Name = "txtEndAlerj"
        Me.txtEndAlerj.Size = New System.Drawing.Size(228, 20)
        Me.txtEndAlerj.TabIndex = 112
        Me.txtEndAlerj.Tag = ""
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Navy
        Me.Label102.Location = New System.Drawing.Point(9, 49)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(96, 13)
        Me.Label102.TabIndex = 111
        Me.Label102.Text = "ALERJ - Endereço:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndProcon
        '
        Me.txtEndProcon.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndProcon.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEndProcon.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndProcon.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndProcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndProcon.ForeColor = System.Drawing.Color.Navy
        Me.txtEndProcon.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtEndProcon.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtEndProcon.Location = New System.Drawing.Point(9, 26)
        Me.txtEndProcon.MaxLength = 50
        Me.txtEndProcon.MostrarMensagem = True
        Me.txtEndProcon.Name = "txtEndProcon"
        Me.txtEndProcon.Size = New System.Drawing.Size(229, 20)
        Me.txtEndProcon.TabIndex = 110
        Me.txtEndProcon.Tag = ""
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Navy
        Me.Label101.Location = New System.Drawing.Point(8, 12)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(109, 13)
        Me.Label101.TabIndex = 109
        Me.Label101.Text = "PROCON - Endereço:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Navy
        Me.Label103.Location = New System.Drawing.Point(244, 12)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(53, 13)
        Me.Label103.TabIndex = 114
        Me.Label103.Text = "Telefone:"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Navy
        Me.Label104.Location = New System.Drawing.Point(244, 49)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(53, 13)
        Me.Label104.TabIndex = 116
        Me.Label104.Text = "Telefone:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConta_Numero_Pessoas_Padrao
        '
        Me.txtConta_Numero_Pessoas_Padrao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Numero_Pessoas_Padrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Numero_Pessoas_Padrao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Numero_Pessoas_Padrao.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtConta_Numero_Pessoas_Padrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Numero_Pessoas_Padrao.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Numero_Pessoas_Padrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtConta_Numero_Pessoas_Padrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TipoA
        Me.txtConta_Numero_Pessoas_Padrao.Location = New System.Drawing.Point(672, 192)
        Me.txtConta_Numero_Pessoas_Padrao.MaxLength = 4
        Me.txtConta_Numero_Pessoas_Padrao.MostrarMensagem = True
        Me.txtConta_Numero_Pessoas_Padrao.Name = "txtConta_Numero_Pessoas_Padrao"
        Me.txtConta_Numero_Pessoas_Padrao.Size = New System.Drawing.Size(72, 20)
        Me.txtConta_Numero_Pessoas_Padrao.TabIndex = 21
        Me.txtConta_Numero_Pessoas_Padrao.Tag = "OBRIGATORIO"
        Me.txtConta_Numero_Pessoas_Padrao.Text = "2"
        '
        'lblContaNumeroPessoasPadrao
        '
        Me.lblContaNumeroPessoasPadrao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaNumeroPessoasPadrao.ForeColor = System.Drawing.Color.Navy
        Me.lblContaNumeroPessoasPadrao.Location = New System.Drawing.Point(521, 192)
        Me.lblContaNumeroPessoasPadrao.Name = "lblContaNumeroPessoasPadrao"
        Me.lblContaNumeroPessoasPadrao.Size = New System.Drawing.Size(145, 19)
        Me.lblContaNumeroPessoasPadrao.TabIndex = 336
        Me.lblContaNumeroPessoasPadrao.Text = "|   nº Pessoas Padrão:"
        Me.lblContaNumeroPessoasPadrao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
    End Sub

End Class
