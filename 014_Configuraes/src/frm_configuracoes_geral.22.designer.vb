Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'NÃO o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Geral))
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto)
        Me.StiGroupBox6.Controls.Add(Me.StiGroupBox11)
        Me.StiGroupBox6.Controls.Add(Me.gbPontoImpressao)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Usar_Busca_Cliente_Loja)
        Me.StiGroupBox6.Controls.Add(Me.PnNaoUsarTelas)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Exibir_Mensagem_Assinada_Bloqueada)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos)
        Me.StiGroupBox6.Controls.Add(Me.chkControle_Ticket_Medio_Na_Tela)
        Me.StiGroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox6.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox6.Name = "StiGroupBox6"
        Me.StiGroupBox6.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox6.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox6.TabIndex = 0
        Me.StiGroupBox6.TabStop = False
        '
        'chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal
        '
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Location = New System.Drawing.Point(24, 377)
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Name = "chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal"
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Properties.Appearance.Options.UseForeColor = True
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Properties.Caption = "Imprimir Bandeira Cartão no Pagamento do Cupom Fiscal"
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Size = New System.Drawing.Size(320, 19)
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.TabIndex = 38
        Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Receber_Com_Enter_telas_Touch
        '
        Me.chkControle_Receber_Com_Enter_telas_Touch.Location = New System.Drawing.Point(430, 238)
        Me.chkControle_Receber_Com_Enter_telas_Touch.Name = "chkControle_Receber_Com_Enter_telas_Touch"
        Me.chkControle_Receber_Com_Enter_telas_Touch.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Receber_Com_Enter_telas_Touch.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Receber_Com_Enter_telas_Touch.Properties.Caption = "Receber ao pressionar Enter nas telas Touch"
        Me.chkControle_Receber_Com_Enter_telas_Touch.Size = New System.Drawing.Size(330, 19)
        Me.chkControle_Receber_Com_Enter_telas_Touch.TabIndex = 37
        Me.chkControle_Receber_Com_Enter_telas_Touch.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter
        '
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Location = New System.Drawing.Point(430, 214)
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Name = "chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter"
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Properties.Caption = "Adicionar Cliente Assinada com a Tecla Enter"
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Size = New System.Drawing.Size(330, 19)
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.TabIndex = 36
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.ToolTip = "Ao informar o critério de busca para cliente assinada e pressionar ""Enter"", inclu" & _
    "ir automaticamente a forma de pagamento, sem a necessidade de clicar no botão ""O" & _
    "k"" ou pressionar ""Enter"" duas vezes."
        Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada
        '
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Location = New System.Drawing.Point(430, 191)
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Name = "chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada"
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Properties.Caption = "Usar Teclado Virtual Para Buscar Cliente Assinada"
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Size = New System.Drawing.Size(330, 19)
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.TabIndex = 35
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.ToolTip = "Com a opção marcada, exibe o teclado virtual para informar o cliente para conta a" & _
    "ssinada."
        Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox48
        '
        Me.StiGroupBox48.Controls.Add(Me.chkEntradaMercadoriaValidarNFeOnline)
        Me.StiGroupBox48.Controls.Add(Me.chkEntradaMercadoriaBaixarXMLNFe)
        Me.StiGroupBox48.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox48.Location = New System.Drawing.Point(432, 262)
        Me.StiGroupBox48.Name = "StiGroupBox48"
        Me.StiGroupBox48.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox48.Size = New System.Drawing.Size(328, 66)
        Me.StiGroupBox48.TabIndex = 30
        Me.StiGroupBox48.TabStop = False
        Me.StiGroupBox48.Text = "Entrada de Mercadoria"
        '
        'chkEntradaMercadoriaValidarNFeOnline
        '
        Me.chkEntradaMercadoriaValidarNFeOnline.Location = New System.Drawing.Point(9, 39)
        Me.chkEntradaMercadoriaValidarNFeOnline.Name = "chkEntradaMercadoriaValidarNFeOnline"
        Me.chkEntradaMercadoriaValidarNFeOnline.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntradaMercadoriaValidarNFeOnline.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntradaMercadoriaValidarNFeOnline.Properties.Caption = "Validar importação de NFe na entrada de mercadoria"
        Me.chkEntradaMercadoriaValidarNFeOnline.Size = New System.Drawing.Size(320, 19)
        Me.chkEntradaMercadoriaValidarNFeOnline.TabIndex = 8
        Me.chkEntradaMercadoriaValidarNFeOnline.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntradaMercadoriaBaixarXMLNFe
        '
        Me.chkEntradaMercadoriaBaixarXMLNFe.Location = New System.Drawing.Point(9, 18)
        Me.chkEntradaMercadoriaBaixarXMLNFe.Name = "chkEntradaMercadoriaBaixarXMLNFe"
        Me.chkEntradaMercadoriaBaixarXMLNFe.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntradaMercadoriaBaixarXMLNFe.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntradaMercadoriaBaixarXMLNFe.Properties.Caption = "Baixar XML de NFe na entrada de mercadoria"
        Me.chkEntradaMercadoriaBaixarXMLNFe.Size = New System.Drawing.Size(240, 19)
        Me.chkEntradaMercadoriaBaixarXMLNFe.TabIndex = 7
        Me.chkEntradaMercadoriaBaixarXMLNFe.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox9
        '
        Me.StiGroupBox9.Controls.Add(Me.chkBaixarDespedicioFechamentoCaixa)
        Me.StiGroupBox9.Controls.Add(Me.chkLancarDespedicioCancelamentoItem)
        Me.StiGroupBox9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox9.Location = New System.Drawing.Point(432, 334)
        Me.StiGroupBox9.Name = "StiGroupBox9"
        Me.StiGroupBox9.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox9.Size = New System.Drawing.Size(328, 66)
        Me.StiGroupBox9.TabIndex = 30
        Me.StiGroupBox9.TabStop = False
        Me.StiGroupBox9.Text = "Lançamento Desperdício PDV"
        '
        'chkBaixarDespedicioFechamentoCaixa
        '
        Me.chkBaixarDespedicioFechamentoCaixa.Enabled = False
        Me.chkBaixarDespedicioFechamentoCaixa.Location = New System.Drawing.Point(9, 39)
        Me.chkBaixarDespedicioFechamentoCaixa.Name = "chkBaixarDespedicioFechamentoCaixa"
        Me.chkBaixarDespedicioFechamentoCaixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBaixarDespedicioFechamentoCaixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBaixarDespedicioFechamentoCaixa.Properties.Caption = "Baixar automaticamente desperdício no fechamento de caixa"
        Me.chkBaixarDespedicioFechamentoCaixa.Size = New System.Drawing.Size(320, 19)
        Me.chkBaixarDespedicioFechamentoCaixa.TabIndex = 8
        Me.chkBaixarDespedicioFechamentoCaixa.ToolTip = "Baixar automaticamente desperdício no fechamento de caixa"
        Me.chkBaixarDespedicioFechamentoCaixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkLancarDespedicioCancelamentoItem
        '
        Me.chkLancarDespedicioCancelamentoItem.Location = New System.Drawing.Point(9, 18)
        Me.chkLancarDespedicioCancelamentoItem.Name = "chkLancarDespedicioCancelamentoItem"
        Me.chkLancarDespedicioCancelamentoItem.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkLancarDespedicioCancelamentoItem.Properties.Appearance.Options.UseForeColor = True
        Me.chkLancarDespedicioCancelamentoItem.Properties.Caption = "Lançar desperdício no cancelamento do item"
        Me.chkLancarDespedicioCancelamentoItem.Size = New System.Drawing.Size(240, 19)
        Me.chkLancarDespedicioCancelamentoItem.TabIndex = 7
        Me.chkLancarDespedicioCancelamentoItem.ToolTip = "Lançar desperdício no cancelamento do item"
        Me.chkLancarDespedicioCancelamentoItem.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbSolicitacao)
        Me.GroupBox4.Controls.Add(Me.rbECF)
        Me.GroupBox4.Controls.Add(Me.rbImpressora)
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(584, 89)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 96)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Impressão Cotação de Vendas"
        '
        'rbSolicitacao
        '
        Me.rbSolicitacao.ForeColor = System.Drawing.Color.Navy
        Me.rbSolicitacao.Location = New System.Drawing.Point(8, 72)
        Me.rbSolicitacao.Name = "rbSolicitacao"
        Me.rbSolicitacao.Size = New System.Drawing.Size(104, 24)
        Me.rbSolicitacao.TabIndex = 2
        Me.rbSolicitacao.Text = "Solicitar Tipo"
        '
        'rbECF
        '
        Me.rbECF.ForeColor = System.Drawing.Color.Navy
        Me.rbECF.Location = New System.Drawing.Point(8, 48)
        Me.rbECF.Name = "rbECF"
        Me.rbECF.Size = New System.Drawing.Size(104, 24)
        Me.rbECF.TabIndex = 1
        Me.rbECF.Text = "ECF"
        '
        'rbImpressora
        '
        Me.rbImpressora.ForeColor = System.Drawing.Color.Navy
        Me.rbImpressora.Location = New System.Drawing.Point(8, 24)
        Me.rbImpressora.Name = "rbImpressora"
        Me.rbImpressora.Size = New System.Drawing.Size(128, 24)
        Me.rbImpressora.TabIndex = 0
        Me.rbImpressora.Text = "Impressora Comum"
        '
        'chkControle_NFe_Reclassificacao_Caixa
        '
        Me.chkControle_NFe_Reclassificacao_Caixa.Location = New System.Drawing.Point(24, 256)
        Me.chkControle_NFe_Reclassificacao_Caixa.Name = "chkControle_NFe_Reclassificacao_Caixa"
        Me.chkControle_NFe_Reclassificacao_Caixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_NFe_Reclassificacao_Caixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_NFe_Reclassificacao_Caixa.Properties.Caption = "Emitir NFe à titulo de reclassificação de mercadoria na abertura de caixa"
        Me.chkControle_NFe_Reclassificacao_Caixa.Size = New System.Drawing.Size(370, 19)
        Me.chkControle_NFe_Reclassificacao_Caixa.TabIndex = 33
        Me.chkControle_NFe_Reclassificacao_Caixa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtControle_Antec_dias_PV
        '
        Me.txtControle_Antec_dias_PV.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtControle_Antec_dias_PV.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtControle_Antec_dias_PV.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtControle_Antec_dias_PV.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtControle_Antec_dias_PV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControle_Antec_dias_PV.ForeColor = System.Drawing.Color.Navy
        Me.txtControle_Antec_dias_PV.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico_Inteiro
        Me.txtControle_Antec_dias_PV.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fixado
        Me.txtControle_Antec_dias_PV.Location = New System.Drawing.Point(302, 314)
        Me.txtControle_Antec_dias_PV.MaxLength = 8
        Me.txtControle_Antec_dias_PV.MostrarMensagem = True
        Me.txtControle_Antec_dias_PV.Name = "txtControle_Antec_dias_PV"
        Me.txtControle_Antec_dias_PV.Size = New System.Drawing.Size(83, 20)
        Me.txtControle_Antec_dias_PV.TabIndex = 32
        Me.txtControle_Antec_dias_PV.Tag = "OBRIGATORIO"
        '
        'chkControle_Antec_dias_PV
        '
        Me.chkControle_Antec_dias_PV.Location = New System.Drawing.Point(24, 312)
        Me.chkControle_Antec_dias_PV.Name = "chkControle_Antec_dias_PV"
        Me.chkControle_Antec_dias_PV.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Antec_dias_PV.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Antec_dias_PV.Properties.Appearance.Options.UseTextOptions = True
        Me.chkControle_Antec_dias_PV.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkControle_Antec_dias_PV.Properties.AutoHeight = False
        Me.chkControle_Antec_dias_PV.Properties.Caption = "Antecipação em dias para faturamento do pedido de venda:"
        Me.chkControle_Antec_dias_PV.Size = New System.Drawing.Size(288, 38)
        Me.chkControle_Antec_dias_PV.TabIndex = 31
        Me.chkControle_Antec_dias_PV.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnBloqueioEstoque
        '
        Me.PnBloqueioEstoque.Controls.Add(Me.chkBloqueio_Vendas)
        Me.PnBloqueioEstoque.Controls.Add(Me.chkBloqueio_Pedido_Vendas)
        Me.PnBloqueioEstoque.Controls.Add(Me.chkBloqueio_Balcao)
        Me.PnBloqueioEstoque.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnBloqueioEstoque.Location = New System.Drawing.Point(432, 406)
        Me.PnBloqueioEstoque.Name = "PnBloqueioEstoque"
        Me.PnBloqueioEstoque.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnBloqueioEstoque.Size = New System.Drawing.Size(328, 76)
        Me.PnBloqueioEstoque.TabIndex = 29
        Me.PnBloqueioEstoque.TabStop = False
        Me.PnBloqueioEstoque.Text = "Bloqueio por Estoque On-Line"
        '
        'chkBloqueio_Vendas
        '
        Me.chkBloqueio_Vendas.Location = New System.Drawing.Point(8, 15)
        Me.chkBloqueio_Vendas.Name = "chkBloqueio_Vendas"
        Me.chkBloqueio_Vendas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueio_Vendas.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueio_Vendas.Properties.Caption = "Bloqueio de vendas"
        Me.chkBloqueio_Vendas.Size = New System.Drawing.Size(168, 19)
        Me.chkBloqueio_Vendas.TabIndex = 0
        Me.chkBloqueio_Vendas.ToolTip = "Bloqueio de vendas"
        Me.chkBloqueio_Vendas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBloqueio_Pedido_Vendas
        '
        Me.chkBloqueio_Pedido_Vendas.Location = New System.Drawing.Point(8, 32)
        Me.chkBloqueio_Pedido_Vendas.Name = "chkBloqueio_Pedido_Vendas"
        Me.chkBloqueio_Pedido_Vendas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueio_Pedido_Vendas.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueio_Pedido_Vendas.Properties.Caption = "Bloqueio de Pedido de Vendas"
        Me.chkBloqueio_Pedido_Vendas.Size = New System.Drawing.Size(200, 19)
        Me.chkBloqueio_Pedido_Vendas.TabIndex = 1
        Me.chkBloqueio_Pedido_Vendas.ToolTip = "Bloqueio de Pedido de Vendas"
        Me.chkBloqueio_Pedido_Vendas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBloqueio_Balcao
        '
        Me.chkBloqueio_Balcao.Location = New System.Drawing.Point(8, 50)
        Me.chkBloqueio_Balcao.Name = "chkBloqueio_Balcao"
        Me.chkBloqueio_Balcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueio_Balcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueio_Balcao.Properties.Caption = "Bloqueio de Balcão"
        Me.chkBloqueio_Balcao.Size = New System.Drawing.Size(240, 19)
        Me.chkBloqueio_Balcao.TabIndex = 2
        Me.chkBloqueio_Balcao.ToolTip = "Bloqueio de Balcão"
        Me.chkBloqueio_Balcao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkRegiaoObrigatoria
        '
        Me.chkRegiaoObrigatoria.Location = New System.Drawing.Point(24, 352)
        Me.chkRegiaoObrigatoria.Name = "chkRegiaoObrigatoria"
        Me.chkRegiaoObrigatoria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkRegiaoObrigatoria.Properties.Appearance.Options.UseForeColor = True
        Me.chkRegiaoObrigatoria.Properties.Caption = "Região Obrigatória no Cadastro de Clientes"
        Me.chkRegiaoObrigatoria.Size = New System.Drawing.Size(320, 19)
        Me.chkRegiaoObrigatoria.TabIndex = 27
        Me.chkRegiaoObrigatoria.ToolTip = "Torna obrigatório a escolha de uma região ao cadastrar clientes."
        Me.chkRegiaoObrigatoria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox30
        '
        Me.StiGroupBox30.Controls.Add(Me.chkGeraBlocoHFev)
        Me.StiGroupBox30.Controls.Add(Me.chkGeraBlocoHMensal)
        Me.StiGroupBox30.Controls.Add(Me.txtHoraInicioInventarioSPED)
        Me.StiGroupBox30.Controls.Add(Me.Label80)
        Me.StiGroupBox30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox30.Location = New System.Drawing.Point(26, 406)
        Me.StiGroupBox30.Name = "StiGroupBox30"
        Me.StiGroupBox30.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox30.Size = New System.Drawing.Size(368, 76)
        Me.StiGroupBox30.TabIndex = 28
        Me.StiGroupBox30.TabStop = False
        Me.StiGroupBox30.Text = "Inventário SPED (Bloco H)"
        '
        'chkGeraBlocoHFev
        '
        Me.chkGeraBlocoHFev.EditValue = True
        Me.chkGeraBlocoHFev.Location = New System.Drawing.Point(199, 48)
        Me.chkGeraBlocoHFev.Name = "chkGeraBlocoHFev"
        Me.chkGeraBlocoHFev.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGeraBlocoHFev.Properties.Appearance.Options.UseForeColor = True
        Me.chkGeraBlocoHFev.Properties.Caption = "Gerar bloco H em Fevereiro"
        Me.chkGeraBlocoHFev.Size = New System.Drawing.Size(160, 19)
        Me.chkGeraBlocoHFev.TabIndex = 246
        Me.chkGeraBlocoHFev.ToolTip = "Gera o bloco H do SPED somente em fevereiro com dados de 31 de dezembro do exercí" & _
    "cio anterior."
        Me.chkGeraBlocoHFev.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkGeraBlocoHMensal
        '
        Me.chkGeraBlocoHMensal.Location = New System.Drawing.Point(8, 48)
        Me.chkGeraBlocoHMensal.Name = "chkGeraBlocoHMensal"
        Me.chkGeraBlocoHMensal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGeraBlocoHMensal.Properties.Appearance.Options.UseForeColor = True
        Me.chkGeraBlocoHMensal.Properties.Caption = "Gerar bloco H Mensalmente"
        Me.chkGeraBlocoHMensal.Size = New System.Drawing.Size(152, 19)
        Me.chkGeraBlocoHMensal.TabIndex = 245
        Me.chkGeraBlocoHMensal.ToolTip = "Gera o bloco H do SPED com os dados do dia 31 do mês de geração do arquivo."
        Me.chkGeraBlocoHMensal.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtHoraInicioInventarioSPED
        '
        Me.txtHoraInicioInventarioSPED.EditValue = New Date(2005, 7, 26, 8, 0, 0, 0)
        Me.txtHoraInicioInventarioSPED.EnterMoveNextControl = True
        Me.txtHoraInicioInventarioSPED.Location = New System.Drawing.Point(48, 24)
        Me.txtHoraInicioInventarioSPED.Name = "txtHoraInicioInventarioSPED"
        Me.txtHoraInicioInventarioSPED.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtHoraInicioInventarioSPED.Properties.Appearance.Options.UseForeColor = True
        Me.txtHoraInicioInventarioSPED.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtHoraInicioInventarioSPED.Size = New System.Drawing.Size(71, 20)
        Me.txtHoraInicioInventarioSPED.TabIndex = 1
        Me.txtHoraInicioInventarioSPED.ToolTip = "Horário da geração do inventário (posição de estoque) automática."
        Me.txtHoraInicioInventarioSPED.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Navy
        Me.Label80.Location = New System.Drawing.Point(8, 24)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(104, 20)
        Me.Label80.TabIndex = 244
        Me.Label80.Text = "Inicio"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtControle_Valor_Sangria
        '
        Me.txtControle_Valor_Sangria.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtControle_Valor_Sangria.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtControle_Valor_Sangria.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtControle_Valor_Sangria.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtControle_Valor_Sangria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControle_Valor_Sangria.ForeColor = System.Drawing.Color.Navy
        Me.txtControle_Valor_Sangria.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtControle_Valor_Sangria.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Editando
        Me.txtControle_Valor_Sangria.Location = New System.Drawing.Point(302, 282)
        Me.txtControle_Valor_Sangria.MaxLength = 8
        Me.txtControle_Valor_Sangria.MostrarMensagem = True
        Me.txtControle_Valor_Sangria.Name = "txtControle_Valor_Sangria"
        Me.txtControle_Valor_Sangria.Size = New System.Drawing.Size(83, 20)
        Me.txtControle_Valor_Sangria.TabIndex = 26
        Me.txtControle_Valor_Sangria.Tag = "OBRIGATORIO"
        Me.txtControle_Valor_Sangria.Text = "0,00"
        '
        'chkControle_Solicitar_Sangria
        '
        Me.chkControle_Solicitar_Sangria.Location = New System.Drawing.Point(24, 281)
        Me.chkControle_Solicitar_Sangria.Name = "chkControle_Solicitar_Sangria"
        Me.chkControle_Solicitar_Sangria.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Solicitar_Sangria.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Solicitar_Sangria.Properties.Appearance.Options.UseTextOptions = True
        Me.chkControle_Solicitar_Sangria.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkControle_Solicitar_Sangria.Properties.Caption = "Valor Máximo de Recebimento em Dinheiro no Caixa (Retirada de Caixa) R$:"
        Me.chkControle_Solicitar_Sangria.Size = New System.Drawing.Size(288, 31)
        Me.chkControle_Solicitar_Sangria.TabIndex = 25
        Me.chkControle_Solicitar_Sangria.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Contabilizar_Ticket_Medio_Produto
        '
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Location = New System.Drawing.Point(24, 206)
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Name = "chkControle_Contabilizar_Ticket_Medio_Produto"
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Properties.Caption = "Contabilizar ticket médio por produto"
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.Size = New System.Drawing.Size(216, 19)
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.TabIndex = 6
        Me.chkControle_Contabilizar_Ticket_Medio_Produto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Senha_Teclado_Virtual
        '
        Me.chkControle_Senha_Teclado_Virtual.Location = New System.Drawing.Point(24, 181)
        Me.chkControle_Senha_Teclado_Virtual.Name = "chkControle_Senha_Teclado_Virtual"
        Me.chkControle_Senha_Teclado_Virtual.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Senha_Teclado_Virtual.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Senha_Teclado_Virtual.Properties.Caption = "Usar digitação de senha no teclado virtual"
        Me.chkControle_Senha_Teclado_Virtual.Size = New System.Drawing.Size(264, 19)
        Me.chkControle_Senha_Teclado_Virtual.TabIndex = 5
        Me.chkControle_Senha_Teclado_Virtual.ToolTip = "Muda o teclado de digitação de senha para um modelo mais seguro."
        Me.chkControle_Senha_Teclado_Virtual.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto
        '
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Location = New System.Drawing.Point(24, 156)
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Name = "chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto"
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Properties.Caption = "Permitir alterar preço de compra de produto composto"
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Size = New System.Drawing.Size(320, 19)
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.TabIndex = 4
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.ToolTip = resources.GetString("chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.ToolTip")
        Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox11
        '
        Me.StiGroupBox11.Controls.Add(Me.chkControle_Copia_Clientes_Local)
        Me.StiGroupBox11.Controls.Add(Me.chkControle_Copia_Dados_Local)
        Me.StiGroupBox11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox11.Location = New System.Drawing.Point(584, 3)
        Me.StiGroupBox11.Name = "StiGroupBox11"
        Me.StiGroupBox11.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox11.Size = New System.Drawing.Size(176, 80)
        Me.StiGroupBox11.TabIndex = 8
        Me.StiGroupBox11.TabStop = False
        Me.StiGroupBox11.Text = "Cópia de Dados"
        '
        'chkControle_Copia_Clientes_Local
        '
        Me.chkControle_Copia_Clientes_Local.Location = New System.Drawing.Point(8, 48)
        Me.chkControle_Copia_Clientes_Local.Name = "chkControle_Copia_Clientes_Local"
        Me.chkControle_Copia_Clientes_Local.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Copia_Clientes_Local.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Copia_Clientes_Local.Properties.Caption = "Copiar Clientes"
        Me.chkControle_Copia_Clientes_Local.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Copia_Clientes_Local.TabIndex = 1
        Me.chkControle_Copia_Clientes_Local.ToolTip = "Quando habilitado, copia também os clientes do servidor para a máquina local."
        Me.chkControle_Copia_Clientes_Local.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Copia_Dados_Local
        '
        Me.chkControle_Copia_Dados_Local.EditValue = True
        Me.chkControle_Copia_Dados_Local.Location = New System.Drawing.Point(8, 24)
        Me.chkControle_Copia_Dados_Local.Name = "chkControle_Copia_Dados_Local"
        Me.chkControle_Copia_Dados_Local.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Copia_Dados_Local.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Copia_Dados_Local.Properties.Caption = "Copiar Dados Local"
        Me.chkControle_Copia_Dados_Local.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Copia_Dados_Local.TabIndex = 0
        Me.chkControle_Copia_Dados_Local.ToolTip = "Copia os dados do servidor na maquina local."
        Me.chkControle_Copia_Dados_Local.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'gbPontoImpressao
        '
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_5)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_6)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_7)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_8)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_9)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_10)
        Me.gbPontoImpressao.Controls.Add(Me.chkControle_Usar_Copa_4)
        Me.gbPontoImpressao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbPontoImpressao.Location = New System.Drawing.Point(432, 3)
        Me.gbPontoImpressao.Name = "gbPontoImpressao"
        Me.gbPontoImpressao.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbPontoImpressao.Size = New System.Drawing.Size(136, 182)
        Me.gbPontoImpressao.TabIndex = 7
        Me.gbPontoImpressao.TabStop = False
        Me.gbPontoImpressao.Text = "Impresso"
        '
        'chkControle_Usar_Copa_5
        '
        Me.chkControle_Usar_Copa_5.Location = New System.Drawing.Point(8, 40)
        Me.chkControle_Usar_Copa_5.Name = "chkControle_Usar_Copa_5"
        Me.chkControle_Usar_Copa_5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_5.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_5.Properties.Caption = "Usar Copa 5"
        Me.chkControle_Usar_Copa_5.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_5.TabIndex = 1
        Me.chkControle_Usar_Copa_5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_6
        '
        Me.chkControle_Usar_Copa_6.Location = New System.Drawing.Point(8, 64)
        Me.chkControle_Usar_Copa_6.Name = "chkControle_Usar_Copa_6"
        Me.chkControle_Usar_Copa_6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_6.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_6.Properties.Caption = "Usar Copa 6"
        Me.chkControle_Usar_Copa_6.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_6.TabIndex = 2
        Me.chkControle_Usar_Copa_6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_7
        '
        Me.chkControle_Usar_Copa_7.Location = New System.Drawing.Point(8, 88)
        Me.chkControle_Usar_Copa_7.Name = "chkControle_Usar_Copa_7"
        Me.chkControle_Usar_Copa_7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_7.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_7.Properties.Caption = "Usar Copa 7"
        Me.chkControle_Usar_Copa_7.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_7.TabIndex = 3
        Me.chkControle_Usar_Copa_7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_8
        '
        Me.chkControle_Usar_Copa_8.Location = New System.Drawing.Point(8, 111)
        Me.chkControle_Usar_Copa_8.Name = "chkControle_Usar_Copa_8"
        Me.chkControle_Usar_Copa_8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_8.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_8.Properties.Caption = "Usar Copa 8"
        Me.chkControle_Usar_Copa_8.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_8.TabIndex = 4
        Me.chkControle_Usar_Copa_8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_9
        '
        Me.chkControle_Usar_Copa_9.Location = New System.Drawing.Point(8, 135)
        Me.chkControle_Usar_Copa_9.Name = "chkControle_Usar_Copa_9"
        Me.chkControle_Usar_Copa_9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_9.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_9.Properties.Caption = "Usar Copa 9"
        Me.chkControle_Usar_Copa_9.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_9.TabIndex = 5
        Me.chkControle_Usar_Copa_9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_10
        '
        Me.chkControle_Usar_Copa_10.Location = New System.Drawing.Point(8, 159)
        Me.chkControle_Usar_Copa_10.Name = "chkControle_Usar_Copa_10"
        Me.chkControle_Usar_Copa_10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_10.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_10.Properties.Caption = "Usar Copa 10"
        Me.chkControle_Usar_Copa_10.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_10.TabIndex = 6
        Me.chkControle_Usar_Copa_10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Copa_4
        '
        Me.chkControle_Usar_Copa_4.Location = New System.Drawing.Point(8, 17)
        Me.chkControle_Usar_Copa_4.Name = "chkControle_Usar_Copa_4"
        Me.chkControle_Usar_Copa_4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Copa_4.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Copa_4.Properties.Caption = "Usar Copa 4"
        Me.chkControle_Usar_Copa_4.Size = New System.Drawing.Size(112, 19)
        Me.chkControle_Usar_Copa_4.TabIndex = 0
        Me.chkControle_Usar_Copa_4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkControle_Usar_Busca_Cliente_Loja
        '
        Me.chkControle_Usar_Busca_Cliente_Loja.Location = New System.Drawing.Point(24, 106)
        Me.chkControle_Usar_Busca_Cliente_Loja.Name = "chkControle_Usar_Busca_Cliente_Loja"
        Me.chkControle_Usar_Busca_Cliente_Loja.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkControle_Usar_Busca_Cliente_Loja.Properties.Appearance.Options.UseForeColor = True
        Me.chkControle_Usar_Busca_Cliente_Loja.Properties.Caption = "Usar Busca de Cliente por Loja"
        Me.chkControle_Usar_Busca_Cliente_Loja.Size = New System.Drawing.Size(232, 19)
        Me.chkControle_Usar_Busca_Cliente_Loja.TabIndex = 3
        Me.chkControle_Usar_Busca_Cliente_Loja.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PnNaoUsarTelas
        '
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_Orcamento)
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_PedidoVenda)
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_Mesas)
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_Cartao)
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_Balcao)
        Me.PnNaoUsarTelas.Controls.Add(Me.chkControle_Nao_Usar_Delivery)
        Me.PnNaoUsarTelas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnNaoUsarTelas.Location = New System.Drawing.Point(16, 3)
        Me.PnNaoUsarTelas.Name = "PnNaoUsarTelas"
        Me.PnNaoUsarTelas.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnNaoUsarTelas.Size = New System.Drawing.Size(376, 72)
        Me.PnNaoUsarTelas.TabIndex = 0
        Me.PnNaoUsarTelas.TabStop = False
        Me.PnNaoUsarTelas.Text = "Bloqueio de Tela"
        '
        'chkControle_Nao_Usar_Orcamento
        '
        Me.chkControle_Nao_Usar_Orcamento.Location = New System.Drawing.Point(96, 40)
    End Sub

End Class
