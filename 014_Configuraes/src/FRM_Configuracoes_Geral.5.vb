#Region "Option/Import"

Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ClassesDiversas
Imports ClassesSelleRioNet.Classes_Teclado_Touch
Imports Controles.Componentes_WebService.SellerioV1
Imports System.Drawing.Imaging
Imports GalreVia
Imports SegurancaSelleRio
Imports TorneVan
Imports Util.AdaptacaoClass

#End Region

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Labels.Designer"

#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtGeral_Fax.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Fax.BackColor = System.Drawing.Color.White
        Me.txtGeral_Fax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Fax.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Fax.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGeral_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Fax.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Fax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtGeral_Fax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGeral_Fax.Location = New System.Drawing.Point(152, 360)
        Me.txtGeral_Fax.MaxLength = 50
        Me.txtGeral_Fax.MostrarMensagem = True
        Me.txtGeral_Fax.Name = "txtGeral_Fax"
        Me.txtGeral_Fax.ReadOnly = True
        Me.txtGeral_Fax.Size = New System.Drawing.Size(112, 20)
        Me.txtGeral_Fax.TabIndex = 14
        '
        'txtGeral_Cidade
        '
        Me.txtGeral_Cidade.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Cidade.BackColor = System.Drawing.Color.White
        Me.txtGeral_Cidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Cidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Cidade.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGeral_Cidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Cidade.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Cidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtGeral_Cidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGeral_Cidade.Location = New System.Drawing.Point(152, 264)
        Me.txtGeral_Cidade.MaxLength = 100
        Me.txtGeral_Cidade.MostrarMensagem = True
        Me.txtGeral_Cidade.Name = "txtGeral_Cidade"
        Me.txtGeral_Cidade.ReadOnly = True
        Me.txtGeral_Cidade.Size = New System.Drawing.Size(168, 20)
        Me.txtGeral_Cidade.TabIndex = 8
        Me.txtGeral_Cidade.Tag = "OBRIGATORIO"
        '
        'txtGeral_DDD
        '
        Me.txtGeral_DDD.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_DDD.BackColor = System.Drawing.Color.White
        Me.txtGeral_DDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_DDD.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_DDD.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGeral_DDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_DDD.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_DDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtGeral_DDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGeral_DDD.Location = New System.Drawing.Point(152, 328)
        Me.txtGeral_DDD.MaxLength = 2
        Me.txtGeral_DDD.MostrarMensagem = True
        Me.txtGeral_DDD.Name = "txtGeral_DDD"
        Me.txtGeral_DDD.Size = New System.Drawing.Size(40, 20)
        Me.txtGeral_DDD.TabIndex = 12
        Me.txtGeral_DDD.Tag = "OBRIGATORIO"
        Me.txtGeral_DDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGeral_UF
        '
        Me.txtGeral_UF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_UF.BackColor = System.Drawing.Color.White
        Me.txtGeral_UF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_UF.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_UF.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGeral_UF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_UF.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_UF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtGeral_UF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGeral_UF.Location = New System.Drawing.Point(368, 264)
        Me.txtGeral_UF.MaxLength = 2
        Me.txtGeral_UF.MostrarMensagem = True
        Me.txtGeral_UF.Name = "txtGeral_UF"
        Me.txtGeral_UF.ReadOnly = True
        Me.txtGeral_UF.Size = New System.Drawing.Size(40, 20)
        Me.txtGeral_UF.TabIndex = 9
        Me.txtGeral_UF.Tag = "OBRIGATORIO"
        Me.txtGeral_UF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGeral_Telefone
        '
        Me.txtGeral_Telefone.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Telefone.BackColor = System.Drawing.Color.White
        Me.txtGeral_Telefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Telefone.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtGeral_Telefone.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtGeral_Telefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Telefone.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Telefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtGeral_Telefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGeral_Telefone.Location = New System.Drawing.Point(272, 328)
        Me.txtGeral_Telefone.MaxLength = 50
        Me.txtGeral_Telefone.MostrarMensagem = True
        Me.txtGeral_Telefone.Name = "txtGeral_Telefone"
        Me.txtGeral_Telefone.ReadOnly = True
        Me.txtGeral_Telefone.Size = New System.Drawing.Size(136, 20)
        Me.txtGeral_Telefone.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(60, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 20)
        Me.Label16.TabIndex = 304
        Me.Label16.Text = "Nº da Licença:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(208, 328)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 20)
        Me.Label24.TabIndex = 310
        Me.Label24.Text = "Telefone:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(116, 360)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 20)
        Me.Label28.TabIndex = 315
        Me.Label28.Text = "Fax:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(336, 264)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 20)
        Me.Label31.TabIndex = 318
        Me.Label31.Text = "UF:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(112, 328)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 20)
        Me.Label21.TabIndex = 309
        Me.Label21.Text = "DDD:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(83, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 306
        Me.Label1.Text = "Endereço:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage_Config_Vendas
        '
        Me.TabPage_Config_Vendas.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Vendas.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Vendas.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Vendas.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Vendas.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Vendas.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Vendas.Controls.Add(Me.StiGroupBox13)
        Me.TabPage_Config_Vendas.Name = "TabPage_Config_Vendas"
        Me.TabPage_Config_Vendas.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Vendas.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Vendas.Text = "&Vendas"
        '
        'StiGroupBox13
        '
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Impressao_Pendente)
        Me.StiGroupBox13.Controls.Add(Me.chkPedirSomenteCPF)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_RS_Obriga_ID_Consumidor)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Pedir_Dados_Consumidor_ECF)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Optar_Por_Repique)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Trazer_Itens_Como_Transferidos)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Pede_Senha_Atendente)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Nao_Carrega_Ultimo_Atendente)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Tecla_Atalho_Sem_Quantidade)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Checar_Importacao_Funcionario)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Procura_Observacao_Codigo)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Pedir_Senha_Transferencia_Item)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Imprimir_Comprovante_Transferencia_Item)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_CortesiaExclusivo)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Usar_Observacao_Por_Subgrupo)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Checar_Importacao_Clientes)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Checar_Importacao_Tabela_Precos)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Baixar_Estoque_OnLine)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Senha_Para_Cortesia)
        Me.StiGroupBox13.Controls.Add(Me.PnAssinadas)
        Me.StiGroupBox13.Controls.Add(Me.PnServico)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Enter_Para_Cardapio)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Codigo_Barras)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Pedir_Senha_Cancelamento)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Pedir_Atendente)
        Me.StiGroupBox13.Controls.Add(Me.txtVendas_Numeracao_Inicial_Mesa)
        Me.StiGroupBox13.Controls.Add(Me.txtVendas_Numeracao_Final_Mesa)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Controle_Tablita)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Ocultar_Detalhes_Mapa)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Cabecalho_Pedido)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Nao_Imprimir_ProdutosF3)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Bloquear_Enter_Mapa)
        Me.StiGroupBox13.Controls.Add(Me.chkVendas_Desconto_Padrao_Somente_Subtotal)
        Me.StiGroupBox13.Controls.Add(Me.Label34)
        Me.StiGroupBox13.Controls.Add(Me.Label36)
        Me.StiGroupBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox13.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox13.Name = "StiGroupBox13"
        Me.StiGroupBox13.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox13.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox13.TabIndex = 0
        Me.StiGroupBox13.TabStop = False
        '
        'chkVendas_Impressao_Pendente
        '
        Me.chkVendas_Impressao_Pendente.Location = New System.Drawing.Point(24, 197)
        Me.chkVendas_Impressao_Pendente.Name = "chkVendas_Impressao_Pendente"
        Me.chkVendas_Impressao_Pendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Impressao_Pendente.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Impressao_Pendente.Properties.Caption = "Impressão Pendente"
        Me.chkVendas_Impressao_Pendente.Size = New System.Drawing.Size(320, 19)
        Me.chkVendas_Impressao_Pendente.TabIndex = 336
        Me.chkVendas_Impressao_Pendente.ToolTip = "Perguntar antes de enviar para a produção."
        '
        'chkPedirSomenteCPF
        '
        Me.chkPedirSomenteCPF.Location = New System.Drawing.Point(408, 472)
        Me.chkPedirSomenteCPF.Name = "chkPedirSomenteCPF"
        Me.chkPedirSomenteCPF.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPedirSomenteCPF.Properties.Appearance.Options.UseForeColor = True
        Me.chkPedirSomenteCPF.Properties.Caption = "Pedir Somente CPF"
        Me.chkPedirSomenteCPF.Size = New System.Drawing.Size(128, 19)
        Me.chkPedirSomenteCPF.TabIndex = 335
        Me.chkPedirSomenteCPF.ToolTip = "Pedir apenas CPF do cliente na Venda em telas Touch"
        Me.chkPedirSomenteCPF.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkVendas_RS_Obriga_ID_Consumidor
        '
        Me.chkVendas_RS_Obriga_ID_Consumidor.Location = New System.Drawing.Point(409, 446)
        Me.chkVendas_RS_Obriga_ID_Consumidor.Name = "chkVendas_RS_Obriga_ID_Consumidor"
        Me.chkVendas_RS_Obriga_ID_Consumidor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_RS_Obriga_ID_Consumidor.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_RS_Obriga_ID_Consumidor.Properties.Caption = "Obrigatório CPF/CNPJ na venda em RS (Bematech/Daruma)"
        Me.chkVendas_RS_Obriga_ID_Consumidor.Size = New System.Drawing.Size(312, 19)
        Me.chkVendas_RS_Obriga_ID_Consumidor.TabIndex = 334
        Me.chkVendas_RS_Obriga_ID_Consumidor.ToolTip = "Torna obrigatório solicitar CPF/CNPJ para vendas acima de R$200,00 e após 01/01/2013 obrigatorio para qualquer valor"
        '
        'chkVendas_Pedir_Dados_Consumidor_ECF
        '
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Location = New System.Drawing.Point(24, 472)
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Name = "chkVendas_Pedir_Dados_Consumidor_ECF"
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Properties.Caption = "Pedir Dados do Consumidor no Pedido"
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.Size = New System.Drawing.Size(264, 19)
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.TabIndex = 333
        Me.chkVendas_Pedir_Dados_Consumidor_ECF.ToolTip = "Pedir Dados do Consumidor  no Pedido ECF, SAT e NFCe"
        '
        'chkVendas_Optar_Por_Repique
        '
        Me.chkVendas_Optar_Por_Repique.Location = New System.Drawing.Point(408, 421)
        Me.chkVendas_Optar_Por_Repique.Name = "chkVendas_Optar_Por_Repique"
        Me.chkVendas_Optar_Por_Repique.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Optar_Por_Repique.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Optar_Por_Repique.Properties.Caption = "Na Opção por Repique Focar no Botão ""Sim"""
        Me.chkVendas_Optar_Por_Repique.Size = New System.Drawing.Size(312, 19)
        Me.chkVendas_Optar_Por_Repique.TabIndex = 332
        '
        'chkVendas_Imprimir_Comprovante_Cancelamento_F9
        '
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.EditValue = True
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Location = New System.Drawing.Point(24, 446)
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Name = "chkVendas_Imprimir_Comprovante_Cancelamento_F9"
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Properties.Caption = "Imprimir Comprovante de Cancelamento (F9)"
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Size = New System.Drawing.Size(264, 19)
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.TabIndex = 15
        Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.ToolTip = "Imprime o Comprovante de cancelamento completo (F9) nas telas de Mesa/Cartão"
        '
        'chkVendas_Trazer_Itens_Como_Transferidos
        '
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Location = New System.Drawing.Point(408, 396)
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Name = "chkVendas_Trazer_Itens_Como_Transferidos"
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Properties.Caption = "Na Transferência Trazer Todos Itens Marcados"
        Me.chkVendas_Trazer_Itens_Como_Transferidos.Size = New System.Drawing.Size(256, 19)
        Me.chkVendas_Trazer_Itens_Como_Transferidos.TabIndex = 30
        Me.chkVendas_Trazer_Itens_Como_Transferidos.ToolTip = "Indica se na transferência total de uma mesa/cartão os itens devem ser carregados como padrão para transferência completa. "
        '
        'chkVendas_Pede_Senha_Atendente
        '
        Me.chkVendas_Pede_Senha_Atendente.Location = New System.Drawing.Point(408, 371)
        Me.chkVendas_Pede_Senha_Atendente.Name = "chkVendas_Pede_Senha_Atendente"
        Me.chkVendas_Pede_Senha_Atendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pede_Senha_Atendente.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pede_Senha_Atendente.Properties.Caption = "Pedir Senha do Atendente"
        Me.chkVendas_Pede_Senha_Atendente.Size = New System.Drawing.Size(192, 19)
        Me.chkVendas_Pede_Senha_Atendente.TabIndex = 29
        '
        'chkVendas_Nao_Carrega_Ultimo_Atendente
        '
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Location = New System.Drawing.Point(408, 346)
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Name = "chkVendas_Nao_Carrega_Ultimo_Atendente"
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Properties.Caption = "Não Carregar Último Atendente"
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Size = New System.Drawing.Size(232, 19)
        Me.chkVendas_Nao_Carrega_Ultimo_Atendente.TabIndex = 28
        '
        'chkVendas_Tecla_Atalho_Sem_Quantidade
        '
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Location = New System.Drawing.Point(408, 321)
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Name = "chkVendas_Tecla_Atalho_Sem_Quantidade"
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Properties.Caption = "Tecla de Atalho sem Quantidade"
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Size = New System.Drawing.Size(256, 19)
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.TabIndex = 27
        Me.chkVendas_Tecla_Atalho_Sem_Quantidade.ToolTip = "Com essa configuração ativada, ao pressionar a tecla de atalho de algum produto, joga a quantidade = 1, exceto para produtos pesáveis."
        '
        'chkVendas_Checar_Importacao_Funcionario
        '
        Me.chkVendas_Checar_Importacao_Funcionario.Location = New System.Drawing.Point(408, 221)
        Me.chkVendas_Checar_Importacao_Funcionario.Name = "chkVendas_Checar_Importacao_Funcionario"
        Me.chkVendas_Checar_Importacao_Funcionario.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Checar_Importacao_Funcionario.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Checar_Importacao_Funcionario.Properties.Caption = "Checar Importação de Cadastro de Funcionários"
        Me.chkVendas_Checar_Importacao_Funcionario.Size = New System.Drawing.Size(312, 19)
        Me.chkVendas_Checar_Importacao_Funcionario.TabIndex = 23
        Me.chkVendas_Checar_Importacao_Funcionario.ToolTip = "Se clicado, ao abrir o sistema checa automaticamente se existe disponível atualização de cadastro de clientes"
        '
        'chkVendas_Procura_Observacao_Codigo
        '
        Me.chkVendas_Procura_Observacao_Codigo.Location = New System.Drawing.Point(408, 296)
        Me.chkVendas_Procura_Observacao_Codigo.Name = "chkVendas_Procura_Observacao_Codigo"
        Me.chkVendas_Procura_Observacao_Codigo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Procura_Observacao_Codigo.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Procura_Observacao_Codigo.Properties.Caption = "Procurar Observação Pelo Código"
        Me.chkVendas_Procura_Observacao_Codigo.Size = New System.Drawing.Size(224, 19)
        Me.chkVendas_Procura_Observacao_Codigo.TabIndex = 26
        Me.chkVendas_Procura_Observacao_Codigo.ToolTip = "Com essa configuração ativada e possivel digitar uma observação pelo código da mesma."
        '
        'chkVendas_Pedir_Senha_Transferencia_Item
        '
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Location = New System.Drawing.Point(24, 421)
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Name = "chkVendas_Pedir_Senha_Transferencia_Item"
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Properties.Caption = "Pedir Senha para Transferência de Item"
        Me.chkVendas_Pedir_Senha_Transferencia_Item.Size = New System.Drawing.Size(272, 19)
        Me.chkVendas_Pedir_Senha_Transferencia_Item.TabIndex = 14
        '
        'chkVendas_Imprimir_Comprovante_Transferencia_Item
        '
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Location = New System.Drawing.Point(24, 396)
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Name = "chkVendas_Imprimir_Comprovante_Transferencia_Item"
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Properties.Caption = "Imprimir Comprovante de Transferência de Item"
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Size = New System.Drawing.Size(312, 19)
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.TabIndex = 13
        '
        'chkVendas_Imprimir_Comprovante_Transferencia_Mesa
        '
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Location = New System.Drawing.Point(24, 371)
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Name = "chkVendas_Imprimir_Comprovante_Transferencia_Mesa"
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Properties.Caption = "Imprimir Comprovante de Transferência de Mesa/Cartão"
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Size = New System.Drawing.Size(352, 19)
        Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.TabIndex = 12
        '
        'chkVendas_CortesiaExclusivo
        '
        Me.chkVendas_CortesiaExclusivo.Location = New System.Drawing.Point(408, 271)
        Me.chkVendas_CortesiaExclusivo.Name = "chkVendas_CortesiaExclusivo"
        Me.chkVendas_CortesiaExclusivo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_CortesiaExclusivo.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_CortesiaExclusivo.Properties.Caption = "Recebimento em Cortesia Apenas Valor Total"
        Me.chkVendas_CortesiaExclusivo.Size = New System.Drawing.Size(304, 19)
        Me.chkVendas_CortesiaExclusivo.TabIndex = 25
        Me.chkVendas_CortesiaExclusivo.ToolTip = "Aceita apenas pagamento da conta em cortesia do total, não aceitando outras formas de pagamento no mesmo recebimento."
        '
        'chkVendas_Usar_Observacao_Por_Subgrupo
        '
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Location = New System.Drawing.Point(408, 246)
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Name = "chkVendas_Usar_Observacao_Por_Subgrupo"
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Properties.Caption = "Usar Observações de Pedido por Subgrupo"
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.Size = New System.Drawing.Size(272, 19)
        Me.chkVendas_Usar_Observacao_Por_Subgrupo.TabIndex = 24
        '
        'chkVendas_Checar_Importacao_Clientes
        '
        Me.chkVendas_Checar_Importacao_Clientes.Location = New System.Drawing.Point(409, 197)
        Me.chkVendas_Checar_Importacao_Clientes.Name = "chkVendas_Checar_Importacao_Clientes"
        Me.chkVendas_Checar_Importacao_Clientes.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Checar_Importacao_Clientes.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Checar_Importacao_Clientes.Properties.Caption = "Checar Importacao de Cadastro de Clientes"
        Me.chkVendas_Checar_Importacao_Clientes.Size = New System.Drawing.Size(296, 19)
        Me.chkVendas_Checar_Importacao_Clientes.TabIndex = 22
        Me.chkVendas_Checar_Importacao_Clientes.ToolTip = "Se clicado, ao abrir o sistema checa automaticamente se existe disponível atualização de cadastro de clientes"
        '
        'chkVendas_Checar_Importacao_Tabela_Precos
        '
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Location = New System.Drawing.Point(408, 171)
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Name = "chkVendas_Checar_Importacao_Tabela_Precos"
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Properties.Caption = "Checar Importação de Cadastro de Produtos"
        Me.chkVendas_Checar_Importacao_Tabela_Precos.Size = New System.Drawing.Size(296, 19)
        Me.chkVendas_Checar_Importacao_Tabela_Precos.TabIndex = 21
        Me.chkVendas_Checar_Importacao_Tabela_Precos.ToolTip = "Se clicado, ao abrir o sistema checa automaticamente se existe disponível atualização de tabela de preços e composições"
        '
        'chkVendas_Baixar_Estoque_OnLine
        '
        Me.chkVendas_Baixar_Estoque_OnLine.Location = New System.Drawing.Point(408, 146)
        Me.chkVendas_Baixar_Estoque_OnLine.Name = "chkVendas_Baixar_Estoque_OnLine"
        Me.chkVendas_Baixar_Estoque_OnLine.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Baixar_Estoque_OnLine.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Baixar_Estoque_OnLine.Properties.Caption = "Baixar Estoque On Line"
        Me.chkVendas_Baixar_Estoque_OnLine.Size = New System.Drawing.Size(176, 19)
        Me.chkVendas_Baixar_Estoque_OnLine.TabIndex = 20
        Me.chkVendas_Baixar_Estoque_OnLine.ToolTip = "Baixa o estoque dos produtos on line (no ato da venda)."
        '
        'chkVendas_Senha_Para_Cortesia
        '
        Me.chkVendas_Senha_Para_Cortesia.Location = New System.Drawing.Point(408, 121)
        Me.chkVendas_Senha_Para_Cortesia.Name = "chkVendas_Senha_Para_Cortesia"
        Me.chkVendas_Senha_Para_Cortesia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Senha_Para_Cortesia.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Senha_Para_Cortesia.Properties.Caption = "Pedir Senha para Recebimentos em Cortesia"
        Me.chkVendas_Senha_Para_Cortesia.Size = New System.Drawing.Size(296, 19)
        Me.chkVendas_Senha_Para_Cortesia.TabIndex = 19
        Me.chkVendas_Senha_Para_Cortesia.ToolTip = "Pede senha para recebimentos em cortesia."
        '
        'PnAssinadas
        '
        Me.PnAssinadas.Controls.Add(Me.chkVendas_Pedir_Senha_Pendura)
        Me.PnAssinadas.Controls.Add(Me.txtVendas_NDiasPendura)
        Me.PnAssinadas.Controls.Add(Me.Label33)
        Me.PnAssinadas.Controls.Add(Me.cbVendas_Busca_Padrao_Pedura)
        Me.PnAssinadas.Controls.Add(Me.Label14)
        Me.PnAssinadas.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnAssinadas.Location = New System.Drawing.Point(410, 1)
        Me.PnAssinadas.Name = "PnAssinadas"
        Me.PnAssinadas.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnAssinadas.Size = New System.Drawing.Size(320, 72)
        Me.PnAssinadas.TabIndex = 16
        Me.PnAssinadas.TabStop = False
        Me.PnAssinadas.Text = "Assinadas"
        '
        'chkVendas_Pedir_Senha_Pendura
        '
        Me.chkVendas_Pedir_Senha_Pendura.Location = New System.Drawing.Point(8, 17)
        Me.chkVendas_Pedir_Senha_Pendura.Name = "chkVendas_Pedir_Senha_Pendura"
        Me.chkVendas_Pedir_Senha_Pendura.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Pedir_Senha_Pendura.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Pedir_Senha_Pendura.Properties.Caption = "Pedir Senha"
        Me.chkVendas_Pedir_Senha_Pendura.Size = New System.Drawing.Size(112, 19)
        Me.chkVendas_Pedir_Senha_Pendura.TabIndex = 0
        Me.chkVendas_Pedir_Senha_Pendura.ToolTip = "Pede senha para recebimentos em conta assinada."
        '
        'txtVendas_NDiasPendura
        '
        Me.txtVendas_NDiasPendura.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_NDiasPendura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVendas_NDiasPendura.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_NDiasPendura.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtVendas_NDiasPendura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendas_NDiasPendura.ForeColor = System.Drawing.Color.Navy
        Me.txtVendas_NDiasPendura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtVendas_NDiasPendura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtVendas_NDiasPendura.Location = New System.Drawing.Point(232, 13)
        Me.txtVendas_NDiasPendura.MaxLength = 3
        Me.txtVendas_NDiasPendura.MostrarMensagem = True
        Me.txtVendas_NDiasPendura.Name = "txtVendas_NDiasPendura"
        Me.txtVendas_NDiasPendura.Size = New System.Drawing.Size(72, 20)
        Me.txtVendas_NDiasPendura.TabIndex = 1
        Me.txtVendas_NDiasPendura.Tag = "OBRIGATORIO"
        Me.txtVendas_NDiasPendura.Text = "0"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.Location = New System.Drawing.Point(152, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 20)
        Me.Label33.TabIndex = 327
        Me.Label33.Text = "Nº de Dias:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbVendas_Busca_Padrao_Pedura
        '
        Me.cbVendas_Busca_Padrao_Pedura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVendas_Busca_Padrao_Pedura.ForeColor = System.Drawing.Color.Navy
        Me.cbVendas_Busca_Padrao_Pedura.Location = New System.Drawing.Point(88, 39)
        Me.cbVendas_Busca_Padrao_Pedura.Name = "cbVendas_Busca_Padrao_Pedura"
        Me.cbVendas_Busca_Padrao_Pedura.Size = New System.Drawing.Size(216, 22)
        Me.cbVendas_Busca_Padrao_Pedura.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(8, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 20)
        Me.Label14.TabIndex = 332
        Me.Label14.Text = "Busca Padrão:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnServico
        '
        Me.PnServico.Controls.Add(Me.chkVendas_GravarServicoComoProduto)
        Me.PnServico.Controls.Add(Me.chkVendas_Cobrar_Servico)
        Me.PnServico.Controls.Add(Me.Label37)
        Me.PnServico.Controls.Add(Me.txtVendas_Valor_Servico)
        Me.PnServico.Controls.Add(Me.txtVendas_Texto_Servico)
        Me.PnServico.Controls.Add(Me.Label40)
        Me.PnServico.ForeColor = System.Drawing.Color.RoyalBlue
        Me.PnServico.Location = New System.Drawing.Point(6, 1)
        Me.PnServico.Name = "PnServico"
        Me.PnServico.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnServico.Size = New System.Drawing.Size(398, 72)
        Me.PnServico.TabIndex = 0
        Me.PnServico.TabStop = False
        Me.PnServico.Text = "Serviço"
        '
        'chkVendas_GravarServicoComoProduto
        '
        Me.chkVendas_GravarServicoComoProduto.EditValue = True
        Me.chkVendas_GravarServicoComoProduto.Location = New System.Drawing.Point(224, 45)
        Me.chkVendas_GravarServicoComoProduto.Name = "chkVendas_GravarServicoComoProduto"
        Me.chkVendas_GravarServicoComoProduto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_GravarServicoComoProduto.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_GravarServicoComoProduto.Properties.Caption = "Gravar Serviço Como Produto"
        Me.chkVendas_GravarServicoComoProduto.Size = New System.Drawing.Size(165, 19)
        Me.chkVendas_GravarServicoComoProduto.TabIndex = 337
        '
        'chkVendas_Cobrar_Servico
        '
        Me.chkVendas_Cobrar_Servico.EditValue = True
        Me.chkVendas_Cobrar_Servico.Location = New System.Drawing.Point(8, 18)
        Me.chkVendas_Cobrar_Servico.Name = "chkVendas_Cobrar_Servico"
        Me.chkVendas_Cobrar_Servico.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkVendas_Cobrar_Servico.Properties.Appearance.Options.UseForeColor = True
        Me.chkVendas_Cobrar_Servico.Properties.Caption = "Cobrar Serviço "
        Me.chkVendas_Cobrar_Servico.Size = New System.Drawing.Size(128, 19)
        Me.chkVendas_Cobrar_Servico.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.Location = New System.Drawing.Point(226, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 20)
        Me.Label37.TabIndex = 226
        Me.Label37.Text = "Valor (%):"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVendas_Valor_Servico
        '
        Me.txtVendas_Valor_Servico.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_Valor_Servico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVendas_Valor_Servico.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_Valor_Servico.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtVendas_Valor_Servico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendas_Valor_Servico.ForeColor = System.Drawing.Color.Navy
        Me.txtVendas_Valor_Servico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtVendas_Valor_Servico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtVendas_Valor_Servico.Location = New System.Drawing.Point(298, 19)
        Me.txtVendas_Valor_Servico.MaxLength = 8
        Me.txtVendas_Valor_Servico.MostrarMensagem = True
        Me.txtVendas_Valor_Servico.Name = "txtVendas_Valor_Servico"
        Me.txtVendas_Valor_Servico.Size = New System.Drawing.Size(72, 20)
        Me.txtVendas_Valor_Servico.TabIndex = 1
        Me.txtVendas_Valor_Servico.Tag = "OBRIGATORIO"
        Me.txtVendas_Valor_Servico.Text = "10,00"
        '
        'txtVendas_Texto_Servico
        '
        Me.txtVendas_Texto_Servico.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_Texto_Servico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVendas_Texto_Servico.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtVendas_Texto_Servico.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtVendas_Texto_Servico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendas_Texto_Servico.ForeColor = System.Drawing.Color.Navy
        Me.txtVendas_Texto_Servico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtVendas_Texto_Servico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
    End Sub


End Class
