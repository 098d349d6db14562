Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'txtVendas_Texto_Servico
        '
        Me.txtVendas_Texto_Servico.Location = New System.Drawing.Point(83, 45)
        Me.txtVendas_Texto_Servico.MaxLength = 20
        Me.txtVendas_Texto_Servico.MostrarMensagem = True
        Me.txtVendas_Texto_Servico.Name = "txtVendas_Texto_Servico"
        Me.txtVendas_Texto_Servico.Size = New System.Drawing.Size(136, 20)
        Me.txtVendas_Texto_Servico.TabIndex = 2
        Me.txtVendas_Texto_Servico.Tag = "OBRIGATORIO"
        Me.txtVendas_Texto_Servico.Text = "SERVICO"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(3, 45)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 20)
        Me.Label40.TabIndex = 336
        Me.Label40.Text = "Texto Serviço:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVendas_Enter_Para_Cardapio
        '
        Me.chkVendas_Enter_Para_Cardapio.Location = New System.Drawing.Point(24, 271)
        Me.chkVendas_Enter_Para_Cardapio.Name = "chkVendas_Enter_Para_Cardapio"
        Me.chkVendas_Enter_Para_Cardapio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Enter_Para_Cardapio.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Enter_Para_Cardapio.Properties.Caption = "Usar a Tecla Enter para Abrir Cardápio"
        Me.chkVendas_Enter_Para_Cardapio.Size = New System.Drawing.Size(272, 19)
        Me.chkVendas_Enter_Para_Cardapio.TabIndex = 8
        Me.chkVendas_Enter_Para_Cardapio.ToolTip = "Abre o cardápio (lista de produtos) com a telca <ENTER>."
        '
        'chkVendas_Codigo_Barras
        '
        Me.chkVendas_Codigo_Barras.Location = New System.Drawing.Point(24, 99)
        Me.chkVendas_Codigo_Barras.Name = "chkVendas_Codigo_Barras"
        Me.chkVendas_Codigo_Barras.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Codigo_Barras.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Codigo_Barras.Properties.Caption = "Usar Leitor de Código de Barras"
        Me.chkVendas_Codigo_Barras.Size = New System.Drawing.Size(256, 19)
        Me.chkVendas_Codigo_Barras.TabIndex = 2
        Me.chkVendas_Codigo_Barras.ToolTip = "Habilita o uso de leitor de código de barras (não pede quantidade)."
        '
        'chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior
        '
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Location = New System.Drawing.Point(24, 124)
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Name = "chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior"
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Properties.Caption = "Cobrar Frações pelo Preço da Maior"
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Size = New System.Drawing.Size(224, 19)
        Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.TabIndex = 3
        '
        'chkVendas_Pedir_Senha_Cancelamento
        '
        Me.chkVendas_Pedir_Senha_Cancelamento.EditValue = True
        Me.chkVendas_Pedir_Senha_Cancelamento.Location = New System.Drawing.Point(24, 149)
        Me.chkVendas_Pedir_Senha_Cancelamento.Name = "chkVendas_Pedir_Senha_Cancelamento"
        Me.chkVendas_Pedir_Senha_Cancelamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pedir_Senha_Cancelamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pedir_Senha_Cancelamento.Properties.Caption = "Pedir Senha e Motivo para Cancelamentos"
        Me.chkVendas_Pedir_Senha_Cancelamento.Size = New System.Drawing.Size(264, 19)
        Me.chkVendas_Pedir_Senha_Cancelamento.TabIndex = 4
        Me.chkVendas_Pedir_Senha_Cancelamento.ToolTip = "Solicita operador e senha para cancelamentos de pedido."
        '
        'chkVendas_Pedir_Atendente
        '
        Me.chkVendas_Pedir_Atendente.Location = New System.Drawing.Point(24, 75)
        Me.chkVendas_Pedir_Atendente.Name = "chkVendas_Pedir_Atendente"
        Me.chkVendas_Pedir_Atendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pedir_Atendente.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pedir_Atendente.Properties.Caption = "Pedir Atendente"
        Me.chkVendas_Pedir_Atendente.Size = New System.Drawing.Size(128, 19)
        Me.chkVendas_Pedir_Atendente.TabIndex = 1
        Me.chkVendas_Pedir_Atendente.ToolTip = "Pede o atendente durante a digitação dos pedidos."
        Me.chkVendas_Pedir_Atendente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtVendas_Numeracao_Inicial_Mesa
        '
        Me.txtVendas_Numeracao_Inicial_Mesa.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtVendas_Numeracao_Inicial_Mesa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtVendas_Numeracao_Inicial_Mesa.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtVendas_Numeracao_Inicial_Mesa.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONATODOTEXTO
        Me.txtVendas_Numeracao_Inicial_Mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendas_Numeracao_Inicial_Mesa.ForeColor = System.Drawing.Color.Navy
        Me.txtVendas_Numeracao_Inicial_Mesa.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO_INTEIRO
        Me.txtVendas_Numeracao_Inicial_Mesa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PADRAO
        Me.txtVendas_Numeracao_Inicial_Mesa.Location = New System.Drawing.Point(517, 74)
        Me.txtVendas_Numeracao_Inicial_Mesa.MaxLength = 8
        Me.txtVendas_Numeracao_Inicial_Mesa.MostrarMensagem = True
        Me.txtVendas_Numeracao_Inicial_Mesa.Name = "txtVendas_Numeracao_Inicial_Mesa"
        Me.txtVendas_Numeracao_Inicial_Mesa.Size = New System.Drawing.Size(64, 20)
        Me.txtVendas_Numeracao_Inicial_Mesa.TabIndex = 17
        Me.txtVendas_Numeracao_Inicial_Mesa.Tag = "OBRIGATORIO"
        Me.txtVendas_Numeracao_Inicial_Mesa.Text = "0"
        '
        'txtVendas_Numeracao_Final_Mesa
        '
        Me.txtVendas_Numeracao_Final_Mesa.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtVendas_Numeracao_Final_Mesa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtVendas_Numeracao_Final_Mesa.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtVendas_Numeracao_Final_Mesa.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONATODOTEXTO
        Me.txtVendas_Numeracao_Final_Mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendas_Numeracao_Final_Mesa.ForeColor = System.Drawing.Color.Navy
        Me.txtVendas_Numeracao_Final_Mesa.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO_INTEIRO
        Me.txtVendas_Numeracao_Final_Mesa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PADRAO
        Me.txtVendas_Numeracao_Final_Mesa.Location = New System.Drawing.Point(613, 74)
        Me.txtVendas_Numeracao_Final_Mesa.MaxLength = 8
        Me.txtVendas_Numeracao_Final_Mesa.MostrarMensagem = True
        Me.txtVendas_Numeracao_Final_Mesa.Name = "txtVendas_Numeracao_Final_Mesa"
        Me.txtVendas_Numeracao_Final_Mesa.Size = New System.Drawing.Size(64, 20)
        Me.txtVendas_Numeracao_Final_Mesa.TabIndex = 18
        Me.txtVendas_Numeracao_Final_Mesa.Tag = "OBRIGATORIO"
        Me.txtVendas_Numeracao_Final_Mesa.Text = "0"
        '
        'chkVendas_Controle_Tablita
        '
        Me.chkVendas_Controle_Tablita.Location = New System.Drawing.Point(24, 321)
        Me.chkVendas_Controle_Tablita.Name = "chkVendas_Controle_Tablita"
        Me.chkVendas_Controle_Tablita.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Controle_Tablita.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Controle_Tablita.Properties.Caption = "Controle de Tablita"
        Me.chkVendas_Controle_Tablita.Size = New System.Drawing.Size(168, 19)
        Me.chkVendas_Controle_Tablita.TabIndex = 10
        Me.chkVendas_Controle_Tablita.ToolTip = "Habilita o sistema para trabalhar com controle de tablita."
        '
        'chkVendas_Nao_Arrendondar_UmTerco_Relatorios
        '
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Location = New System.Drawing.Point(24, 346)
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Name = "chkVendas_Nao_Arrendondar_UmTerco_Relatorios"
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Properties.Caption = "Não Arredondar 1/3 nos Relatórios"
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Size = New System.Drawing.Size(232, 19)
        Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.TabIndex = 11
        '
        'chkVendas_Ocultar_Detalhes_Mapa
        '
        Me.chkVendas_Ocultar_Detalhes_Mapa.Location = New System.Drawing.Point(24, 246)
        Me.chkVendas_Ocultar_Detalhes_Mapa.Name = "chkVendas_Ocultar_Detalhes_Mapa"
        Me.chkVendas_Ocultar_Detalhes_Mapa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Ocultar_Detalhes_Mapa.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Ocultar_Detalhes_Mapa.Properties.Caption = "Ocultar Detalhes do Mapa de Mesas/Cartões"
        Me.chkVendas_Ocultar_Detalhes_Mapa.Size = New System.Drawing.Size(296, 19)
        Me.chkVendas_Ocultar_Detalhes_Mapa.TabIndex = 7
        Me.chkVendas_Ocultar_Detalhes_Mapa.ToolTip = "Oculta os valores de totais no mapa."
        Me.chkVendas_Ocultar_Detalhes_Mapa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkVendas_Cabecalho_Pedido
        '
        Me.chkVendas_Cabecalho_Pedido.Location = New System.Drawing.Point(24, 221)
        Me.chkVendas_Cabecalho_Pedido.Name = "chkVendas_Cabecalho_Pedido"
        Me.chkVendas_Cabecalho_Pedido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Cabecalho_Pedido.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Cabecalho_Pedido.Properties.Caption = "Imprimir Cabeçalho nos Pedidos"
        Me.chkVendas_Cabecalho_Pedido.Size = New System.Drawing.Size(208, 19)
        Me.chkVendas_Cabecalho_Pedido.TabIndex = 6
        Me.chkVendas_Cabecalho_Pedido.ToolTip = "Imprime o nome do estabelecimento nos pedidos."
        Me.chkVendas_Cabecalho_Pedido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkVendas_Nao_Imprimir_ProdutosF3
        '
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Location = New System.Drawing.Point(24, 174)
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Name = "chkVendas_Nao_Imprimir_ProdutosF3"
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Properties.Caption = "Não Imprimir Produtos (F3) nos Pontos de Produção"
        Me.chkVendas_Nao_Imprimir_ProdutosF3.Size = New System.Drawing.Size(320, 19)
        Me.chkVendas_Nao_Imprimir_ProdutosF3.TabIndex = 5
        Me.chkVendas_Nao_Imprimir_ProdutosF3.ToolTip = "Não imprime os produtos de um pedido."
        '
        'chkVendas_Bloquear_Enter_Mapa
        '
        Me.chkVendas_Bloquear_Enter_Mapa.Location = New System.Drawing.Point(24, 296)
        Me.chkVendas_Bloquear_Enter_Mapa.Name = "chkVendas_Bloquear_Enter_Mapa"
        Me.chkVendas_Bloquear_Enter_Mapa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Bloquear_Enter_Mapa.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Bloquear_Enter_Mapa.Properties.Caption = "Bloquear a Tecla Enter para Abrir Mapa de Mesas/Cartão"
        Me.chkVendas_Bloquear_Enter_Mapa.Size = New System.Drawing.Size(360, 19)
        Me.chkVendas_Bloquear_Enter_Mapa.TabIndex = 9
        Me.chkVendas_Bloquear_Enter_Mapa.ToolTip = "Bloqueia a abertura do mapa com a tecla <ENTER>."
        '
        'chkVendas_Desconto_Padrao_Somente_Subtotal
        '
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Location = New System.Drawing.Point(408, 99)
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Name = "chkVendas_Desconto_Padrao_Somente_Subtotal"
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Properties.Caption = "Desconto Padrão Somente Subtotal"
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Size = New System.Drawing.Size(321, 19)
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.TabIndex = 0
        Me.chkVendas_Desconto_Padrao_Somente_Subtotal.ToolTip = "Com essa opção habilitada o serviço não é considerado no cálculo do desconto."
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Navy
        Me.Label34.Location = New System.Drawing.Point(589, 74)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 20)
        Me.Label34.TabIndex = 245
        Me.Label34.Text = "a"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Navy
        Me.Label36.Location = New System.Drawing.Point(408, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(109, 20)
        Me.Label36.TabIndex = 330
        Me.Label36.Text = "Numeração Restrita:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Cartao_Consumo
        '
        Me.TabPage_Config_Cartao_Consumo.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Cartao_Consumo.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Cartao_Consumo.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Cartao_Consumo.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Cartao_Consumo.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Cartao_Consumo.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Cartao_Consumo.Controls.Add(Me.StiGroupBox5)
        Me.TabPage_Config_Cartao_Consumo.Name = "TabPage_Config_Cartao_Consumo"
        Me.TabPage_Config_Cartao_Consumo.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Cartao_Consumo.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Cartao_Consumo.Text = "&Cartao de Consumo"
        '
        'StiGroupBox5
        '
        Me.StiGroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiGroupBox5.Controls.Add(Me.StiGroupBox28)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Busca_Telefone_Portaria)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Cobrar_Servico_Sobre_Consumacao)
        Me.StiGroupBox5.Controls.Add(Me.StiGroupBox16)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_RG_Obrigatorio)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Enter_Para_Agrupamento)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Foto_Portaria)
        Me.StiGroupBox5.Controls.Add(Me.PnBoquetaLimite)
        Me.StiGroupBox5.Controls.Add(Me.PnBoquetaConsumacao)
        Me.StiGroupBox5.Controls.Add(Me.txtCartao_Numeracao_Final)
        Me.StiGroupBox5.Controls.Add(Me.Label8)
        Me.StiGroupBox5.Controls.Add(Me.txtCartao_Numeracao_Inicial)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_NaoExibir_Total)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Entrar_NoMapa_Sem_Perguntar)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Entregar_NaMesa)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Bloquear_Apos_Venda)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Gerar_Cartoes_Automatico)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Ingresso_Obrigatorio_Portaria)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Nomes_Recebimento)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Validar_Cartao_Micro_Terminal)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Necessario_Gerar_Cartoes)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Cadastrar_Clientes_Mala_Direta)
        Me.StiGroupBox5.Controls.Add(Me.chkCartao_Cadastro_Portaria)
        Me.StiGroupBox5.Controls.Add(Me.lblCartaoNumeracaoRestrita)
        Me.StiGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox5.Name = "StiGroupBox5"
        Me.StiGroupBox5.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox5.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox5.TabIndex = 0
        Me.StiGroupBox5.TabStop = False
        '
        'StiGroupBox28
        '
        Me.StiGroupBox28.Controls.Add(Me.chkCartao_Happy_Hour_Habilitado)
        Me.StiGroupBox28.Controls.Add(Me.txtCartao_Happy_Hour_Fim)
        Me.StiGroupBox28.Controls.Add(Me.txtCartao_Happy_Hour_Inicio)
        Me.StiGroupBox28.Controls.Add(Me.Label10)
        Me.StiGroupBox28.Controls.Add(Me.Label13)
        Me.StiGroupBox28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox28.Location = New System.Drawing.Point(432, 368)
        Me.StiGroupBox28.Name = "StiGroupBox28"
        Me.StiGroupBox28.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox28.Size = New System.Drawing.Size(232, 92)
        Me.StiGroupBox28.TabIndex = 23
        Me.StiGroupBox28.TabStop = False
        Me.StiGroupBox28.Text = "Happy Hour"
        '
        'chkCartao_Happy_Hour_Habilitado
        '
        Me.chkCartao_Happy_Hour_Habilitado.Location = New System.Drawing.Point(8, 26)
        Me.chkCartao_Happy_Hour_Habilitado.Name = "chkCartao_Happy_Hour_Habilitado"
        Me.chkCartao_Happy_Hour_Habilitado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Happy_Hour_Habilitado.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Happy_Hour_Habilitado.Properties.Caption = "Habilitado"
        Me.chkCartao_Happy_Hour_Habilitado.Size = New System.Drawing.Size(104, 19)
        Me.chkCartao_Happy_Hour_Habilitado.TabIndex = 0
        Me.chkCartao_Happy_Hour_Habilitado.ToolTip = "Habilita o Happy Hour para o funcionamento."
        Me.chkCartao_Happy_Hour_Habilitado.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCartao_Happy_Hour_Fim
        '
        Me.txtCartao_Happy_Hour_Fim.EditValue = New Date(2005, 7, 26, 0, 0, 0, 0)
        Me.txtCartao_Happy_Hour_Fim.EnterMoveNextControl = True
        Me.txtCartao_Happy_Hour_Fim.Location = New System.Drawing.Point(144, 56)
        Me.txtCartao_Happy_Hour_Fim.Name = "txtCartao_Happy_Hour_Fim"
        Me.txtCartao_Happy_Hour_Fim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Happy_Hour_Fim.Properties.Appearance.Options.UseForeColor = True
        Me.txtCartao_Happy_Hour_Fim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtCartao_Happy_Hour_Fim.Size = New System.Drawing.Size(68, 20)
        Me.txtCartao_Happy_Hour_Fim.TabIndex = 2
        Me.txtCartao_Happy_Hour_Fim.ToolTip = "Horário final de Happy Hour"
        Me.txtCartao_Happy_Hour_Fim.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCartao_Happy_Hour_Inicio
        '
        Me.txtCartao_Happy_Hour_Inicio.EditValue = New Date(2005, 7, 26, 0, 0, 0, 0)
        Me.txtCartao_Happy_Hour_Inicio.EnterMoveNextControl = True
        Me.txtCartao_Happy_Hour_Inicio.Location = New System.Drawing.Point(40, 56)
        Me.txtCartao_Happy_Hour_Inicio.Name = "txtCartao_Happy_Hour_Inicio"
        Me.txtCartao_Happy_Hour_Inicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Happy_Hour_Inicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtCartao_Happy_Hour_Inicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtCartao_Happy_Hour_Inicio.Size = New System.Drawing.Size(71, 20)
        Me.txtCartao_Happy_Hour_Inicio.TabIndex = 1
        Me.txtCartao_Happy_Hour_Inicio.ToolTip = "Horário inicial de Happy Hour"
        Me.txtCartao_Happy_Hour_Inicio.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(120, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 20)
        Me.Label10.TabIndex = 246
        Me.Label10.Text = "Fim"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(8, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 20)
        Me.Label13.TabIndex = 244
        Me.Label13.Text = "Inicio"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCartao_Busca_Telefone_Portaria
        '
        Me.chkCartao_Busca_Telefone_Portaria.Location = New System.Drawing.Point(440, 336)
        Me.chkCartao_Busca_Telefone_Portaria.Name = "chkCartao_Busca_Telefone_Portaria"
        Me.chkCartao_Busca_Telefone_Portaria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Busca_Telefone_Portaria.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Busca_Telefone_Portaria.Properties.Caption = "Busca por Telefone no Cadastro de Portaria"
        Me.chkCartao_Busca_Telefone_Portaria.Size = New System.Drawing.Size(304, 19)
        Me.chkCartao_Busca_Telefone_Portaria.TabIndex = 22
        Me.chkCartao_Busca_Telefone_Portaria.ToolTip = "A busca do cliente no cadastro de portaria se dá pelo telefone, e não mais pelo R" & _
            "G."
        Me.chkCartao_Busca_Telefone_Portaria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Imprimir_Nome_Cliente_Ponto_Producao
        '
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Location = New System.Drawing.Point(24, 424)
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Name = "chkCartao_Imprimir_Nome_Cliente_Ponto_Producao"
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Properties.Caption = "Imprimir Nome do Cliente no Ponto de Produção com Cadastro de Portaria"
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Size = New System.Drawing.Size(448, 19)
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.TabIndex = 13
        Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Cobrar_Servico_Sobre_Consumacao
        '
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Location = New System.Drawing.Point(24, 400)
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Name = "chkCartao_Cobrar_Servico_Sobre_Consumacao"
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Properties.Caption = "Cobrar Serviço sobre Consumação Mínima"
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Size = New System.Drawing.Size(280, 19)
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.TabIndex = 12
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.ToolTip = "Cobra o serviço sobre o valor da consumação mínima estipulada."
        Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox16
        '
        Me.StiGroupBox16.Controls.Add(Me.chkCartao_Imprimir_FreePass)
        Me.StiGroupBox16.Controls.Add(Me.txtCartao_Palavra_Chave_FrePass)
        Me.StiGroupBox16.Controls.Add(Me.lblPalavraChaveFreePass)
        Me.StiGroupBox16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox16.Location = New System.Drawing.Point(432, 232)
        Me.StiGroupBox16.Name = "StiGroupBox16"
        Me.StiGroupBox16.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox16.Size = New System.Drawing.Size(288, 88)
        Me.StiGroupBox16.TabIndex = 21
        Me.StiGroupBox16.TabStop = False
        Me.StiGroupBox16.Text = "Free Pass"
        '
        'chkCartao_Imprimir_FreePass
        '
        Me.chkCartao_Imprimir_FreePass.Location = New System.Drawing.Point(8, 24)
        Me.chkCartao_Imprimir_FreePass.Name = "chkCartao_Imprimir_FreePass"
        Me.chkCartao_Imprimir_FreePass.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Imprimir_FreePass.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Imprimir_FreePass.Properties.Caption = "Imprimir Free Pass (Passagem Livre)"
        Me.chkCartao_Imprimir_FreePass.Size = New System.Drawing.Size(248, 19)
        Me.chkCartao_Imprimir_FreePass.TabIndex = 0
        Me.chkCartao_Imprimir_FreePass.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCartao_Palavra_Chave_FrePass
        '
        Me.txtCartao_Palavra_Chave_FrePass.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Palavra_Chave_FrePass.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtCartao_Palavra_Chave_FrePass.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Palavra_Chave_FrePass.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONATODOTEXTO
        Me.txtCartao_Palavra_Chave_FrePass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Palavra_Chave_FrePass.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Palavra_Chave_FrePass.Formatacao = Controles.TextoNumerico.TipoFormatacao.SEM_FORMATACAO
        Me.txtCartao_Palavra_Chave_FrePass.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PADRAO
        Me.txtCartao_Palavra_Chave_FrePass.Location = New System.Drawing.Point(144, 56)
        Me.txtCartao_Palavra_Chave_FrePass.MaxLength = 16
        Me.txtCartao_Palavra_Chave_FrePass.MostrarMensagem = True
        Me.txtCartao_Palavra_Chave_FrePass.Name = "txtCartao_Palavra_Chave_FrePass"
        Me.txtCartao_Palavra_Chave_FrePass.Size = New System.Drawing.Size(128, 20)
        Me.txtCartao_Palavra_Chave_FrePass.TabIndex = 1
        Me.txtCartao_Palavra_Chave_FrePass.Tag = "OBRIGATORIO"
        '
        'lblPalavraChaveFreePass
        '
        Me.lblPalavraChaveFreePass.BackColor = System.Drawing.Color.Transparent
        Me.lblPalavraChaveFreePass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPalavraChaveFreePass.ForeColor = System.Drawing.Color.Navy
        Me.lblPalavraChaveFreePass.Location = New System.Drawing.Point(8, 56)
        Me.lblPalavraChaveFreePass.Name = "lblPalavraChaveFreePass"
        Me.lblPalavraChaveFreePass.Size = New System.Drawing.Size(152, 20)
        Me.lblPalavraChaveFreePass.TabIndex = 253
        Me.lblPalavraChaveFreePass.Text = "Palavra Chave Free Pass:"
        Me.lblPalavraChaveFreePass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCartao_RG_Obrigatorio
        '
        Me.chkCartao_RG_Obrigatorio.EditValue = True
        Me.chkCartao_RG_Obrigatorio.Location = New System.Drawing.Point(24, 160)
        Me.chkCartao_RG_Obrigatorio.Name = "chkCartao_RG_Obrigatorio"
        Me.chkCartao_RG_Obrigatorio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_RG_Obrigatorio.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_RG_Obrigatorio.Properties.Caption = "RG Obrigatório na Portaria"
        Me.chkCartao_RG_Obrigatorio.Size = New System.Drawing.Size(232, 19)
        Me.chkCartao_RG_Obrigatorio.TabIndex = 2
        Me.chkCartao_RG_Obrigatorio.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Enter_Para_Agrupamento
        '
        Me.chkCartao_Enter_Para_Agrupamento.Location = New System.Drawing.Point(24, 376)
        Me.chkCartao_Enter_Para_Agrupamento.Name = "chkCartao_Enter_Para_Agrupamento"
        Me.chkCartao_Enter_Para_Agrupamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Enter_Para_Agrupamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Enter_Para_Agrupamento.Properties.Caption = "Usar Tecla Enter para Abrir Tela de Agrupamento"
        Me.chkCartao_Enter_Para_Agrupamento.Size = New System.Drawing.Size(304, 19)
        Me.chkCartao_Enter_Para_Agrupamento.TabIndex = 11
        Me.chkCartao_Enter_Para_Agrupamento.ToolTip = "Abre a tela de agrupamento com a tecla <ENTER>."
        Me.chkCartao_Enter_Para_Agrupamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCartao_Foto_Portaria
        '
        Me.chkCartao_Foto_Portaria.Location = New System.Drawing.Point(24, 184)
        Me.chkCartao_Foto_Portaria.Name = "chkCartao_Foto_Portaria"
        Me.chkCartao_Foto_Portaria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Foto_Portaria.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Foto_Portaria.Properties.Caption = "Usar Foto no Cadastro de Portaria"
        Me.chkCartao_Foto_Portaria.Size = New System.Drawing.Size(232, 19)
        Me.chkCartao_Foto_Portaria.TabIndex = 3
        Me.chkCartao_Foto_Portaria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaLimite
        '
        Me.PnBoquetaLimite.Controls.Add(Me.txtCartao_Valor_Limite)
        Me.PnBoquetaLimite.Controls.Add(Me.lblValorLimite)
        Me.PnBoquetaLimite.Controls.Add(Me.chkCartao_Limite)
        Me.PnBoquetaLimite.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaLimite.Location = New System.Drawing.Point(432, 128)
        Me.PnBoquetaLimite.Name = "PnBoquetaLimite"
        Me.PnBoquetaLimite.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaLimite.Size = New System.Drawing.Size(216, 88)
        Me.PnBoquetaLimite.TabIndex = 20
        Me.PnBoquetaLimite.TabStop = False
        Me.PnBoquetaLimite.Text = "Limite Consumo"
        '
        'txtCartao_Valor_Limite
        '
        Me.txtCartao_Valor_Limite.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Valor_Limite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtCartao_Valor_Limite.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Valor_Limite.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONATODOTEXTO
        Me.txtCartao_Valor_Limite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Valor_Limite.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Valor_Limite.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO
        Me.txtCartao_Valor_Limite.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PADRAO
        Me.txtCartao_Valor_Limite.Location = New System.Drawing.Point(120, 54)
        Me.txtCartao_Valor_Limite.MaxLength = 8
        Me.txtCartao_Valor_Limite.MostrarMensagem = True
        Me.txtCartao_Valor_Limite.Name = "txtCartao_Valor_Limite"
        Me.txtCartao_Valor_Limite.Size = New System.Drawing.Size(80, 20)
        Me.txtCartao_Valor_Limite.TabIndex = 1
        Me.txtCartao_Valor_Limite.Tag = "OBRIGATORIO"
        Me.txtCartao_Valor_Limite.Text = "0,00"
        '
        'lblValorLimite
        '
        Me.lblValorLimite.BackColor = System.Drawing.Color.Transparent
        Me.lblValorLimite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorLimite.ForeColor = System.Drawing.Color.Navy
        Me.lblValorLimite.Location = New System.Drawing.Point(8, 54)
        Me.lblValorLimite.Name = "lblValorLimite"
        Me.lblValorLimite.Size = New System.Drawing.Size(112, 20)
        Me.lblValorLimite.TabIndex = 233
        Me.lblValorLimite.Text = "Valor de Limite (R$)"
        Me.lblValorLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCartao_Limite
        '
        Me.chkCartao_Limite.Location = New System.Drawing.Point(8, 26)
        Me.chkCartao_Limite.Name = "chkCartao_Limite"
        Me.chkCartao_Limite.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Limite.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Limite.Properties.Caption = "Limite de Cartão"
        Me.chkCartao_Limite.Size = New System.Drawing.Size(144, 19)
        Me.chkCartao_Limite.TabIndex = 0
        Me.chkCartao_Limite.ToolTip = "Determina um valor de máximo de consumação por cartão."
        Me.chkCartao_Limite.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBoquetaConsumacao
        '
        Me.PnBoquetaConsumacao.Controls.Add(Me.chkCartao_Consumacao_Individual)
        Me.PnBoquetaConsumacao.Controls.Add(Me.chkCartao_Cobrar_Consumacao)
        Me.PnBoquetaConsumacao.Controls.Add(Me.lblConsumacaoMulher)
        Me.PnBoquetaConsumacao.Controls.Add(Me.txtCartao_Consumacao_Homem)
        Me.PnBoquetaConsumacao.Controls.Add(Me.lblConsumacaoHomem)
        Me.PnBoquetaConsumacao.Controls.Add(Me.txtCartao_Consumacao_Mulher)
        Me.PnBoquetaConsumacao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBoquetaConsumacao.Location = New System.Drawing.Point(16, 16)
        Me.PnBoquetaConsumacao.Name = "PnBoquetaConsumacao"
        Me.PnBoquetaConsumacao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBoquetaConsumacao.Size = New System.Drawing.Size(376, 112)
        Me.PnBoquetaConsumacao.TabIndex = 0
        Me.PnBoquetaConsumacao.TabStop = False
        Me.PnBoquetaConsumacao.Text = "Consumação"
        '
        'chkCartao_Consumacao_Individual
        '
        Me.chkCartao_Consumacao_Individual.EditValue = True
        Me.chkCartao_Consumacao_Individual.Location = New System.Drawing.Point(8, 48)
        Me.chkCartao_Consumacao_Individual.Name = "chkCartao_Consumacao_Individual"
        Me.chkCartao_Consumacao_Individual.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Consumacao_Individual.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Consumacao_Individual.Properties.Caption = "Consumação Individual por Cartão"
        Me.chkCartao_Consumacao_Individual.Size = New System.Drawing.Size(256, 19)
        Me.chkCartao_Consumacao_Individual.TabIndex = 1
        '
        'chkCartao_Cobrar_Consumacao
        '
        Me.chkCartao_Cobrar_Consumacao.Location = New System.Drawing.Point(8, 26)
        Me.chkCartao_Cobrar_Consumacao.Name = "chkCartao_Cobrar_Consumacao"
        Me.chkCartao_Cobrar_Consumacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao_Cobrar_Consumacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkCartao_Cobrar_Consumacao.Properties.Caption = "Cobrar Consumação"
        Me.chkCartao_Cobrar_Consumacao.Size = New System.Drawing.Size(160, 19)
        Me.chkCartao_Cobrar_Consumacao.TabIndex = 0
        Me.chkCartao_Cobrar_Consumacao.ToolTip = "Habilita a cobrança de consumação mínima."
        '
        'lblConsumacaoMulher
        '
        Me.lblConsumacaoMulher.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumacaoMulher.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumacaoMulher.ForeColor = System.Drawing.Color.Navy
        Me.lblConsumacaoMulher.Location = New System.Drawing.Point(192, 77)
        Me.lblConsumacaoMulher.Name = "lblConsumacaoMulher"
        Me.lblConsumacaoMulher.Size = New System.Drawing.Size(96, 20)
        Me.lblConsumacaoMulher.TabIndex = 226
        Me.lblConsumacaoMulher.Text = "Valor Mulher (R$)"
        Me.lblConsumacaoMulher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartao_Consumacao_Homem
        '
        Me.txtCartao_Consumacao_Homem.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Consumacao_Homem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtCartao_Consumacao_Homem.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao_Consumacao_Homem.Foco = Controles.TextoNumerico.TipoGotFocus.SELECIONATODOTEXTO
        Me.txtCartao_Consumacao_Homem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao_Consumacao_Homem.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao_Consumacao_Homem.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO
        Me.txtCartao_Consumacao_Homem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PADRAO
        Me.txtCartao_Consumacao_Homem.Location = New System.Drawing.Point(108, 77)
        Me.txtCartao_Consumacao_Homem.MaxLength = 8
        Me.txtCartao_Consumacao_Homem.MostrarMensagem = True
    End Sub

End Class
