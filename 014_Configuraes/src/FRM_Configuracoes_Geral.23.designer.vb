Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        '
        'chkControle_Nao_Usar_Orcamento
        '
        Me.chkControle_Nao_Usar_Orcamento.Name = "chkControle_Nao_Usar_Orcamento"
        Me.chkControle_Nao_Usar_Orcamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_Orcamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_Orcamento.Properties.Caption = "Orçamentos"
        Me.chkControle_Nao_Usar_Orcamento.Size = New System.Drawing.Size(88, 19)
        Me.chkControle_Nao_Usar_Orcamento.TabIndex = 6
        Me.chkControle_Nao_Usar_Orcamento.ToolTip = "Bloqueia a tela de Orçamentos"
        Me.chkControle_Nao_Usar_Orcamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Nao_Usar_PedidoVenda
        '
        Me.chkControle_Nao_Usar_PedidoVenda.Location = New System.Drawing.Point(192, 40)
        Me.chkControle_Nao_Usar_PedidoVenda.Name = "chkControle_Nao_Usar_PedidoVenda"
        Me.chkControle_Nao_Usar_PedidoVenda.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_PedidoVenda.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_PedidoVenda.Properties.Caption = "Pedido de Venda"
        Me.chkControle_Nao_Usar_PedidoVenda.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Nao_Usar_PedidoVenda.TabIndex = 7
        Me.chkControle_Nao_Usar_PedidoVenda.ToolTip = "Bloqueia a tela de Pedido de Vendas"
        Me.chkControle_Nao_Usar_PedidoVenda.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Nao_Usar_Mesas
        '
        Me.chkControle_Nao_Usar_Mesas.Location = New System.Drawing.Point(8, 16)
        Me.chkControle_Nao_Usar_Mesas.Name = "chkControle_Nao_Usar_Mesas"
        Me.chkControle_Nao_Usar_Mesas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_Mesas.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_Mesas.Properties.Caption = "Mesas"
        Me.chkControle_Nao_Usar_Mesas.Size = New System.Drawing.Size(88, 19)
        Me.chkControle_Nao_Usar_Mesas.TabIndex = 0
        Me.chkControle_Nao_Usar_Mesas.ToolTip = "Bloqueia a tela de Mesas"
        Me.chkControle_Nao_Usar_Mesas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Nao_Usar_Cartao
        '
        Me.chkControle_Nao_Usar_Cartao.Location = New System.Drawing.Point(96, 16)
        Me.chkControle_Nao_Usar_Cartao.Name = "chkControle_Nao_Usar_Cartao"
        Me.chkControle_Nao_Usar_Cartao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_Cartao.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_Cartao.Properties.Caption = "Cartão"
        Me.chkControle_Nao_Usar_Cartao.Size = New System.Drawing.Size(88, 19)
        Me.chkControle_Nao_Usar_Cartao.TabIndex = 1
        Me.chkControle_Nao_Usar_Cartao.ToolTip = "Bloqueia a tela de Cartões."
        Me.chkControle_Nao_Usar_Cartao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Nao_Usar_Balcao
        '
        Me.chkControle_Nao_Usar_Balcao.Location = New System.Drawing.Point(192, 16)
        Me.chkControle_Nao_Usar_Balcao.Name = "chkControle_Nao_Usar_Balcao"
        Me.chkControle_Nao_Usar_Balcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_Balcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_Balcao.Properties.Caption = "Balcão"
        Me.chkControle_Nao_Usar_Balcao.Size = New System.Drawing.Size(88, 19)
        Me.chkControle_Nao_Usar_Balcao.TabIndex = 2
        Me.chkControle_Nao_Usar_Balcao.ToolTip = "Bloqueia a tela de Balcão."
        Me.chkControle_Nao_Usar_Balcao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Nao_Usar_Delivery
        '
        Me.chkControle_Nao_Usar_Delivery.Location = New System.Drawing.Point(280, 16)
        Me.chkControle_Nao_Usar_Delivery.Name = "chkControle_Nao_Usar_Delivery"
        Me.chkControle_Nao_Usar_Delivery.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Nao_Usar_Delivery.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Nao_Usar_Delivery.Properties.Caption = "Entrega"
        Me.chkControle_Nao_Usar_Delivery.Size = New System.Drawing.Size(88, 19)
        Me.chkControle_Nao_Usar_Delivery.TabIndex = 3
        Me.chkControle_Nao_Usar_Delivery.ToolTip = "Bloqueia a tela de Entrega."
        Me.chkControle_Nao_Usar_Delivery.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Exibir_Mensagem_Assinada_Bloqueada
        '
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Location = New System.Drawing.Point(24, 81)
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Name = "chkControle_Exibir_Mensagem_Assinada_Bloqueada"
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Properties.Caption = "Exibir Mensagem de Alerta para Conta Assinada Bloqueada na Entrega"
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.Size = New System.Drawing.Size(368, 19)
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.TabIndex = 2
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.ToolTip = "Exibe alerta de cliente bloqueado para conta assinda na tela de entrega."
        Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos
        '
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Location = New System.Drawing.Point(24, 131)
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Name = "chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos"
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Properties.Caption = "Fornecedor Obrigatório no Cadastro de Produtos"
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Size = New System.Drawing.Size(256, 19)
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.TabIndex = 3
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.ToolTip = "Marque para tornar a insersão do fornecedor obrigatória no Cadastro de Produtos"
        Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Ticket_Medio_Na_Tela
        '
        Me.chkControle_Ticket_Medio_Na_Tela.Location = New System.Drawing.Point(24, 231)
        Me.chkControle_Ticket_Medio_Na_Tela.Name = "chkControle_Ticket_Medio_Na_Tela"
        Me.chkControle_Ticket_Medio_Na_Tela.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Ticket_Medio_Na_Tela.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Ticket_Medio_Na_Tela.Properties.Caption = "Mostrar ticket médio na tela (touch)"
        Me.chkControle_Ticket_Medio_Na_Tela.Size = New System.Drawing.Size(216, 19)
        Me.chkControle_Ticket_Medio_Na_Tela.TabIndex = 6
        Me.chkControle_Ticket_Medio_Na_Tela.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Multilojas
        '
        Me.TabPage_Config_Multilojas.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Multilojas.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Multilojas.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Multilojas.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Multilojas.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Multilojas.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Multilojas.Controls.Add(Me.StiGroupBox10)
        Me.TabPage_Config_Multilojas.Name = "TabPage_Config_Multilojas"
        Me.TabPage_Config_Multilojas.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Multilojas.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Multilojas.Text = "&Multilojas"
        '
        'StiGroupBox10
        '
        Me.StiGroupBox10.Controls.Add(Me.pnlMultilojasNotificaoViaEmail)
        Me.StiGroupBox10.Controls.Add(Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia)
        Me.StiGroupBox10.Controls.Add(Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP)
        Me.StiGroupBox10.Controls.Add(Me.gbMultiloja_Tabela_Fechamento_FTP)
        Me.StiGroupBox10.Controls.Add(Me.StiGroupBox25)
        Me.StiGroupBox10.Controls.Add(Me.StiGroupBox41)
        Me.StiGroupBox10.Controls.Add(Me.chkCaixa_Atualizar_Preco_Compra_Central)
        Me.StiGroupBox10.Controls.Add(Me.chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria)
        Me.StiGroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox10.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox10.Name = "StiGroupBox10"
        Me.StiGroupBox10.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox10.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox10.TabIndex = 1
        Me.StiGroupBox10.TabStop = False
        '
        'pnlMultilojasNotificaoViaEmail
        '
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.chkMultilojasNotificacaoSSL)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.lblPorta)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.txtMultilojasNotificacaoPorta)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.lblEmailRemetente)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.txtMultilojasNotificacaoSenha)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.lblSenha)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.txtMultilojasNotificacaoServidor)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.txtMultilojasNotificacaoRemetente)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.lblSMTP)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.txtMultilojasNotificacaoEmailDestinatario)
        Me.pnlMultilojasNotificaoViaEmail.Controls.Add(Me.lblEmailDestinatario)
        Me.pnlMultilojasNotificaoViaEmail.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.pnlMultilojasNotificaoViaEmail.ForeColor = System.Drawing.Color.RoyalBlue
        Me.pnlMultilojasNotificaoViaEmail.Location = New System.Drawing.Point(353, 280)
        Me.pnlMultilojasNotificaoViaEmail.Name = "pnlMultilojasNotificaoViaEmail"
        Me.pnlMultilojasNotificaoViaEmail.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.pnlMultilojasNotificaoViaEmail.Size = New System.Drawing.Size(408, 202)
        Me.pnlMultilojasNotificaoViaEmail.TabIndex = 263
        Me.pnlMultilojasNotificaoViaEmail.TabStop = False
        Me.pnlMultilojasNotificaoViaEmail.Text = "Notificação via email"
        Me.pnlMultilojasNotificaoViaEmail.Visible = False
        '
        'chkMultilojasNotificacaoSSL
        '
        Me.chkMultilojasNotificacaoSSL.ForeColor = System.Drawing.Color.Navy
        Me.chkMultilojasNotificacaoSSL.Location = New System.Drawing.Point(157, 157)
        Me.chkMultilojasNotificacaoSSL.Name = "chkMultilojasNotificacaoSSL"
        Me.chkMultilojasNotificacaoSSL.Size = New System.Drawing.Size(104, 24)
        Me.chkMultilojasNotificacaoSSL.TabIndex = 271
        Me.chkMultilojasNotificacaoSSL.Text = "SSL"
        '
        'lblPorta
        '
        Me.lblPorta.AutoSize = True
        Me.lblPorta.BackColor = System.Drawing.Color.Transparent
        Me.lblPorta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorta.ForeColor = System.Drawing.Color.Navy
        Me.lblPorta.Location = New System.Drawing.Point(24, 131)
        Me.lblPorta.Name = "lblPorta"
        Me.lblPorta.Size = New System.Drawing.Size(33, 13)
        Me.lblPorta.TabIndex = 276
        Me.lblPorta.Text = "Porta"
        Me.lblPorta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMultilojasNotificacaoPorta
        '
        Me.txtMultilojasNotificacaoPorta.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoPorta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtMultilojasNotificacaoPorta.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoPorta.Foco = Controles.TextoNumerico.TipoGotFocus.PRIMEIRO_CARACTER
        Me.txtMultilojasNotificacaoPorta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultilojasNotificacaoPorta.ForeColor = System.Drawing.Color.Navy
        Me.txtMultilojasNotificacaoPorta.Formatacao = Controles.TextoNumerico.TipoFormatacao.INTEIRO
        Me.txtMultilojasNotificacaoPorta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NORMAL
        Me.txtMultilojasNotificacaoPorta.Location = New System.Drawing.Point(157, 131)
        Me.txtMultilojasNotificacaoPorta.MaxLength = 5
        Me.txtMultilojasNotificacaoPorta.MostrarMensagem = True
        Me.txtMultilojasNotificacaoPorta.Name = "txtMultilojasNotificacaoPorta"
        Me.txtMultilojasNotificacaoPorta.Size = New System.Drawing.Size(231, 20)
        Me.txtMultilojasNotificacaoPorta.TabIndex = 270
        Me.txtMultilojasNotificacaoPorta.Tag = ""
        '
        'lblEmailRemetente
        '
        Me.lblEmailRemetente.AutoSize = True
        Me.lblEmailRemetente.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailRemetente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailRemetente.ForeColor = System.Drawing.Color.Navy
        Me.lblEmailRemetente.Location = New System.Drawing.Point(24, 51)
        Me.lblEmailRemetente.Name = "lblEmailRemetente"
        Me.lblEmailRemetente.Size = New System.Drawing.Size(87, 13)
        Me.lblEmailRemetente.TabIndex = 275
        Me.lblEmailRemetente.Text = "Email Remetente"
        Me.lblEmailRemetente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMultilojasNotificacaoSenha
        '
        Me.txtMultilojasNotificacaoSenha.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoSenha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtMultilojasNotificacaoSenha.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoSenha.Foco = Controles.TextoNumerico.TipoGotFocus.PRIMEIRO_CARACTER
        Me.txtMultilojasNotificacaoSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultilojasNotificacaoSenha.ForeColor = System.Drawing.Color.Navy
        Me.txtMultilojasNotificacaoSenha.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtMultilojasNotificacaoSenha.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NORMAL
        Me.txtMultilojasNotificacaoSenha.Location = New System.Drawing.Point(157, 79)
        Me.txtMultilojasNotificacaoSenha.MaxLength = 100
        Me.txtMultilojasNotificacaoSenha.MostrarMensagem = True
        Me.txtMultilojasNotificacaoSenha.Name = "txtMultilojasNotificacaoSenha"
        Me.txtMultilojasNotificacaoSenha.Size = New System.Drawing.Size(231, 20)
        Me.txtMultilojasNotificacaoSenha.TabIndex = 267
        Me.txtMultilojasNotificacaoSenha.Tag = ""
        '
        'lblSenha
        '
        Me.lblSenha.AutoSize = True
        Me.lblSenha.BackColor = System.Drawing.Color.Transparent
        Me.lblSenha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSenha.ForeColor = System.Drawing.Color.Navy
        Me.lblSenha.Location = New System.Drawing.Point(24, 77)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(37, 13)
        Me.lblSenha.TabIndex = 274
        Me.lblSenha.Text = "Senha"
        Me.lblSenha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMultilojasNotificacaoServidor
        '
        Me.txtMultilojasNotificacaoServidor.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoServidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtMultilojasNotificacaoServidor.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoServidor.Foco = Controles.TextoNumerico.TipoGotFocus.PRIMEIRO_CARACTER
        Me.txtMultilojasNotificacaoServidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultilojasNotificacaoServidor.ForeColor = System.Drawing.Color.Navy
        Me.txtMultilojasNotificacaoServidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtMultilojasNotificacaoServidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NORMAL
        Me.txtMultilojasNotificacaoServidor.Location = New System.Drawing.Point(157, 105)
        Me.txtMultilojasNotificacaoServidor.MaxLength = 100
        Me.txtMultilojasNotificacaoServidor.MostrarMensagem = True
        Me.txtMultilojasNotificacaoServidor.Name = "txtMultilojasNotificacaoServidor"
        Me.txtMultilojasNotificacaoServidor.Size = New System.Drawing.Size(231, 20)
        Me.txtMultilojasNotificacaoServidor.TabIndex = 268
        Me.txtMultilojasNotificacaoServidor.Tag = ""
        '
        'txtMultilojasNotificacaoRemetente
        '
        Me.txtMultilojasNotificacaoRemetente.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoRemetente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtMultilojasNotificacaoRemetente.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoRemetente.Foco = Controles.TextoNumerico.TipoGotFocus.PRIMEIRO_CARACTER
        Me.txtMultilojasNotificacaoRemetente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultilojasNotificacaoRemetente.ForeColor = System.Drawing.Color.Navy
        Me.txtMultilojasNotificacaoRemetente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtMultilojasNotificacaoRemetente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NORMAL
        Me.txtMultilojasNotificacaoRemetente.Location = New System.Drawing.Point(157, 53)
        Me.txtMultilojasNotificacaoRemetente.MaxLength = 100
        Me.txtMultilojasNotificacaoRemetente.MostrarMensagem = True
        Me.txtMultilojasNotificacaoRemetente.Name = "txtMultilojasNotificacaoRemetente"
        Me.txtMultilojasNotificacaoRemetente.Size = New System.Drawing.Size(231, 20)
        Me.txtMultilojasNotificacaoRemetente.TabIndex = 266
        Me.txtMultilojasNotificacaoRemetente.Tag = ""
        '
        'lblSMTP
        '
        Me.lblSMTP.BackColor = System.Drawing.Color.Transparent
        Me.lblSMTP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMTP.ForeColor = System.Drawing.Color.Navy
        Me.lblSMTP.Location = New System.Drawing.Point(24, 103)
        Me.lblSMTP.Name = "lblSMTP"
        Me.lblSMTP.Size = New System.Drawing.Size(88, 20)
        Me.lblSMTP.TabIndex = 272
        Me.lblSMTP.Text = "Servidor SMTP"
        Me.lblSMTP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMultilojasNotificacaoEmailDestinatario
        '
        Me.txtMultilojasNotificacaoEmailDestinatario.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoEmailDestinatario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BRANCO
        Me.txtMultilojasNotificacaoEmailDestinatario.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtMultilojasNotificacaoEmailDestinatario.Foco = Controles.TextoNumerico.TipoGotFocus.PRIMEIRO_CARACTER
        Me.txtMultilojasNotificacaoEmailDestinatario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultilojasNotificacaoEmailDestinatario.ForeColor = System.Drawing.Color.Navy
        Me.txtMultilojasNotificacaoEmailDestinatario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtMultilojasNotificacaoEmailDestinatario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NORMAL
        Me.txtMultilojasNotificacaoEmailDestinatario.Location = New System.Drawing.Point(157, 26)
        Me.txtMultilojasNotificacaoEmailDestinatario.MaxLength = 100
        Me.txtMultilojasNotificacaoEmailDestinatario.MostrarMensagem = True
        Me.txtMultilojasNotificacaoEmailDestinatario.Name = "txtMultilojasNotificacaoEmailDestinatario"
        Me.txtMultilojasNotificacaoEmailDestinatario.Size = New System.Drawing.Size(231, 20)
        Me.txtMultilojasNotificacaoEmailDestinatario.TabIndex = 259
        Me.txtMultilojasNotificacaoEmailDestinatario.Tag = "OBRIGATORIO"
        '
        'lblEmailDestinatario
        '
        Me.lblEmailDestinatario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblEmailDestinatario.Location = New System.Drawing.Point(27, 28)
        Me.lblEmailDestinatario.Name = "lblEmailDestinatario"
        Me.lblEmailDestinatario.Size = New System.Drawing.Size(85, 13)
        Me.lblEmailDestinatario.TabIndex = 261
        Me.lblEmailDestinatario.Text = "Email Destinatário"
        Me.lblEmailDestinatario.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkMultiLojas_Atualiza_Preco_Compra_Tranferencia
        '
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Location = New System.Drawing.Point(25, 90)
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Name = "chkMultiLojas_Atualiza_Preco_Compra_Tranferencia"
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Properties.Caption = "Atualizar Preço de Compra na Loja na Transferência de Mercadorias"
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Size = New System.Drawing.Size(344, 19)
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.TabIndex = 11
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.ToolTip = "Atualiza o preço de compra dos produtos pelo valor da central."
        Me.chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Bloquear_Cadastro_Ruas_CEP
        '
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Location = New System.Drawing.Point(25, 66)
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Name = "chkMultiLojas_Bloquear_Cadastro_Ruas_CEP"
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Properties.Caption = "Bloquear Cadastro de Ruas e CEP"
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Size = New System.Drawing.Size(224, 19)
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.TabIndex = 10
        Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'gbMultiloja_Tabela_Fechamento_FTP
        '
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Importar_Mapa_Resumo)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Importar_Sangrias)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Importar_Ponto_Cliente)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Giro_Mesa)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Cartao_Pago)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Produto)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Desconto)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Comissao)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Controls.Add(Me.chkMultiLojas_Importar_Tabela_Caixa)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gbMultiloja_Tabela_Fechamento_FTP.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbMultiloja_Tabela_Fechamento_FTP.Location = New System.Drawing.Point(9, 122)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Name = "gbMultiloja_Tabela_Fechamento_FTP"
        Me.gbMultiloja_Tabela_Fechamento_FTP.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbMultiloja_Tabela_Fechamento_FTP.Size = New System.Drawing.Size(336, 256)
        Me.gbMultiloja_Tabela_Fechamento_FTP.TabIndex = 8
        Me.gbMultiloja_Tabela_Fechamento_FTP.TabStop = False
        Me.gbMultiloja_Tabela_Fechamento_FTP.Text = "Tabelas Usadas no Fechamento via FTP"
        '
        'chkMultiLojas_Importar_Importar_Mapa_Resumo
        '
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.EditValue = True
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Location = New System.Drawing.Point(176, 216)
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Name = "chkMultiLojas_Importar_Importar_Mapa_Resumo"
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Properties.Caption = "Mapa Resumo"
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.Size = New System.Drawing.Size(112, 19)
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.TabIndex = 17
        Me.chkMultiLojas_Importar_Importar_Mapa_Resumo.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Importar_Sangrias
        '
        Me.chkMultiLojas_Importar_Importar_Sangrias.EditValue = True
        Me.chkMultiLojas_Importar_Importar_Sangrias.Location = New System.Drawing.Point(176, 192)
        Me.chkMultiLojas_Importar_Importar_Sangrias.Name = "chkMultiLojas_Importar_Importar_Sangrias"
        Me.chkMultiLojas_Importar_Importar_Sangrias.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Importar_Sangrias.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Importar_Sangrias.Properties.Caption = "Sangrias"
        Me.chkMultiLojas_Importar_Importar_Sangrias.Size = New System.Drawing.Size(112, 19)
        Me.chkMultiLojas_Importar_Importar_Sangrias.TabIndex = 16
        Me.chkMultiLojas_Importar_Importar_Sangrias.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Importar_Ponto_Cliente
        '
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Location = New System.Drawing.Point(176, 168)
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Name = "chkMultiLojas_Importar_Importar_Ponto_Cliente"
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Properties.Caption = "Pontos de Cliente"
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.Size = New System.Drawing.Size(112, 19)
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.TabIndex = 15
        Me.chkMultiLojas_Importar_Importar_Ponto_Cliente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Transferencia_Mesa
        '
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Location = New System.Drawing.Point(176, 144)
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Name = "chkMultiLojas_Importar_Tabela_Transferencia_Mesa"
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Properties.Caption = "Transferência de Mesas"
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Size = New System.Drawing.Size(192, 19)
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.TabIndex = 14
        Me.chkMultiLojas_Importar_Tabela_Transferencia_Mesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Giro_Mesa
        '
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Location = New System.Drawing.Point(176, 120)
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Name = "chkMultiLojas_Importar_Tabela_Giro_Mesa"
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Properties.Caption = "Giro de Mesas"
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.TabIndex = 13
        Me.chkMultiLojas_Importar_Tabela_Giro_Mesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Conta_Reimpressa
        '
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Location = New System.Drawing.Point(176, 96)
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Name = "chkMultiLojas_Importar_Tabela_Conta_Reimpressa"
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Properties.Caption = "Contas Reimpressas"
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.TabIndex = 12
        Me.chkMultiLojas_Importar_Tabela_Conta_Reimpressa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Livro_Fiscal
        '
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Location = New System.Drawing.Point(176, 72)
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Name = "chkMultiLojas_Importar_Tabela_Livro_Fiscal"
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Properties.Caption = "Livros Fiscais"
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.TabIndex = 11
        Me.chkMultiLojas_Importar_Tabela_Livro_Fiscal.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada
        '
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Location = New System.Drawing.Point(176, 48)
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Name = "chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada"
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Properties.Caption = "Conta Corrente Assinada"
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Size = New System.Drawing.Size(192, 19)
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.TabIndex = 10
        Me.chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Pedido_Cancelado
        '
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Location = New System.Drawing.Point(176, 24)
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Name = "chkMultiLojas_Importar_Tabela_Pedido_Cancelado"
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Properties.Caption = "Pedidos Cancelados"
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.TabIndex = 9
        Me.chkMultiLojas_Importar_Tabela_Pedido_Cancelado.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Conta_Cancelada
        '
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Location = New System.Drawing.Point(16, 216)
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Name = "chkMultiLojas_Importar_Tabela_Conta_Cancelada"
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Properties.Caption = "Contas Canceladas"
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.TabIndex = 8
        Me.chkMultiLojas_Importar_Tabela_Conta_Cancelada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Cartao_Pago
        '
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Location = New System.Drawing.Point(16, 192)
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Name = "chkMultiLojas_Importar_Tabela_Cartao_Pago"
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Properties.Caption = "Cartões Pagos"
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.TabIndex = 7
        Me.chkMultiLojas_Importar_Tabela_Cartao_Pago.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia
        '
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Location = New System.Drawing.Point(16, 168)
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Name = "chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia"
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Properties.Caption = "Cartões Ocorrências"
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.TabIndex = 6
        Me.chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Conciliacao_Caixa
        '
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Location = New System.Drawing.Point(16, 144)
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Name = "chkMultiLojas_Importar_Tabela_Conciliacao_Caixa"
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Properties.Caption = "Conciliação de Caixa"
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.TabIndex = 5
        Me.chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido
        '
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Location = New System.Drawing.Point(16, 120)
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Name = "chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido"
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Properties.Caption = "Contra Vales Emitidos"
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.TabIndex = 4
        Me.chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Produto
        '
        Me.chkMultiLojas_Importar_Tabela_Produto.EditValue = True
        Me.chkMultiLojas_Importar_Tabela_Produto.Location = New System.Drawing.Point(16, 96)
        Me.chkMultiLojas_Importar_Tabela_Produto.Name = "chkMultiLojas_Importar_Tabela_Produto"
        Me.chkMultiLojas_Importar_Tabela_Produto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas_Importar_Tabela_Produto.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas_Importar_Tabela_Produto.Properties.Caption = "Produto"
        Me.chkMultiLojas_Importar_Tabela_Produto.Size = New System.Drawing.Size(160, 19)
        Me.chkMultiLojas_Importar_Tabela_Produto.TabIndex = 3
        Me.chkMultiLojas_Importar_Tabela_Produto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkMultiLojas_Importar_Tabela_Desconto
        '
        Me.chkMultiLojas_Importar_Tabela_Desconto.EditValue = True
    End Sub

End Class
