Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.txt_Entrega_Numero_Loja_Central.MaxLength = 8
        Me.txt_Entrega_Numero_Loja_Central.MostrarMensagem = True
        Me.txt_Entrega_Numero_Loja_Central.Name = "txt_Entrega_Numero_Loja_Central"
        Me.txt_Entrega_Numero_Loja_Central.Size = New System.Drawing.Size(48, 20)
        Me.txt_Entrega_Numero_Loja_Central.TabIndex = 2
        Me.txt_Entrega_Numero_Loja_Central.Tag = "OBRIGATORIO"
        Me.txt_Entrega_Numero_Loja_Central.Text = "0"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Navy
        Me.Label56.Location = New System.Drawing.Point(16, 72)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(128, 20)
        Me.Label56.TabIndex = 343
        Me.Label56.Text = "Número Loja Central"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Central_Entega
        '
        Me.chkEntrega_Central_Entega.Location = New System.Drawing.Point(8, 48)
        Me.chkEntrega_Central_Entega.Name = "chkEntrega_Central_Entega"
        Me.chkEntrega_Central_Entega.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Central_Entega.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Central_Entega.Properties.Caption = "Central"
        Me.chkEntrega_Central_Entega.Size = New System.Drawing.Size(120, 19)
        Me.chkEntrega_Central_Entega.TabIndex = 1
        Me.chkEntrega_Central_Entega.ToolTip = "Indica que essa loja é a central de entregas."
        Me.chkEntrega_Central_Entega.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Usar_Central_Entrega
        '
        Me.chkEntrega_Usar_Central_Entrega.Location = New System.Drawing.Point(8, 24)
        Me.chkEntrega_Usar_Central_Entrega.Name = "chkEntrega_Usar_Central_Entrega"
        Me.chkEntrega_Usar_Central_Entrega.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Usar_Central_Entrega.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Usar_Central_Entrega.Properties.Caption = "Habilitado"
        Me.chkEntrega_Usar_Central_Entrega.Size = New System.Drawing.Size(120, 19)
        Me.chkEntrega_Usar_Central_Entrega.TabIndex = 0
        Me.chkEntrega_Usar_Central_Entrega.ToolTip = "Habilita o uso da central de entregas."
        Me.chkEntrega_Usar_Central_Entrega.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Taxa_Entrega_Quantidade
        '
        Me.chkEntrega_Taxa_Entrega_Quantidade.Location = New System.Drawing.Point(280, 11)
        Me.chkEntrega_Taxa_Entrega_Quantidade.Name = "chkEntrega_Taxa_Entrega_Quantidade"
        Me.chkEntrega_Taxa_Entrega_Quantidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Taxa_Entrega_Quantidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Taxa_Entrega_Quantidade.Properties.Caption = "Quantidade"
        Me.chkEntrega_Taxa_Entrega_Quantidade.Size = New System.Drawing.Size(96, 19)
        Me.chkEntrega_Taxa_Entrega_Quantidade.TabIndex = 2
        Me.chkEntrega_Taxa_Entrega_Quantidade.ToolTip = "Taxa de serviço cobrada em quantidade."
        '
        'txtNumeroEntregaPadrao
        '
        Me.txtNumeroEntregaPadrao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumeroEntregaPadrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtNumeroEntregaPadrao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNumeroEntregaPadrao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNumeroEntregaPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroEntregaPadrao.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroEntregaPadrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroEntregaPadrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtNumeroEntregaPadrao.Location = New System.Drawing.Point(160, 35)
        Me.txtNumeroEntregaPadrao.MaxLength = 8
        Me.txtNumeroEntregaPadrao.MostrarMensagem = True
        Me.txtNumeroEntregaPadrao.Name = "txtNumeroEntregaPadrao"
        Me.txtNumeroEntregaPadrao.Size = New System.Drawing.Size(72, 20)
        Me.txtNumeroEntregaPadrao.TabIndex = 3
        Me.txtNumeroEntregaPadrao.Tag = "OBRIGATORIO"
        Me.txtNumeroEntregaPadrao.Text = "0,00"
        '
        'chkEntrega_Solicitar_Operador
        '
        Me.chkEntrega_Solicitar_Operador.Location = New System.Drawing.Point(448, 240)
        Me.chkEntrega_Solicitar_Operador.Name = "chkEntrega_Solicitar_Operador"
        Me.chkEntrega_Solicitar_Operador.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Solicitar_Operador.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Solicitar_Operador.Properties.Caption = "Solicitar Operador a Cada Pedido "
        Me.chkEntrega_Solicitar_Operador.Size = New System.Drawing.Size(256, 19)
        Me.chkEntrega_Solicitar_Operador.TabIndex = 17
        Me.chkEntrega_Solicitar_Operador.ToolTip = "Com esta configuração ativada, a cada pedido iniciado na entrega, é solicitado o o" &
    "perador. Serve para lojas nas quais os operadores não são fixos na estação de tr" &
    "abalho."
        Me.chkEntrega_Solicitar_Operador.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Habilitar_Pedido_Espera
        '
        Me.chkEntrega_Habilitar_Pedido_Espera.Location = New System.Drawing.Point(448, 216)
        Me.chkEntrega_Habilitar_Pedido_Espera.Name = "chkEntrega_Habilitar_Pedido_Espera"
        Me.chkEntrega_Habilitar_Pedido_Espera.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Habilitar_Pedido_Espera.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Habilitar_Pedido_Espera.Properties.Caption = "Habilitar Pedido de Entrega em Espera"
        Me.chkEntrega_Habilitar_Pedido_Espera.Size = New System.Drawing.Size(256, 19)
        Me.chkEntrega_Habilitar_Pedido_Espera.TabIndex = 16
        Me.chkEntrega_Habilitar_Pedido_Espera.ToolTip = "Coloca um pedido que foi iniciado em espera, sendo possivel continua-lo depois."
        Me.chkEntrega_Habilitar_Pedido_Espera.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Nao_Imprimir_Cupom_Entregador
        '
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Location = New System.Drawing.Point(24, 410)
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Name = "chkEntrega_Nao_Imprimir_Cupom_Entregador"
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Properties.Caption = "Não Imprimir o Cupom do Entregador"
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Size = New System.Drawing.Size(248, 19)
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.TabIndex = 11
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Visible = False
        '
        'chkEntrega_Imprimir_Todos_Produtos_Relancamento
        '
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Location = New System.Drawing.Point(24, 388)
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Name = "chkEntrega_Imprimir_Todos_Produtos_Relancamento"
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Properties.Caption = "Imprimir Todos os Produtos do Pedido no Relançamento"
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Size = New System.Drawing.Size(352, 19)
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.TabIndex = 10
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.ToolTip = "Imprime todos os produtos de um pedido novamente ao lançar mais itens."
        Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Usar_Cadastro_Rua_CEP
        '
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Location = New System.Drawing.Point(440, 16)
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Name = "chkEntrega_Usar_Cadastro_Rua_CEP"
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Properties.Caption = "Usar Cadastro de Ruas e CEP"
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.Size = New System.Drawing.Size(200, 19)
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.TabIndex = 14
        Me.chkEntrega_Usar_Cadastro_Rua_CEP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Imprimir_Troco_no_Caixa
        '
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Location = New System.Drawing.Point(24, 366)
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Name = "chkEntrega_Imprimir_Troco_no_Caixa"
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Properties.Caption = "Imprimir Comprovante de Troco na Impressora de Caixa"
        Me.chkEntrega_Imprimir_Troco_no_Caixa.Size = New System.Drawing.Size(360, 19)
        Me.chkEntrega_Imprimir_Troco_no_Caixa.TabIndex = 9
        Me.chkEntrega_Imprimir_Troco_no_Caixa.ToolTip = "Imprime os valores de troco de um pedido na impressora de caixa."
        Me.chkEntrega_Imprimir_Troco_no_Caixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox19
        '
        Me.StiGroupBox19.Controls.Add(Me.cbEntregas_Identificador_Porta)
        Me.StiGroupBox19.Controls.Add(Me.Label42)
        Me.StiGroupBox19.Controls.Add(Me.cbEntregas_Indentificador_Modelo)
        Me.StiGroupBox19.Controls.Add(Me.Label44)
        Me.StiGroupBox19.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox19.Location = New System.Drawing.Point(16, 296)
        Me.StiGroupBox19.Name = "StiGroupBox19"
        Me.StiGroupBox19.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox19.Size = New System.Drawing.Size(400, 64)
        Me.StiGroupBox19.TabIndex = 8
        Me.StiGroupBox19.TabStop = False
        Me.StiGroupBox19.Text = "Identificador de Chamadas"
        '
        'cbEntregas_Identificador_Porta
        '
        Me.cbEntregas_Identificador_Porta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntregas_Identificador_Porta.ForeColor = System.Drawing.Color.Navy
        Me.cbEntregas_Identificador_Porta.Location = New System.Drawing.Point(304, 24)
        Me.cbEntregas_Identificador_Porta.MaxLength = 2
        Me.cbEntregas_Identificador_Porta.Name = "cbEntregas_Identificador_Porta"
        Me.cbEntregas_Identificador_Porta.Size = New System.Drawing.Size(80, 22)
        Me.cbEntregas_Identificador_Porta.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Navy
        Me.Label42.Location = New System.Drawing.Point(224, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 20)
        Me.Label42.TabIndex = 339
        Me.Label42.Text = "Porta Serial:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEntregas_Indentificador_Modelo
        '
        Me.cbEntregas_Indentificador_Modelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntregas_Indentificador_Modelo.ForeColor = System.Drawing.Color.Navy
        Me.cbEntregas_Indentificador_Modelo.Location = New System.Drawing.Point(64, 24)
        Me.cbEntregas_Indentificador_Modelo.MaxLength = 2
        Me.cbEntregas_Indentificador_Modelo.Name = "cbEntregas_Indentificador_Modelo"
        Me.cbEntregas_Indentificador_Modelo.Size = New System.Drawing.Size(147, 22)
        Me.cbEntregas_Indentificador_Modelo.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.Location = New System.Drawing.Point(8, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 20)
        Me.Label44.TabIndex = 335
        Me.Label44.Text = "Modelo:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Imprimir_Cupom_Expedicao
        '
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Location = New System.Drawing.Point(24, 128)
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Name = "chkEntrega_Imprimir_Cupom_Expedicao"
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Properties.Caption = "Imprimir o Cupom Fiscal Somente na Expedição do Pedido"
        Me.chkEntrega_Imprimir_Cupom_Expedicao.Size = New System.Drawing.Size(344, 19)
        Me.chkEntrega_Imprimir_Cupom_Expedicao.TabIndex = 6
        Me.chkEntrega_Imprimir_Cupom_Expedicao.ToolTip = "Se marcado, imprime o Cupom Fiscal Somente na Saída do Entregador. Se desmarcado," &
    " imprime o Cupom Fiscal  ao finalizar o Pedido "
        Me.chkEntrega_Imprimir_Cupom_Expedicao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Imprimir_Dados_Cliente_Pedido
        '
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Location = New System.Drawing.Point(24, 104)
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Name = "chkEntrega_Imprimir_Dados_Cliente_Pedido"
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Properties.Caption = "Imprimir Dados do Cliente no Pontos de Produção"
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Size = New System.Drawing.Size(312, 19)
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.TabIndex = 5
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.ToolTip = "Exibe os dados do cliente no impresso dos pontos de produção."
        Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnMapa
        '
        Me.PnMapa.Controls.Add(Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada)
        Me.PnMapa.Controls.Add(Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao)
        Me.PnMapa.Controls.Add(Me.Label12)
        Me.PnMapa.Controls.Add(Me.Label11)
        Me.PnMapa.Controls.Add(Me.txtEntrega_Tempo_Limite_Padrao)
        Me.PnMapa.Controls.Add(Me.Label2)
        Me.PnMapa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnMapa.Location = New System.Drawing.Point(16, 160)
        Me.PnMapa.Name = "PnMapa"
        Me.PnMapa.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnMapa.Size = New System.Drawing.Size(400, 120)
        Me.PnMapa.TabIndex = 7
        Me.PnMapa.TabStop = False
        Me.PnMapa.Text = "Mapa de Entregas"
        '
        'txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada
        '
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Location = New System.Drawing.Point(288, 88)
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.MaxLength = 2
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.MostrarMensagem = True
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Name = "txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada"
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Size = New System.Drawing.Size(96, 20)
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.TabIndex = 2
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Tag = "OBRIGATORIO"
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Text = "0"
        '
        'txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao
        '
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Location = New System.Drawing.Point(288, 56)
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.MaxLength = 2
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.MostrarMensagem = True
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Name = "txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao"
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Size = New System.Drawing.Size(96, 20)
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.TabIndex = 1
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Tag = "OBRIGATORIO"
        Me.txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Text = "0"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(8, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(296, 20)
        Me.Label12.TabIndex = 337
        Me.Label12.Text = "Trocar Cor Faltando Quanto para Hora Combinada:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(8, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(328, 20)
        Me.Label11.TabIndex = 336
        Me.Label11.Text = "Trocar Cor Faltando Quanto para Tempo Limite Padrão:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrega_Tempo_Limite_Padrao
        '
        Me.txtEntrega_Tempo_Limite_Padrao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Tempo_Limite_Padrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Tempo_Limite_Padrao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Tempo_Limite_Padrao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Tempo_Limite_Padrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Tempo_Limite_Padrao.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Tempo_Limite_Padrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_Tempo_Limite_Padrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Tempo_Limite_Padrao.Location = New System.Drawing.Point(288, 24)
        Me.txtEntrega_Tempo_Limite_Padrao.MaxLength = 2
        Me.txtEntrega_Tempo_Limite_Padrao.MostrarMensagem = True
        Me.txtEntrega_Tempo_Limite_Padrao.Name = "txtEntrega_Tempo_Limite_Padrao"
        Me.txtEntrega_Tempo_Limite_Padrao.Size = New System.Drawing.Size(96, 20)
        Me.txtEntrega_Tempo_Limite_Padrao.TabIndex = 0
        Me.txtEntrega_Tempo_Limite_Padrao.Tag = "OBRIGATORIO"
        Me.txtEntrega_Tempo_Limite_Padrao.Text = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 20)
        Me.Label2.TabIndex = 335
        Me.Label2.Text = "Tempo Limite Entrega Padrão:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrega_Taxa
        '
        Me.txtEntrega_Taxa.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Taxa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Taxa.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Taxa.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Taxa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Taxa.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Taxa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtEntrega_Taxa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Taxa.Location = New System.Drawing.Point(160, 10)
        Me.txtEntrega_Taxa.MaxLength = 8
        Me.txtEntrega_Taxa.MostrarMensagem = True
        Me.txtEntrega_Taxa.Name = "txtEntrega_Taxa"
        Me.txtEntrega_Taxa.Size = New System.Drawing.Size(72, 20)
        Me.txtEntrega_Taxa.TabIndex = 0
        Me.txtEntrega_Taxa.Tag = "OBRIGATORIO"
        Me.txtEntrega_Taxa.Text = "0,00"
        '
        'chkEntrega_Taxa_Entrega_Porcentagem
        '
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Location = New System.Drawing.Point(245, 11)
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Name = "chkEntrega_Taxa_Entrega_Porcentagem"
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Properties.Caption = "%"
        Me.chkEntrega_Taxa_Entrega_Porcentagem.Size = New System.Drawing.Size(40, 19)
        Me.chkEntrega_Taxa_Entrega_Porcentagem.TabIndex = 1
        Me.chkEntrega_Taxa_Entrega_Porcentagem.ToolTip = "Taxa de serviço cobrada em porcentagem."
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Navy
        Me.Label52.Location = New System.Drawing.Point(26, 35)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(152, 20)
        Me.Label52.TabIndex = 335
        Me.Label52.Text = "Taxa de Entrega Padrão:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiGroupBox35
        '
        Me.StiGroupBox35.Controls.Add(Me.txtEntrega_Tempo_Adicional_Pedidos)
        Me.StiGroupBox35.Controls.Add(Me.Label48)
        Me.StiGroupBox35.Controls.Add(Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao)
        Me.StiGroupBox35.Controls.Add(Me.Label47)
        Me.StiGroupBox35.Controls.Add(Me.txtEntrega_Tempo_Entrega_Padrao)
        Me.StiGroupBox35.Controls.Add(Me.Label46)
        Me.StiGroupBox35.Controls.Add(Me.chkEntrega_Usar_Controle_Tempo_Pedidos)
        Me.StiGroupBox35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox35.Location = New System.Drawing.Point(448, 48)
        Me.StiGroupBox35.Name = "StiGroupBox35"
        Me.StiGroupBox35.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox35.Size = New System.Drawing.Size(304, 152)
        Me.StiGroupBox35.TabIndex = 15
        Me.StiGroupBox35.TabStop = False
        Me.StiGroupBox35.Text = "Tempo de Entregas"
        '
        'txtEntrega_Tempo_Adicional_Pedidos
        '
        Me.txtEntrega_Tempo_Adicional_Pedidos.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Tempo_Adicional_Pedidos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Tempo_Adicional_Pedidos.EnterTab = Controles.TextoNumerico.SimNao.[Não]
        Me.txtEntrega_Tempo_Adicional_Pedidos.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Tempo_Adicional_Pedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Tempo_Adicional_Pedidos.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Tempo_Adicional_Pedidos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_Tempo_Adicional_Pedidos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Tempo_Adicional_Pedidos.Location = New System.Drawing.Point(240, 120)
        Me.txtEntrega_Tempo_Adicional_Pedidos.MaxLength = 2
        Me.txtEntrega_Tempo_Adicional_Pedidos.MostrarMensagem = True
        Me.txtEntrega_Tempo_Adicional_Pedidos.Name = "txtEntrega_Tempo_Adicional_Pedidos"
        Me.txtEntrega_Tempo_Adicional_Pedidos.Size = New System.Drawing.Size(56, 20)
        Me.txtEntrega_Tempo_Adicional_Pedidos.TabIndex = 3
        Me.txtEntrega_Tempo_Adicional_Pedidos.Tag = "OBRIGATORIO"
        Me.txtEntrega_Tempo_Adicional_Pedidos.Text = "0"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Navy
        Me.Label48.Location = New System.Drawing.Point(8, 120)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(184, 20)
        Me.Label48.TabIndex = 341
        Me.Label48.Text = "Tempo Adicional para Pedidos:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrega_N_Pedidos_Entregues_Tempo_Padrao
        '
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Location = New System.Drawing.Point(240, 88)
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.MaxLength = 2
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.MostrarMensagem = True
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Name = "txtEntrega_N_Pedidos_Entregues_Tempo_Padrao"
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Size = New System.Drawing.Size(56, 20)
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.TabIndex = 2
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Tag = "OBRIGATORIO"
        Me.txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Text = "0"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Navy
        Me.Label47.Location = New System.Drawing.Point(8, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(256, 20)
        Me.Label47.TabIndex = 339
        Me.Label47.Text = "Nº de Pedidos Entregues no Tempo Padrão:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrega_Tempo_Entrega_Padrao
        '
        Me.txtEntrega_Tempo_Entrega_Padrao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Tempo_Entrega_Padrao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txtEntrega_Tempo_Entrega_Padrao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEntrega_Tempo_Entrega_Padrao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEntrega_Tempo_Entrega_Padrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega_Tempo_Entrega_Padrao.ForeColor = System.Drawing.Color.Navy
        Me.txtEntrega_Tempo_Entrega_Padrao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txtEntrega_Tempo_Entrega_Padrao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txtEntrega_Tempo_Entrega_Padrao.Location = New System.Drawing.Point(240, 56)
        Me.txtEntrega_Tempo_Entrega_Padrao.MaxLength = 2
        Me.txtEntrega_Tempo_Entrega_Padrao.MostrarMensagem = True
        Me.txtEntrega_Tempo_Entrega_Padrao.Name = "txtEntrega_Tempo_Entrega_Padrao"
        Me.txtEntrega_Tempo_Entrega_Padrao.Size = New System.Drawing.Size(56, 20)
        Me.txtEntrega_Tempo_Entrega_Padrao.TabIndex = 1
        Me.txtEntrega_Tempo_Entrega_Padrao.Tag = "OBRIGATORIO"
        Me.txtEntrega_Tempo_Entrega_Padrao.Text = "0"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Navy
        Me.Label46.Location = New System.Drawing.Point(8, 56)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(144, 20)
        Me.Label46.TabIndex = 337
        Me.Label46.Text = "Tempo Entrega Padrão:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Usar_Controle_Tempo_Pedidos
        '
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Location = New System.Drawing.Point(8, 24)
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Name = "chkEntrega_Usar_Controle_Tempo_Pedidos"
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Properties.Caption = "Usar Controle de Tempo de Pedidos"
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Size = New System.Drawing.Size(240, 19)
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.TabIndex = 0
        Me.chkEntrega_Usar_Controle_Tempo_Pedidos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.Location = New System.Drawing.Point(26, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 20)
        Me.Label32.TabIndex = 333
        Me.Label32.Text = "Taxa de Entrega:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StiGroupBox36
        '
        Me.StiGroupBox36.Controls.Add(Me.txt_Entrega_Numero_Dias_Cliente_Inativo)
        Me.StiGroupBox36.Controls.Add(Me.Label9)
        Me.StiGroupBox36.Controls.Add(Me.chkEntrega_Avisar_Cliente_Inativo)
        Me.StiGroupBox36.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox36.Location = New System.Drawing.Point(600, 272)
        Me.StiGroupBox36.Name = "StiGroupBox36"
        Me.StiGroupBox36.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox36.Size = New System.Drawing.Size(152, 128)
        Me.StiGroupBox36.TabIndex = 19
        Me.StiGroupBox36.TabStop = False
        Me.StiGroupBox36.Text = "Alertar Cliente Inativo"
        '
        'txt_Entrega_Numero_Dias_Cliente_Inativo
        '
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Obrigatorio
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.EnterTab = Controles.TextoNumerico.SimNao.[Não]
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.ForeColor = System.Drawing.Color.Navy
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Minuto
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Control_Normal
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Location = New System.Drawing.Point(32, 96)
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.MaxLength = 8
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.MostrarMensagem = True
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Name = "txt_Entrega_Numero_Dias_Cliente_Inativo"
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Size = New System.Drawing.Size(72, 20)
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.TabIndex = 1
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Tag = "OBRIGATORIO"
        Me.txt_Entrega_Numero_Dias_Cliente_Inativo.Text = "0"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(16, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 343
        Me.Label9.Text = "Número Dias Inativo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Avisar_Cliente_Inativo
        '
        Me.chkEntrega_Avisar_Cliente_Inativo.Location = New System.Drawing.Point(8, 24)
        Me.chkEntrega_Avisar_Cliente_Inativo.Name = "chkEntrega_Avisar_Cliente_Inativo"
        Me.chkEntrega_Avisar_Cliente_Inativo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Avisar_Cliente_Inativo.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Avisar_Cliente_Inativo.Properties.Caption = "Habilitado"
        Me.chkEntrega_Avisar_Cliente_Inativo.Size = New System.Drawing.Size(120, 19)
        Me.chkEntrega_Avisar_Cliente_Inativo.TabIndex = 0
        Me.chkEntrega_Avisar_Cliente_Inativo.ToolTip = "Habilita o uso da central de entregas."
        Me.chkEntrega_Avisar_Cliente_Inativo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Avisar_Aniversariante_Mes
        '
        Me.chkEntrega_Avisar_Aniversariante_Mes.Location = New System.Drawing.Point(24, 454)
        Me.chkEntrega_Avisar_Aniversariante_Mes.Name = "chkEntrega_Avisar_Aniversariante_Mes"
        Me.chkEntrega_Avisar_Aniversariante_Mes.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Avisar_Aniversariante_Mes.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Avisar_Aniversariante_Mes.Properties.Caption = "Alertar Aniversariante do Mês"
        Me.chkEntrega_Avisar_Aniversariante_Mes.Size = New System.Drawing.Size(248, 19)
        Me.chkEntrega_Avisar_Aniversariante_Mes.TabIndex = 13
        Me.chkEntrega_Avisar_Aniversariante_Mes.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Controles
        '
        Me.TabPage_Config_Controles.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Controles.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Controles.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Controles.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Controles.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Controles.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Controles.Controls.Add(Me.StiGroupBox6)
        Me.TabPage_Config_Controles.Name = "TabPage_Config_Controles"
        Me.TabPage_Config_Controles.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Controles.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Controles.Text = "Controle&s"
        '
        'StiGroupBox6
        '
        Me.StiGroupBox6.Controls.Add(Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Receber_Com_Enter_telas_Touch)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada)
        Me.StiGroupBox6.Controls.Add(Me.StiGroupBox48)
        Me.StiGroupBox6.Controls.Add(Me.StiGroupBox9)
        Me.StiGroupBox6.Controls.Add(Me.GroupBox4)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_NFe_Reclassificacao_Caixa)
        Me.StiGroupBox6.Controls.Add(Me.txtControle_Antec_dias_PV)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Antec_dias_PV)
        Me.StiGroupBox6.Controls.Add(Me.PnBloqueioEstoque)
        Me.StiGroupBox6.Controls.Add(Me.chkRegiaoObrigatoria)
        Me.StiGroupBox6.Controls.Add(Me.StiGroupBox30)
        Me.StiGroupBox6.Controls.Add(Me.txtControle_Valor_Sangria)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Solicitar_Sangria)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Contabilizar_Ticket_Medio_Produto)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Senha_Teclado_Virtual)
    End Sub

End Class
