Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'chkConta_Alertar_Repique_Dinheiro
        '
        Me.chkConta_Alertar_Repique_Dinheiro.Location = New System.Drawing.Point(24, 433)
        Me.chkConta_Alertar_Repique_Dinheiro.Name = "chkConta_Alertar_Repique_Dinheiro"
        Me.chkConta_Alertar_Repique_Dinheiro.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Alertar_Repique_Dinheiro.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Alertar_Repique_Dinheiro.Properties.Caption = "Alertar Repique em Dinheiro"
        Me.chkConta_Alertar_Repique_Dinheiro.Size = New System.Drawing.Size(192, 19)
        Me.chkConta_Alertar_Repique_Dinheiro.TabIndex = 29
        '
        'PnIdentificaConsumidor
        '
        Me.PnIdentificaConsumidor.Controls.Add(Me.chkConta_Texto_Identifica_Consumidor)
        Me.PnIdentificaConsumidor.Controls.Add(Me.Label53)
        Me.PnIdentificaConsumidor.Controls.Add(Me.chkConta_Identificar_Consumidor)
        Me.PnIdentificaConsumidor.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnIdentificaConsumidor.Location = New System.Drawing.Point(408, 353)
        Me.PnIdentificaConsumidor.Name = "PnIdentificaConsumidor"
        Me.PnIdentificaConsumidor.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnIdentificaConsumidor.Size = New System.Drawing.Size(351, 41)
        Me.PnIdentificaConsumidor.TabIndex = 15
        Me.PnIdentificaConsumidor.TabStop = False
        Me.PnIdentificaConsumidor.Text = "Consumidor"
        '
        'chkConta_Texto_Identifica_Consumidor
        '
        Me.chkConta_Texto_Identifica_Consumidor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.chkConta_Texto_Identifica_Consumidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.chkConta_Texto_Identifica_Consumidor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.chkConta_Texto_Identifica_Consumidor.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.chkConta_Texto_Identifica_Consumidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConta_Texto_Identifica_Consumidor.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Texto_Identifica_Consumidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.chkConta_Texto_Identifica_Consumidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times_New_Roman_74
        Me.chkConta_Texto_Identifica_Consumidor.Location = New System.Drawing.Point(129, 14)
        Me.chkConta_Texto_Identifica_Consumidor.MaxLength = 40
        Me.chkConta_Texto_Identifica_Consumidor.MostrarMensagem = True
        Me.chkConta_Texto_Identifica_Consumidor.Name = "chkConta_Texto_Identifica_Consumidor"
        Me.chkConta_Texto_Identifica_Consumidor.Size = New System.Drawing.Size(209, 20)
        Me.chkConta_Texto_Identifica_Consumidor.TabIndex = 0
        Me.chkConta_Texto_Identifica_Consumidor.Tag = "OBRIGATORIO"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Navy
        Me.Label53.Location = New System.Drawing.Point(91, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(56, 20)
        Me.Label53.TabIndex = 98
        Me.Label53.Text = "Frase:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkConta_Identificar_Consumidor
        '
        Me.chkConta_Identificar_Consumidor.Location = New System.Drawing.Point(9, 13)
        Me.chkConta_Identificar_Consumidor.Name = "chkConta_Identificar_Consumidor"
        Me.chkConta_Identificar_Consumidor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Identificar_Consumidor.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Identificar_Consumidor.Properties.Caption = "Identificar"
        Me.chkConta_Identificar_Consumidor.Size = New System.Drawing.Size(96, 19)
        Me.chkConta_Identificar_Consumidor.TabIndex = 99
        Me.chkConta_Identificar_Consumidor.ToolTip = "Solicita na conferência de produtos o nome e o cpf do consumidor."
        '
        'chkConta_Imprime_Observacao_Produto
        '
        Me.chkConta_Imprime_Observacao_Produto.Location = New System.Drawing.Point(24, 409)
        Me.chkConta_Imprime_Observacao_Produto.Name = "chkConta_Imprime_Observacao_Produto"
        Me.chkConta_Imprime_Observacao_Produto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprime_Observacao_Produto.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprime_Observacao_Produto.Properties.Caption = "Imprimir Observação do Produto na Conta"
        Me.chkConta_Imprime_Observacao_Produto.Size = New System.Drawing.Size(272, 19)
        Me.chkConta_Imprime_Observacao_Produto.TabIndex = 28
        '
        'chkConta_Imprime_Cupom_Senha_Expandido
        '
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Location = New System.Drawing.Point(24, 385)
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Name = "chkConta_Imprime_Cupom_Senha_Expandido"
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Properties.Caption = "Imprimir nº Cupom como Senha Expandido"
        Me.chkConta_Imprime_Cupom_Senha_Expandido.Size = New System.Drawing.Size(272, 19)
        Me.chkConta_Imprime_Cupom_Senha_Expandido.TabIndex = 27
        Me.chkConta_Imprime_Cupom_Senha_Expandido.ToolTip = "Imprime o número do cupom no cabeçalho da conferencia como se fosse uma senha."
        '
        'chkConta_Imprime_Produto_2_Linha
        '
        Me.chkConta_Imprime_Produto_2_Linha.Location = New System.Drawing.Point(24, 361)
        Me.chkConta_Imprime_Produto_2_Linha.Name = "chkConta_Imprime_Produto_2_Linha"
        Me.chkConta_Imprime_Produto_2_Linha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprime_Produto_2_Linha.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprime_Produto_2_Linha.Properties.Caption = "Imprimir Produtos em 2 Linhas"
        Me.chkConta_Imprime_Produto_2_Linha.Size = New System.Drawing.Size(232, 19)
        Me.chkConta_Imprime_Produto_2_Linha.TabIndex = 26
        Me.chkConta_Imprime_Produto_2_Linha.ToolTip = "Imprime os produtos da conta em 2 linhas, sendo o nome do produto na primeira e as" & _
                " demais informações na segunda."
        '
        'chkConta_Asterisco_Finaliza
        '
        Me.chkConta_Asterisco_Finaliza.EditValue = True
        Me.chkConta_Asterisco_Finaliza.Location = New System.Drawing.Point(416, 3)
        Me.chkConta_Asterisco_Finaliza.Name = "chkConta_Asterisco_Finaliza"
        Me.chkConta_Asterisco_Finaliza.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Asterisco_Finaliza.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Asterisco_Finaliza.Properties.Caption = "* Carrega Total e Recebe Pagamento"
        Me.chkConta_Asterisco_Finaliza.Size = New System.Drawing.Size(256, 19)
        Me.chkConta_Asterisco_Finaliza.TabIndex = 16
        Me.chkConta_Asterisco_Finaliza.ToolTip = "Se configurado, ao pressionar * na tela de recebimento inicia o recebimento. Não " & _
                "funciona apenas para cartão de crédito se TEF configurado."
        '
        'chkConta_Senha_Para_Receber_Valor_Abaixo_Total
        '
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.EditValue = True
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Location = New System.Drawing.Point(24, 337)
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Name = "chkConta_Senha_Para_Receber_Valor_Abaixo_Total"
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Properties.Caption = "Senha para Receber com Valor Abaixo do Total"
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Size = New System.Drawing.Size(312, 19)
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.TabIndex = 14
        Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.ToolTip = "Solicita senha para receber com o valor abaixo do total."
        '
        'chkConta_Imprimir_Primeiro_Pedido
        '
        Me.chkConta_Imprimir_Primeiro_Pedido.EditValue = True
        Me.chkConta_Imprimir_Primeiro_Pedido.Location = New System.Drawing.Point(24, 265)
        Me.chkConta_Imprimir_Primeiro_Pedido.Name = "chkConta_Imprimir_Primeiro_Pedido"
        Me.chkConta_Imprimir_Primeiro_Pedido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Primeiro_Pedido.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Primeiro_Pedido.Properties.Caption = "Imprimir Primeiro Pedido"
        Me.chkConta_Imprimir_Primeiro_Pedido.Size = New System.Drawing.Size(192, 19)
        Me.chkConta_Imprimir_Primeiro_Pedido.TabIndex = 11
        Me.chkConta_Imprimir_Primeiro_Pedido.ToolTip = "Exibe no impresso de conferência a data/hora do primeiro pedido do cliente."
        '
        'chkConta_Pedir_Senha_Reabertura
        '
        Me.chkConta_Pedir_Senha_Reabertura.EditValue = True
        Me.chkConta_Pedir_Senha_Reabertura.Location = New System.Drawing.Point(24, 241)
        Me.chkConta_Pedir_Senha_Reabertura.Name = "chkConta_Pedir_Senha_Reabertura"
        Me.chkConta_Pedir_Senha_Reabertura.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Pedir_Senha_Reabertura.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Pedir_Senha_Reabertura.Properties.Caption = "Pedir Senha para Reabertura de Conta"
        Me.chkConta_Pedir_Senha_Reabertura.Size = New System.Drawing.Size(264, 19)
        Me.chkConta_Pedir_Senha_Reabertura.TabIndex = 10
        '
        'chkConta_Imprimir_Via_Cliente_Conta_Assinada
        '
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.EditValue = True
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Location = New System.Drawing.Point(24, 217)
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Name = "chkConta_Imprimir_Via_Cliente_Conta_Assinada"
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Properties.Caption = "Imprimir Via Cliente de Conta Assinada"
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Size = New System.Drawing.Size(264, 19)
        Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.TabIndex = 9
        '
        'PnMsgPromocional
        '
        Me.PnMsgPromocional.Controls.Add(Me.lblMsg1)
        Me.PnMsgPromocional.Controls.Add(Me.txtConta_Msg_Promocional1)
        Me.PnMsgPromocional.Controls.Add(Me.lblMsg2)
        Me.PnMsgPromocional.Controls.Add(Me.txtConta_Msg_Promocional2)
        Me.PnMsgPromocional.Controls.Add(Me.txtConta_Msg_Promocional3)
        Me.PnMsgPromocional.Controls.Add(Me.lblMsg3)
        Me.PnMsgPromocional.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnMsgPromocional.Location = New System.Drawing.Point(408, 264)
        Me.PnMsgPromocional.Name = "PnMsgPromocional"
        Me.PnMsgPromocional.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnMsgPromocional.Size = New System.Drawing.Size(351, 88)
        Me.PnMsgPromocional.TabIndex = 25
        Me.PnMsgPromocional.TabStop = False
        Me.PnMsgPromocional.Text = "Mensagem Promocional (Rodapé)"
        '
        'lblMsg1
        '
        Me.lblMsg1.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg1.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg1.Location = New System.Drawing.Point(8, 16)
        Me.lblMsg1.Name = "lblMsg1"
        Me.lblMsg1.Size = New System.Drawing.Size(56, 20)
        Me.lblMsg1.TabIndex = 98
        Me.lblMsg1.Text = "Linha 1:"
        Me.lblMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConta_Msg_Promocional1
        '
        Me.txtConta_Msg_Promocional1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Msg_Promocional1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional1.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtConta_Msg_Promocional1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Msg_Promocional1.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Msg_Promocional1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtConta_Msg_Promocional1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtConta_Msg_Promocional1.Location = New System.Drawing.Point(64, 16)
        Me.txtConta_Msg_Promocional1.MaxLength = 40
        Me.txtConta_Msg_Promocional1.MostrarMensagem = True
        Me.txtConta_Msg_Promocional1.Name = "txtConta_Msg_Promocional1"
        Me.txtConta_Msg_Promocional1.Size = New System.Drawing.Size(272, 20)
        Me.txtConta_Msg_Promocional1.TabIndex = 0
        Me.txtConta_Msg_Promocional1.Tag = "OBRIGATORIO"
        Me.txtConta_Msg_Promocional1.Text = "COLOQUE AQUI"
        '
        'lblMsg2
        '
        Me.lblMsg2.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg2.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg2.Location = New System.Drawing.Point(8, 39)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.Size = New System.Drawing.Size(56, 20)
        Me.lblMsg2.TabIndex = 99
        Me.lblMsg2.Text = "Linha 2:"
        Me.lblMsg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConta_Msg_Promocional2
        '
        Me.txtConta_Msg_Promocional2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Msg_Promocional2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtConta_Msg_Promocional2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Msg_Promocional2.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Msg_Promocional2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtConta_Msg_Promocional2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtConta_Msg_Promocional2.Location = New System.Drawing.Point(64, 39)
        Me.txtConta_Msg_Promocional2.MaxLength = 40
        Me.txtConta_Msg_Promocional2.MostrarMensagem = True
        Me.txtConta_Msg_Promocional2.Name = "txtConta_Msg_Promocional2"
        Me.txtConta_Msg_Promocional2.Size = New System.Drawing.Size(272, 20)
        Me.txtConta_Msg_Promocional2.TabIndex = 1
        Me.txtConta_Msg_Promocional2.Tag = "OBRIGATORIO"
        Me.txtConta_Msg_Promocional2.Text = "A SUA"
        '
        'txtConta_Msg_Promocional3
        '
        Me.txtConta_Msg_Promocional3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Msg_Promocional3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Msg_Promocional3.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtConta_Msg_Promocional3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Msg_Promocional3.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Msg_Promocional3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtConta_Msg_Promocional3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtConta_Msg_Promocional3.Location = New System.Drawing.Point(64, 62)
        Me.txtConta_Msg_Promocional3.MaxLength = 40
        Me.txtConta_Msg_Promocional3.MostrarMensagem = True
        Me.txtConta_Msg_Promocional3.Name = "txtConta_Msg_Promocional3"
        Me.txtConta_Msg_Promocional3.Size = New System.Drawing.Size(272, 20)
        Me.txtConta_Msg_Promocional3.TabIndex = 2
        Me.txtConta_Msg_Promocional3.Tag = "OBRIGATORIO"
        Me.txtConta_Msg_Promocional3.Text = "MENSAGEM PROMOCIONAL"
        '
        'lblMsg3
        '
        Me.lblMsg3.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg3.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg3.Location = New System.Drawing.Point(8, 62)
        Me.lblMsg3.Name = "lblMsg3"
        Me.lblMsg3.Size = New System.Drawing.Size(56, 20)
        Me.lblMsg3.TabIndex = 100
        Me.lblMsg3.Text = "Linha 3:"
        Me.lblMsg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkConta_Imprimir_Comprovante_Pagamento
        '
        Me.chkConta_Imprimir_Comprovante_Pagamento.Location = New System.Drawing.Point(24, 3)
        Me.chkConta_Imprimir_Comprovante_Pagamento.Name = "chkConta_Imprimir_Comprovante_Pagamento"
        Me.chkConta_Imprimir_Comprovante_Pagamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Comprovante_Pagamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Comprovante_Pagamento.Properties.Caption = "Imprimir Comprovante de Pagamento"
        Me.chkConta_Imprimir_Comprovante_Pagamento.Size = New System.Drawing.Size(256, 19)
        Me.chkConta_Imprimir_Comprovante_Pagamento.TabIndex = 0
        '
        'chkConta_Contra_Vale_Obrigatorio
        '
        Me.chkConta_Contra_Vale_Obrigatorio.Location = New System.Drawing.Point(416, 121)
        Me.chkConta_Contra_Vale_Obrigatorio.Name = "chkConta_Contra_Vale_Obrigatorio"
        Me.chkConta_Contra_Vale_Obrigatorio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Contra_Vale_Obrigatorio.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Contra_Vale_Obrigatorio.Properties.Caption = "Contra-Vale Obrigatório"
        Me.chkConta_Contra_Vale_Obrigatorio.Size = New System.Drawing.Size(168, 19)
        Me.chkConta_Contra_Vale_Obrigatorio.TabIndex = 22
        Me.chkConta_Contra_Vale_Obrigatorio.ToolTip = "Desabilita a frase ""lançar troco para o atendente"" tornando o contra vale obrigató" & _
                "rio."
        '
        'txtConta_Valor_Minimo_Contra_Vale
        '
        Me.txtConta_Valor_Minimo_Contra_Vale.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Valor_Minimo_Contra_Vale.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Valor_Minimo_Contra_Vale.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Valor_Minimo_Contra_Vale.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtConta_Valor_Minimo_Contra_Vale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Valor_Minimo_Contra_Vale.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Valor_Minimo_Contra_Vale.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalDois
        Me.txtConta_Valor_Minimo_Contra_Vale.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtConta_Valor_Minimo_Contra_Vale.Location = New System.Drawing.Point(672, 216)
        Me.txtConta_Valor_Minimo_Contra_Vale.MaxLength = 8
        Me.txtConta_Valor_Minimo_Contra_Vale.MostrarMensagem = True
        Me.txtConta_Valor_Minimo_Contra_Vale.Name = "txtConta_Valor_Minimo_Contra_Vale"
        Me.txtConta_Valor_Minimo_Contra_Vale.Size = New System.Drawing.Size(72, 20)
        Me.txtConta_Valor_Minimo_Contra_Vale.TabIndex = 23
        Me.txtConta_Valor_Minimo_Contra_Vale.Tag = "OBRIGATORIO"
        Me.txtConta_Valor_Minimo_Contra_Vale.Text = "0,00"
        '
        'lblContaValorMinimoContaVale
        '
        Me.lblContaValorMinimoContaVale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaValorMinimoContaVale.ForeColor = System.Drawing.Color.Navy
        Me.lblContaValorMinimoContaVale.Location = New System.Drawing.Point(416, 216)
        Me.lblContaValorMinimoContaVale.Name = "lblContaValorMinimoContaVale"
        Me.lblContaValorMinimoContaVale.Size = New System.Drawing.Size(250, 20)
        Me.lblContaValorMinimoContaVale.TabIndex = 338
        Me.lblContaValorMinimoContaVale.Text = "Valor Mínimo para Contra Vale:"
        Me.lblContaValorMinimoContaVale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConta_Maximo_Repique
        '
        Me.txtConta_Maximo_Repique.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Maximo_Repique.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConta_Maximo_Repique.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConta_Maximo_Repique.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtConta_Maximo_Repique.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta_Maximo_Repique.ForeColor = System.Drawing.Color.Navy
        Me.txtConta_Maximo_Repique.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalDois
        Me.txtConta_Maximo_Repique.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtConta_Maximo_Repique.Location = New System.Drawing.Point(672, 240)
        Me.txtConta_Maximo_Repique.MaxLength = 8
        Me.txtConta_Maximo_Repique.MostrarMensagem = True
        Me.txtConta_Maximo_Repique.Name = "txtConta_Maximo_Repique"
        Me.txtConta_Maximo_Repique.Size = New System.Drawing.Size(72, 20)
        Me.txtConta_Maximo_Repique.TabIndex = 24
        Me.txtConta_Maximo_Repique.Tag = "OBRIGATORIO"
        Me.txtConta_Maximo_Repique.Text = "0,00"
        '
        'chkConta_NaoPermitir_Fechamento_F5
        '
        Me.chkConta_NaoPermitir_Fechamento_F5.Location = New System.Drawing.Point(24, 145)
        Me.chkConta_NaoPermitir_Fechamento_F5.Name = "chkConta_NaoPermitir_Fechamento_F5"
        Me.chkConta_NaoPermitir_Fechamento_F5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_NaoPermitir_Fechamento_F5.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_NaoPermitir_Fechamento_F5.Properties.Caption = "Não Permitir Recebimento (F5)"
        Me.chkConta_NaoPermitir_Fechamento_F5.Size = New System.Drawing.Size(264, 19)
        Me.chkConta_NaoPermitir_Fechamento_F5.TabIndex = 6
        Me.chkConta_NaoPermitir_Fechamento_F5.ToolTip = "Desabilita a função de recebimento no caixa."
        '
        'chkConta_NaoPermitir_Fechamento_F4
        '
        Me.chkConta_NaoPermitir_Fechamento_F4.Location = New System.Drawing.Point(24, 121)
        Me.chkConta_NaoPermitir_Fechamento_F4.Name = "chkConta_NaoPermitir_Fechamento_F4"
        Me.chkConta_NaoPermitir_Fechamento_F4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_NaoPermitir_Fechamento_F4.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_NaoPermitir_Fechamento_F4.Properties.Caption = "Não Permitir Fechamento de Conta (F4)"
        Me.chkConta_NaoPermitir_Fechamento_F4.Size = New System.Drawing.Size(320, 19)
        Me.chkConta_NaoPermitir_Fechamento_F4.TabIndex = 5
        Me.chkConta_NaoPermitir_Fechamento_F4.ToolTip = "Desabilita a função de fechamento de conta no caixa."
        '
        'chkConta_Exibir_Msg_Troco
        '
        Me.chkConta_Exibir_Msg_Troco.EditValue = True
        Me.chkConta_Exibir_Msg_Troco.Location = New System.Drawing.Point(416, 27)
        Me.chkConta_Exibir_Msg_Troco.Name = "chkConta_Exibir_Msg_Troco"
        Me.chkConta_Exibir_Msg_Troco.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Exibir_Msg_Troco.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Exibir_Msg_Troco.Properties.Caption = "Exibir Mensagem de Troco"
        Me.chkConta_Exibir_Msg_Troco.Size = New System.Drawing.Size(184, 19)
        Me.chkConta_Exibir_Msg_Troco.TabIndex = 17
        Me.chkConta_Exibir_Msg_Troco.ToolTip = "Exibe mensagem de troco na tela de pagamento."
        '
        'chkConta_Imprimir_Tempo_Permanencia
        '
        Me.chkConta_Imprimir_Tempo_Permanencia.EditValue = True
        Me.chkConta_Imprimir_Tempo_Permanencia.Location = New System.Drawing.Point(24, 289)
        Me.chkConta_Imprimir_Tempo_Permanencia.Name = "chkConta_Imprimir_Tempo_Permanencia"
        Me.chkConta_Imprimir_Tempo_Permanencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Tempo_Permanencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Tempo_Permanencia.Properties.Caption = "Imprimir Tempo de Permanência"
        Me.chkConta_Imprimir_Tempo_Permanencia.Size = New System.Drawing.Size(224, 19)
        Me.chkConta_Imprimir_Tempo_Permanencia.TabIndex = 12
        Me.chkConta_Imprimir_Tempo_Permanencia.ToolTip = "Exibe no impresso de conferência o tempo de permanência do cliente."
        '
        'chkConta_Pedir_Dados_Cheque
        '
        Me.chkConta_Pedir_Dados_Cheque.Location = New System.Drawing.Point(24, 75)
        Me.chkConta_Pedir_Dados_Cheque.Name = "chkConta_Pedir_Dados_Cheque"
        Me.chkConta_Pedir_Dados_Cheque.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Pedir_Dados_Cheque.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Pedir_Dados_Cheque.Properties.Caption = "Pedir Dados do Cheque"
        Me.chkConta_Pedir_Dados_Cheque.Size = New System.Drawing.Size(160, 19)
        Me.chkConta_Pedir_Dados_Cheque.TabIndex = 3
        '
        'chkConta_Senha_Para_Fechar_F6
        '
        Me.chkConta_Senha_Para_Fechar_F6.EditValue = True
        Me.chkConta_Senha_Para_Fechar_F6.Location = New System.Drawing.Point(24, 313)
        Me.chkConta_Senha_Para_Fechar_F6.Name = "chkConta_Senha_Para_Fechar_F6"
        Me.chkConta_Senha_Para_Fechar_F6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Senha_Para_Fechar_F6.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Senha_Para_Fechar_F6.Properties.Caption = "Senha para Fechar Sem Serviço (F6)"
        Me.chkConta_Senha_Para_Fechar_F6.Size = New System.Drawing.Size(248, 19)
        Me.chkConta_Senha_Para_Fechar_F6.TabIndex = 13
        Me.chkConta_Senha_Para_Fechar_F6.ToolTip = "Solicita senha para fechamento de conta sem o valor de serviço."
        '
        'chkConta_Frase_Servico_NaoObrigatoria
        '
        Me.chkConta_Frase_Servico_NaoObrigatoria.EditValue = True
        Me.chkConta_Frase_Servico_NaoObrigatoria.Location = New System.Drawing.Point(416, 51)
        Me.chkConta_Frase_Servico_NaoObrigatoria.Name = "chkConta_Frase_Servico_NaoObrigatoria"
        Me.chkConta_Frase_Servico_NaoObrigatoria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Frase_Servico_NaoObrigatoria.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Frase_Servico_NaoObrigatoria.Properties.Caption = "Imprimir Frase de Serviço não Obrigatório"
        Me.chkConta_Frase_Servico_NaoObrigatoria.Size = New System.Drawing.Size(264, 19)
        Me.chkConta_Frase_Servico_NaoObrigatoria.TabIndex = 18
        Me.chkConta_Frase_Servico_NaoObrigatoria.ToolTip = "Exibe no impresso de conferência a frase de serviço não obrigatório."
        '
        'chkConta_Exibir_Todos_Atendentes_NaConta
        '
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Location = New System.Drawing.Point(24, 193)
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Name = "chkConta_Exibir_Todos_Atendentes_NaConta"
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Properties.Caption = "Exibir Todos os Atendentes na Conta"
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.Size = New System.Drawing.Size(232, 19)
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.TabIndex = 8
        Me.chkConta_Exibir_Todos_Atendentes_NaConta.ToolTip = "Exibe no impresso de conferência o nome de todos os atendentes que atenderam a mes" & _
                "a/cartão."
        '
        'chkConta_Fechar_Para_Operador
        '
        Me.chkConta_Fechar_Para_Operador.Location = New System.Drawing.Point(24, 169)
        Me.chkConta_Fechar_Para_Operador.Name = "chkConta_Fechar_Para_Operador"
        Me.chkConta_Fechar_Para_Operador.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Fechar_Para_Operador.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Fechar_Para_Operador.Properties.Caption = "Fechar Conta para Operador"
        Me.chkConta_Fechar_Para_Operador.Size = New System.Drawing.Size(224, 19)
        Me.chkConta_Fechar_Para_Operador.TabIndex = 7
        Me.chkConta_Fechar_Para_Operador.ToolTip = "Solicita o atendente no fechamento da conta."
        '
        'chkConta_Receber_Sem_Imprimir_Produtos
        '
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Location = New System.Drawing.Point(24, 27)
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Name = "chkConta_Receber_Sem_Imprimir_Produtos"
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Properties.Caption = "Permitir Receber sem Finalizar Pedido (Apenas Cartão)"
        Me.chkConta_Receber_Sem_Imprimir_Produtos.Size = New System.Drawing.Size(336, 19)
        Me.chkConta_Receber_Sem_Imprimir_Produtos.TabIndex = 1
        Me.chkConta_Receber_Sem_Imprimir_Produtos.ToolTip = "Permite receber um cartão sem finalizar (imprimir) os pedidos."
        '
        'chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao
        '
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Enabled = False
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Location = New System.Drawing.Point(24, 51)
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Name = "chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao"
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties.Caption = "Perguntar se Deseja Imprimir os Produtos no Ponto de Produção"
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Size = New System.Drawing.Size(336, 19)
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.TabIndex = 999
        Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.ToolTip = "Perguntar se Deseja Imprimir os Produtos no Ponto de Produção"
        '
        'chkConta_Receber_Sem_Impressao_DeConferencia
        '
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Location = New System.Drawing.Point(24, 99)
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Name = "chkConta_Receber_Sem_Impressao_DeConferencia"
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Properties.Caption = "Permitir Receber sem Impressão de Conferência"
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.Size = New System.Drawing.Size(328, 19)
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.TabIndex = 2
        Me.chkConta_Receber_Sem_Impressao_DeConferencia.ToolTip = "Permite receber um cartão sem impressão de conferência."
        '
        'chkConta_Imprimir_Produtos_Preco_Zero
        '
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Location = New System.Drawing.Point(24, 456)
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Name = "chkConta_Imprimir_Produtos_Preco_Zero"
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Properties.Caption = "Imprimir Produtos com Preço Zero"
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Size = New System.Drawing.Size(248, 19)
        Me.chkConta_Imprimir_Produtos_Preco_Zero.TabIndex = 4
        Me.chkConta_Imprimir_Produtos_Preco_Zero.ToolTip = "Imprime na conferência os produtos de valor zero."
        Me.chkConta_Imprimir_Produtos_Preco_Zero.Visible = False
        '
        'chkConta_Exibir_Fracoes_Conta
        '
        Me.chkConta_Exibir_Fracoes_Conta.Location = New System.Drawing.Point(416, 99)
        Me.chkConta_Exibir_Fracoes_Conta.Name = "chkConta_Exibir_Fracoes_Conta"
        Me.chkConta_Exibir_Fracoes_Conta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Exibir_Fracoes_Conta.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Exibir_Fracoes_Conta.Properties.Caption = "Exibir Frações (1/2, 1/3, 1/4) na Conta"
        Me.chkConta_Exibir_Fracoes_Conta.Size = New System.Drawing.Size(265, 19)
        Me.chkConta_Exibir_Fracoes_Conta.TabIndex = 19
        Me.chkConta_Exibir_Fracoes_Conta.ToolTip = "Exibe no impresso de conferência (1/2, 1/3, 1/4) ao invés de (0.5, 0.33, 0.25)  pa" & _
                "ra os produtos fracionados."
        '
        'chkConta_Imprimir_Total_Pessoa
        '
        Me.chkConta_Imprimir_Total_Pessoa.EditValue = True
        Me.chkConta_Imprimir_Total_Pessoa.Location = New System.Drawing.Point(416, 192)
        Me.chkConta_Imprimir_Total_Pessoa.Name = "chkConta_Imprimir_Total_Pessoa"
        Me.chkConta_Imprimir_Total_Pessoa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConta_Imprimir_Total_Pessoa.Properties.Appearance.Options.UseForeColor = True
        Me.chkConta_Imprimir_Total_Pessoa.Properties.Caption = "Total por Pessoa"
        Me.chkConta_Imprimir_Total_Pessoa.Size = New System.Drawing.Size(128, 19)
        Me.chkConta_Imprimir_Total_Pessoa.TabIndex = 20
        Me.chkConta_Imprimir_Total_Pessoa.ToolTip = "Exibe no impresso de conferência o valor total por pessoa."
        '
        'lblContaMaximoRepique
        '
        Me.lblContaMaximoRepique.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaMaximoRepique.ForeColor = System.Drawing.Color.Navy
        Me.lblContaMaximoRepique.Location = New System.Drawing.Point(416, 240)
        Me.lblContaMaximoRepique.Name = "lblContaMaximoRepique"
        Me.lblContaMaximoRepique.Size = New System.Drawing.Size(250, 20)
        Me.lblContaMaximoRepique.TabIndex = 340
        Me.lblContaMaximoRepique.Text = "Máximo Valor Repique (0 = Sem Limite):"
        Me.lblContaMaximoRepique.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Fechamento_Caixa
        '
        Me.TabPage_Config_Fechamento_Caixa.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Fechamento_Caixa.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Fechamento_Caixa.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Fechamento_Caixa.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Fechamento_Caixa.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Fechamento_Caixa.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Fechamento_Caixa.Controls.Add(Me.StiGroupBox7)
        Me.TabPage_Config_Fechamento_Caixa.Name = "TabPage_Config_Fechamento_Caixa"
        Me.TabPage_Config_Fechamento_Caixa.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Fechamento_Caixa.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Fechamento_Caixa.Text = "Fec&hamento de Caixa"
        '
        'StiGroupBox7
        '
        Me.StiGroupBox7.Controls.Add(Me.PnFechamentoFranquia)
        Me.StiGroupBox7.Controls.Add(Me.StiGroupBox24)
        Me.StiGroupBox7.Controls.Add(Me.chkCaixa_Arquivo)
        Me.StiGroupBox7.Controls.Add(Me.PnArquivo)
        Me.StiGroupBox7.Controls.Add(Me.PnFitaCaixa)
        Me.StiGroupBox7.Controls.Add(Me.chkCaixa_Nao_Visualizar_Fechamento)
        Me.StiGroupBox7.Controls.Add(Me.chkCaixa_Fechamento_Arquivo)
        Me.StiGroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox7.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox7.Name = "StiGroupBox7"
        Me.StiGroupBox7.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox7.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox7.TabIndex = 0
        Me.StiGroupBox7.TabStop = False
        '
        'PnFechamentoFranquia
        '
        Me.PnFechamentoFranquia.Controls.Add(Me.cbFechamentoCaixaDia)
        Me.PnFechamentoFranquia.Controls.Add(Me.txtCaixa_N_Maxima_Pendencia)
        Me.PnFechamentoFranquia.Controls.Add(Me.rbFechamentoCaixaMaximo)
        Me.PnFechamentoFranquia.Controls.Add(Me.rbTravamentoCaixaMensal)
        Me.PnFechamentoFranquia.Controls.Add(Me.rbTravamentoCaixaNumero)
        Me.PnFechamentoFranquia.Controls.Add(Me.chkCaixa_Controle_Envio_Fechamento_Franquia)
        Me.PnFechamentoFranquia.Controls.Add(Me.txtCaixa_N_Fechamentos_Pendentes_Permitidos)
        Me.PnFechamentoFranquia.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnFechamentoFranquia.Location = New System.Drawing.Point(392, 282)
        Me.PnFechamentoFranquia.Name = "PnFechamentoFranquia"
        Me.PnFechamentoFranquia.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnFechamentoFranquia.Size = New System.Drawing.Size(352, 114)
        Me.PnFechamentoFranquia.TabIndex = 6
        Me.PnFechamentoFranquia.Text = "Franquia"
        '
        'cbFechamentoCaixaDia
        '
        Me.cbFechamentoCaixaDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFechamentoCaixaDia.Enabled = False
        Me.cbFechamentoCaixaDia.ForeColor = System.Drawing.Color.Navy
        Me.cbFechamentoCaixaDia.Location = New System.Drawing.Point(301, 60)
        Me.cbFechamentoCaixaDia.Name = "cbFechamentoCaixaDia"
        Me.cbFechamentoCaixaDia.Size = New System.Drawing.Size(42, 22)
        Me.cbFechamentoCaixaDia.TabIndex = 343
        '
        'txtCaixa_N_Maxima_Pendencia
        '
        Me.txtCaixa_N_Maxima_Pendencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa_N_Maxima_Pendencia.BackColor = System.Drawing.Color.White
        Me.txtCaixa_N_Maxima_Pendencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCaixa_N_Maxima_Pendencia.Enabled = False
        Me.txtCaixa_N_Maxima_Pendencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa_N_Maxima_Pendencia.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCaixa_N_Maxima_Pendencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa_N_Maxima_Pendencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa_N_Maxima_Pendencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.ApenasNumeros
        Me.txtCaixa_N_Maxima_Pendencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCaixa_N_Maxima_Pendencia.Location = New System.Drawing.Point(301, 85)
    End Sub

End Class
