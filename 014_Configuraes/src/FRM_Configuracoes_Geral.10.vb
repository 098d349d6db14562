Imports ClassesMisterChefNet
Imports Controles.TextoNumerico
Imports Util
Imports TaldaviaMisterChef.MisterChef_Taldavia
Imports DevExpress.XtraBars
Imports TecladoTouch
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet.TiposDeDados

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento
        '
        Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Properties.Caption = "Pedir Dados do Consumidor no Recebimento do Pedido "
        Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Size = New System.Drawing.Size(320, 19)
        Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.TabIndex = 12
        Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.ToolTip = "Somente SAT, NFCe e ECFs (Bematech 2100, 4000 FI e Daruma)"
        Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_PedirAtendenteAgente
        '
        Me.chkBalcao_PedirAtendenteAgente.Location = New System.Drawing.Point(16, 258)
        Me.chkBalcao_PedirAtendenteAgente.Name = "chkBalcao_PedirAtendenteAgente"
        Me.chkBalcao_PedirAtendenteAgente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_PedirAtendenteAgente.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_PedirAtendenteAgente.Properties.Caption = "Pedir Atendente / Agente"
        Me.chkBalcao_PedirAtendenteAgente.Size = New System.Drawing.Size(320, 19)
        Me.chkBalcao_PedirAtendenteAgente.TabIndex = 11
        Me.chkBalcao_PedirAtendenteAgente.ToolTip = "Solicitar Atendente/Agente a cada abertura de pedido na tela de Balcão e Balcão T" &
            "ouch"
        Me.chkBalcao_PedirAtendenteAgente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcaoMotivoCancelamentoTouchScreen
        '
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Location = New System.Drawing.Point(16, 233)
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Name = "chkBalcaoMotivoCancelamentoTouchScreen"
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Properties.Caption = "Motivo Cancelamento Touch Screen"
        Me.chkBalcaoMotivoCancelamentoTouchScreen.Size = New System.Drawing.Size(320, 19)
        Me.chkBalcaoMotivoCancelamentoTouchScreen.TabIndex = 10
        Me.chkBalcaoMotivoCancelamentoTouchScreen.ToolTip = "Habilita/Desbilita Tela de Motivo de cancelamento de item nas telas Touch Screen"
        Me.chkBalcaoMotivoCancelamentoTouchScreen.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox29
        '
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa5)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa6)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa7)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa8)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa9)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa10)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa4)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Cozinha)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa3)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa2)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Copa)
        Me.StiGroupBox29.Controls.Add(Me.chkBalcao_Imprimir_Bar)
        Me.StiGroupBox29.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox29.Location = New System.Drawing.Point(424, 120)
        Me.StiGroupBox29.Name = "StiGroupBox29"
        Me.StiGroupBox29.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox29.Size = New System.Drawing.Size(160, 320)
        Me.StiGroupBox29.TabIndex = 0
        Me.StiGroupBox29.TabStop = False
        Me.StiGroupBox29.Text = "Impresso de Produção"
        '
        'chkBalcao_Imprimir_Copa5
        '
        Me.chkBalcao_Imprimir_Copa5.Location = New System.Drawing.Point(8, 144)
        Me.chkBalcao_Imprimir_Copa5.Name = "chkBalcao_Imprimir_Copa5"
        Me.chkBalcao_Imprimir_Copa5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa5.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa5.Properties.Caption = "Imprime Copa 5"
        Me.chkBalcao_Imprimir_Copa5.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa5.TabIndex = 5
        Me.chkBalcao_Imprimir_Copa5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa6
        '
        Me.chkBalcao_Imprimir_Copa6.Location = New System.Drawing.Point(8, 168)
        Me.chkBalcao_Imprimir_Copa6.Name = "chkBalcao_Imprimir_Copa6"
        Me.chkBalcao_Imprimir_Copa6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa6.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa6.Properties.Caption = "Imprime Copa 6"
        Me.chkBalcao_Imprimir_Copa6.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa6.TabIndex = 6
        Me.chkBalcao_Imprimir_Copa6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa7
        '
        Me.chkBalcao_Imprimir_Copa7.Location = New System.Drawing.Point(8, 192)
        Me.chkBalcao_Imprimir_Copa7.Name = "chkBalcao_Imprimir_Copa7"
        Me.chkBalcao_Imprimir_Copa7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa7.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa7.Properties.Caption = "Imprime Copa 7"
        Me.chkBalcao_Imprimir_Copa7.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa7.TabIndex = 7
        Me.chkBalcao_Imprimir_Copa7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa8
        '
        Me.chkBalcao_Imprimir_Copa8.Location = New System.Drawing.Point(8, 216)
        Me.chkBalcao_Imprimir_Copa8.Name = "chkBalcao_Imprimir_Copa8"
        Me.chkBalcao_Imprimir_Copa8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa8.Properties.Caption = "Imprime Copa 8"
        Me.chkBalcao_Imprimir_Copa8.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa8.TabIndex = 8
        Me.chkBalcao_Imprimir_Copa8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa9
        '
        Me.chkBalcao_Imprimir_Copa9.Location = New System.Drawing.Point(8, 240)
        Me.chkBalcao_Imprimir_Copa9.Name = "chkBalcao_Imprimir_Copa9"
        Me.chkBalcao_Imprimir_Copa9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa9.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa9.Properties.Caption = "Imprime Copa 9"
        Me.chkBalcao_Imprimir_Copa9.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa9.TabIndex = 9
        Me.chkBalcao_Imprimir_Copa9.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa10
        '
        Me.chkBalcao_Imprimir_Copa10.Location = New System.Drawing.Point(8, 264)
        Me.chkBalcao_Imprimir_Copa10.Name = "chkBalcao_Imprimir_Copa10"
        Me.chkBalcao_Imprimir_Copa10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa10.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa10.Properties.Caption = "Imprime Copa 10"
        Me.chkBalcao_Imprimir_Copa10.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa10.TabIndex = 10
        Me.chkBalcao_Imprimir_Copa10.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa4
        '
        Me.chkBalcao_Imprimir_Copa4.Location = New System.Drawing.Point(8, 120)
        Me.chkBalcao_Imprimir_Copa4.Name = "chkBalcao_Imprimir_Copa4"
        Me.chkBalcao_Imprimir_Copa4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa4.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa4.Properties.Caption = "Imprime Copa 4"
        Me.chkBalcao_Imprimir_Copa4.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa4.TabIndex = 4
        Me.chkBalcao_Imprimir_Copa4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Cozinha
        '
        Me.chkBalcao_Imprimir_Cozinha.Location = New System.Drawing.Point(8, 288)
        Me.chkBalcao_Imprimir_Cozinha.Name = "chkBalcao_Imprimir_Cozinha"
        Me.chkBalcao_Imprimir_Cozinha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Cozinha.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Cozinha.Properties.Caption = "Imprime Cozinha"
        Me.chkBalcao_Imprimir_Cozinha.Size = New System.Drawing.Size(136, 19)
        Me.chkBalcao_Imprimir_Cozinha.TabIndex = 11
        Me.chkBalcao_Imprimir_Cozinha.ToolTip = "Imprime os produtos de cozinha na tela de balcão."
        '
        'chkBalcao_Imprimir_Copa3
        '
        Me.chkBalcao_Imprimir_Copa3.Location = New System.Drawing.Point(8, 96)
        Me.chkBalcao_Imprimir_Copa3.Name = "chkBalcao_Imprimir_Copa3"
        Me.chkBalcao_Imprimir_Copa3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa3.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa3.Properties.Caption = "Imprime Copa 3"
        Me.chkBalcao_Imprimir_Copa3.Size = New System.Drawing.Size(152, 19)
        Me.chkBalcao_Imprimir_Copa3.TabIndex = 3
        Me.chkBalcao_Imprimir_Copa3.ToolTip = "Imprime os produtos da copa 3 na tela de balcão."
        Me.chkBalcao_Imprimir_Copa3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa2
        '
        Me.chkBalcao_Imprimir_Copa2.Location = New System.Drawing.Point(8, 72)
        Me.chkBalcao_Imprimir_Copa2.Name = "chkBalcao_Imprimir_Copa2"
        Me.chkBalcao_Imprimir_Copa2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa2.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa2.Properties.Caption = "Imprime Copa 2"
        Me.chkBalcao_Imprimir_Copa2.Size = New System.Drawing.Size(144, 19)
        Me.chkBalcao_Imprimir_Copa2.TabIndex = 2
        Me.chkBalcao_Imprimir_Copa2.ToolTip = "Imprime os produtos da copa 2 na tela de balcão."
        Me.chkBalcao_Imprimir_Copa2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Copa
        '
        Me.chkBalcao_Imprimir_Copa.Location = New System.Drawing.Point(8, 48)
        Me.chkBalcao_Imprimir_Copa.Name = "chkBalcao_Imprimir_Copa"
        Me.chkBalcao_Imprimir_Copa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Copa.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Copa.Properties.Caption = "Imprime Copa"
        Me.chkBalcao_Imprimir_Copa.Size = New System.Drawing.Size(120, 19)
        Me.chkBalcao_Imprimir_Copa.TabIndex = 1
        Me.chkBalcao_Imprimir_Copa.ToolTip = "Imprime os produtos da copa na tela de balcão."
        Me.chkBalcao_Imprimir_Copa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Bar
        '
        Me.chkBalcao_Imprimir_Bar.Location = New System.Drawing.Point(8, 24)
        Me.chkBalcao_Imprimir_Bar.Name = "chkBalcao_Imprimir_Bar"
        Me.chkBalcao_Imprimir_Bar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Bar.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Bar.Properties.Caption = "Imprime Bar"
        Me.chkBalcao_Imprimir_Bar.Size = New System.Drawing.Size(128, 19)
        Me.chkBalcao_Imprimir_Bar.TabIndex = 0
        Me.chkBalcao_Imprimir_Bar.ToolTip = "Imprime os produtos de bar na tela de balcão."
        Me.chkBalcao_Imprimir_Bar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Perguntar_Nomes_Recebimento
        '
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Location = New System.Drawing.Point(16, 88)
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Name = "chkBalcao_Perguntar_Nomes_Recebimento"
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Properties.Caption = "Perguntar Nome do Cliente no Recebimento"
        Me.chkBalcao_Perguntar_Nomes_Recebimento.Size = New System.Drawing.Size(288, 19)
        Me.chkBalcao_Perguntar_Nomes_Recebimento.TabIndex = 3
        Me.chkBalcao_Perguntar_Nomes_Recebimento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Digitacao_Codigo_Touch_Screen
        '
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Location = New System.Drawing.Point(16, 208)
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Name = "chkBalcao_Digitacao_Codigo_Touch_Screen"
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Properties.Caption = "Digitação por Código do Produto no Touch Screen"
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Size = New System.Drawing.Size(320, 19)
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.TabIndex = 8
        Me.chkBalcao_Digitacao_Codigo_Touch_Screen.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Bloquear_Pedido_Pendente
        '
        Me.chkBalcao_Bloquear_Pedido_Pendente.Location = New System.Drawing.Point(16, 184)
        Me.chkBalcao_Bloquear_Pedido_Pendente.Name = "chkBalcao_Bloquear_Pedido_Pendente"
        Me.chkBalcao_Bloquear_Pedido_Pendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Bloquear_Pedido_Pendente.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Bloquear_Pedido_Pendente.Properties.Caption = "Bloquear Pedido Pendente"
        Me.chkBalcao_Bloquear_Pedido_Pendente.Size = New System.Drawing.Size(208, 19)
        Me.chkBalcao_Bloquear_Pedido_Pendente.TabIndex = 7
        Me.chkBalcao_Bloquear_Pedido_Pendente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox23
        '
        Me.StiGroupBox23.Controls.Add(Me.txtBalcao_Palavra_Chave_Ticket_1_a_1)
        Me.StiGroupBox23.Controls.Add(Me.lbl_Config_Balcao_PC_Ticket_1_a_1)
        Me.StiGroupBox23.Controls.Add(Me.chkBalcao_Imprimir_Tickets1a1)
        Me.StiGroupBox23.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox23.Location = New System.Drawing.Point(424, 16)
        Me.StiGroupBox23.Name = "StiGroupBox23"
        Me.StiGroupBox23.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox23.Size = New System.Drawing.Size(328, 88)
        Me.StiGroupBox23.TabIndex = 9
        Me.StiGroupBox23.TabStop = False
        Me.StiGroupBox23.Text = "Ticket 1 a 1"
        '
        'txtBalcao_Palavra_Chave_Ticket_1_a_1
        '
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Atualiza
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Foco = Controles.TextoNumerico.TipoGotFocus.TudoSelecionado
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.ForeColor = System.Drawing.Color.Navy
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.tVerdana
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Location = New System.Drawing.Point(128, 56)
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.MaxLength = 16
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.MostrarMensagem = True
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Name = "txtBalcao_Palavra_Chave_Ticket_1_a_1"
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Size = New System.Drawing.Size(184, 20)
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.TabIndex = 1
        Me.txtBalcao_Palavra_Chave_Ticket_1_a_1.Tag = "OBRIGATORIO"
        '
        'lbl_Config_Balcao_PC_Ticket_1_a_1
        '
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.Location = New System.Drawing.Point(8, 56)
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.Name = "lbl_Config_Balcao_PC_Ticket_1_a_1"
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.Size = New System.Drawing.Size(160, 20)
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.TabIndex = 253
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.Text = "Palavra Chave Ticket:"
        Me.lbl_Config_Balcao_PC_Ticket_1_a_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBalcao_Imprimir_Tickets1a1
        '
        Me.chkBalcao_Imprimir_Tickets1a1.Location = New System.Drawing.Point(8, 24)
        Me.chkBalcao_Imprimir_Tickets1a1.Name = "chkBalcao_Imprimir_Tickets1a1"
        Me.chkBalcao_Imprimir_Tickets1a1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Tickets1a1.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Tickets1a1.Properties.Caption = "Imprimir Tickets de Produtos 1 a 1"
        Me.chkBalcao_Imprimir_Tickets1a1.Size = New System.Drawing.Size(256, 19)
        Me.chkBalcao_Imprimir_Tickets1a1.TabIndex = 0
        Me.chkBalcao_Imprimir_Tickets1a1.ToolTip = "Emite um impresso (ficha) para cada unidade de produto do pedido."
        Me.chkBalcao_Imprimir_Tickets1a1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Conferencia_ao_Suspender
        '
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Location = New System.Drawing.Point(16, 160)
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Name = "chkBalcao_Imprimir_Conferencia_ao_Suspender"
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Properties.Caption = "Imprimir Conferência ao Fazer o Pedido Como Pendente"
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Size = New System.Drawing.Size(376, 19)
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.TabIndex = 6
        Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Imprimir_Todos_Produtos_Relancamento
        '
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Location = New System.Drawing.Point(16, 136)
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Name = "chkBalcao_Imprimir_Todos_Produtos_Relancamento"
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Properties.Caption = "Imprimir Todos os Produtos do Pedido no Relançamento"
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Size = New System.Drawing.Size(352, 19)
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.TabIndex = 5
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.ToolTip = "Imprime todos os produtos de um pedido novamente ao lançar mais itens."
        Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Nao_Usar_Observacoes
        '
        Me.chkBalcao_Nao_Usar_Observacoes.Location = New System.Drawing.Point(16, 112)
        Me.chkBalcao_Nao_Usar_Observacoes.Name = "chkBalcao_Nao_Usar_Observacoes"
        Me.chkBalcao_Nao_Usar_Observacoes.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Nao_Usar_Observacoes.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Nao_Usar_Observacoes.Properties.Caption = "Desabilitar Botão de Observação no Touch Screen"
        Me.chkBalcao_Nao_Usar_Observacoes.Size = New System.Drawing.Size(312, 19)
        Me.chkBalcao_Nao_Usar_Observacoes.TabIndex = 4
        Me.chkBalcao_Nao_Usar_Observacoes.ToolTip = "Com essa configuração ativada a tela de touch passa de 24 botões para 36, esconde" &
            "ndo os botões de observação"
        Me.chkBalcao_Nao_Usar_Observacoes.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Gravar_Historico_Cancelamentos_Menos
        '
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Location = New System.Drawing.Point(16, 16)
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Name = "chkBalcao_Gravar_Historico_Cancelamentos_Menos"
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Properties.Caption = "Gravar Histórico de Cancelamento Com a Tecla [-]"
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Size = New System.Drawing.Size(352, 19)
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.TabIndex = 0
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.ToolTip = "Grava no relatório os cancelamentos de último item na tela de balcão."
        Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Pedir_Senha_Cancelamentos_Menos
        '
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Location = New System.Drawing.Point(16, 40)
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Name = "chkBalcao_Pedir_Senha_Cancelamentos_Menos"
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Properties.Caption = "Senha Para Cancelamento Com a Tecla [-]"
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Size = New System.Drawing.Size(320, 19)
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.TabIndex = 1
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.ToolTip = "Solicita senha para cencelamento de último item na tela de balcão."
        Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBalcao_Pedir_Senha_Cancelamentos_F8
        '
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Location = New System.Drawing.Point(16, 64)
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Name = "chkBalcao_Pedir_Senha_Cancelamentos_F8"
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Properties.Caption = "Senha Para Cancelamento Com a Tecla [F8]"
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Size = New System.Drawing.Size(312, 19)
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.TabIndex = 2
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.ToolTip = "Solicita senha para cenalemento do pedido na tela de balcão."
        Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'TabPage_Config_Entregas
        '
        Me.TabPage_Config_Entregas.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Entregas.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Entregas.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Entregas.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Entregas.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Entregas.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Entregas.Controls.Add(Me.StiGroupBox14)
        Me.TabPage_Config_Entregas.Name = "TabPage_Config_Entregas"
        Me.TabPage_Config_Entregas.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Entregas.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Entregas.Text = "&Entregas"
        '
        'StiGroupBox14
        '
        Me.StiGroupBox14.Controls.Add(Me.StiGroupBox15)
        Me.StiGroupBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox14.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox14.Name = "StiGroupBox14"
        Me.StiGroupBox14.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox14.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox14.TabIndex = 0
        Me.StiGroupBox14.TabStop = False
        '
        'StiGroupBox15
        '
        Me.StiGroupBox15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Conferencia_Finalizacao)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox18)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Alerta_Historico_Cliente)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox26)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Taxa_Entrega_Quantidade)
        Me.StiGroupBox15.Controls.Add(Me.txtNumeroEntregaPadrao)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Solicitar_Operador)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Habilitar_Pedido_Espera)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Nao_Imprimir_Cupom_Entregador)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Usar_Cadastro_Rua_CEP)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Troco_no_Caixa)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox19)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Cupom_Expedicao)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Imprimir_Dados_Cliente_Pedido)
        Me.StiGroupBox15.Controls.Add(Me.PnMapa)
        Me.StiGroupBox15.Controls.Add(Me.txtEntrega_Taxa)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Taxa_Entrega_Porcentagem)
        Me.StiGroupBox15.Controls.Add(Me.Label52)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox35)
        Me.StiGroupBox15.Controls.Add(Me.Label32)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox36)
        Me.StiGroupBox15.Controls.Add(Me.chkEntrega_Avisar_Aniversariante_Mes)
        Me.StiGroupBox15.Location = New System.Drawing.Point(8, 8)
        Me.StiGroupBox15.Name = "StiGroupBox15"
        Me.StiGroupBox15.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox15.Size = New System.Drawing.Size(756, 481)
        Me.StiGroupBox15.TabIndex = 1
        Me.StiGroupBox15.TabStop = False
        '
        'chkEntrega_Imprimir_Conferencia_ExpedicaoPedido
        '
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Location = New System.Drawing.Point(24, 82)
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Name = "chkEntrega_Imprimir_Conferencia_ExpedicaoPedido"
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Properties.Caption = "Imprimir Conferência de Conta do Cliente na Expedição do Pedido"
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Size = New System.Drawing.Size(344, 19)
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.TabIndex = 338
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.ToolTip = "Imprimir Conferência de Conta do Cliente na Expedição do Pedido"
        Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntrega_Imprimir_Conferencia_Finalizacao
        '
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Location = New System.Drawing.Point(24, 59)
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Name = "chkEntrega_Imprimir_Conferencia_Finalizacao"
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Properties.Caption = "Imprimir Conferência de Conta do Cliente no Pedido"
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Size = New System.Drawing.Size(344, 19)
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.TabIndex = 337
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.ToolTip = "Imprimir Conferência de Conta do Cliente na Finalização do Pedido"
        Me.chkEntrega_Imprimir_Conferencia_Finalizacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox18
        '
        Me.StiGroupBox18.Controls.Add(Me.Label79)
        Me.StiGroupBox18.Controls.Add(Me.chkEntrega_Habilitar_Entrega_Programada)
        Me.StiGroupBox18.Controls.Add(Me.txt_EP_MSG)
        Me.StiGroupBox18.Controls.Add(Me.Label82)
        Me.StiGroupBox18.Controls.Add(Me.txt_EP_Sinal)
        Me.StiGroupBox18.Controls.Add(Me.Label81)
        Me.StiGroupBox18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox18.Location = New System.Drawing.Point(312, 398)
        Me.StiGroupBox18.Name = "StiGroupBox18"
        Me.StiGroupBox18.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox18.Size = New System.Drawing.Size(440, 80)
        Me.StiGroupBox18.TabIndex = 336
        Me.StiGroupBox18.TabStop = False
        Me.StiGroupBox18.Text = "Entrega Programada"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Navy
        Me.Label79.Location = New System.Drawing.Point(409, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(18, 13)
        Me.Label79.TabIndex = 349
        Me.Label79.Text = "%"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Habilitar_Entrega_Programada
        '
        Me.chkEntrega_Habilitar_Entrega_Programada.Location = New System.Drawing.Point(17, 24)
        Me.chkEntrega_Habilitar_Entrega_Programada.Name = "chkEntrega_Habilitar_Entrega_Programada"
        Me.chkEntrega_Habilitar_Entrega_Programada.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Habilitar_Entrega_Programada.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Habilitar_Entrega_Programada.Properties.Caption = "Habilitar Entrega Programada"
        Me.chkEntrega_Habilitar_Entrega_Programada.Size = New System.Drawing.Size(168, 19)
        Me.chkEntrega_Habilitar_Entrega_Programada.TabIndex = 348
        Me.chkEntrega_Habilitar_Entrega_Programada.ToolTip = "Solicita data e hora para entregar o pedido de um cliente."
        Me.chkEntrega_Habilitar_Entrega_Programada.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txt_EP_MSG
        '
        Me.txt_EP_MSG.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txt_EP_MSG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Atualiza
        Me.txt_EP_MSG.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txt_EP_MSG.Foco = Controles.TextoNumerico.TipoGotFocus.TudoSelecionado
        Me.txt_EP_MSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EP_MSG.ForeColor = System.Drawing.Color.Navy
        Me.txt_EP_MSG.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txt_EP_MSG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.tVerdana
        Me.txt_EP_MSG.Location = New System.Drawing.Point(184, 51)
        Me.txt_EP_MSG.MaxLength = 50
        Me.txt_EP_MSG.MostrarMensagem = True
        Me.txt_EP_MSG.Name = "txt_EP_MSG"
        Me.txt_EP_MSG.Size = New System.Drawing.Size(240, 20)
        Me.txt_EP_MSG.TabIndex = 346
        Me.txt_EP_MSG.Tag = ""
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Navy
        Me.Label82.Location = New System.Drawing.Point(17, 53)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(141, 13)
        Me.Label82.TabIndex = 347
        Me.Label82.Text = "Mensagem cupom de cliente"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_EP_Sinal
        '
        Me.txt_EP_Sinal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txt_EP_Sinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Atualiza
        Me.txt_EP_Sinal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txt_EP_Sinal.Foco = Controles.TextoNumerico.TipoGotFocus.TudoSelecionado
        Me.txt_EP_Sinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EP_Sinal.ForeColor = System.Drawing.Color.Navy
        Me.txt_EP_Sinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txt_EP_Sinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.tVerdana
        Me.txt_EP_Sinal.Location = New System.Drawing.Point(368, 22)
        Me.txt_EP_Sinal.MaxLength = 8
        Me.txt_EP_Sinal.MostrarMensagem = True
        Me.txt_EP_Sinal.Name = "txt_EP_Sinal"
        Me.txt_EP_Sinal.Size = New System.Drawing.Size(40, 20)
        Me.txt_EP_Sinal.TabIndex = 344
        Me.txt_EP_Sinal.Tag = "OBRIGATORIO"
        Me.txt_EP_Sinal.Text = "0,00"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Navy
        Me.Label81.Location = New System.Drawing.Point(237, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(119, 13)
        Me.Label81.TabIndex = 345
        Me.Label81.Text = "Sinal mínimo obrigatório"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEntrega_Alerta_Historico_Cliente
        '
        Me.chkEntrega_Alerta_Historico_Cliente.Location = New System.Drawing.Point(24, 432)
        Me.chkEntrega_Alerta_Historico_Cliente.Name = "chkEntrega_Alerta_Historico_Cliente"
        Me.chkEntrega_Alerta_Historico_Cliente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntrega_Alerta_Historico_Cliente.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntrega_Alerta_Historico_Cliente.Properties.Caption = "Alertar que Cliente Possui Histórico"
        Me.chkEntrega_Alerta_Historico_Cliente.Size = New System.Drawing.Size(248, 19)
        Me.chkEntrega_Alerta_Historico_Cliente.TabIndex = 12
        Me.chkEntrega_Alerta_Historico_Cliente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox26
        '
        Me.StiGroupBox26.Controls.Add(Me.txt_Entrega_Numero_Loja_Central)
        Me.StiGroupBox26.Controls.Add(Me.Label56)
        Me.StiGroupBox26.Controls.Add(Me.chkEntrega_Central_Entega)
        Me.StiGroupBox26.Controls.Add(Me.chkEntrega_Usar_Central_Entrega)
        Me.StiGroupBox26.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox26.Location = New System.Drawing.Point(440, 272)
        Me.StiGroupBox26.Name = "StiGroupBox26"
        Me.StiGroupBox26.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox26.Size = New System.Drawing.Size(152, 128)
        Me.StiGroupBox26.TabIndex = 18
        Me.StiGroupBox26.TabStop = False
        Me.StiGroupBox26.Text = "Central de Entregas"
        '
        'txt_Entrega_Numero_Loja_Central
        '
        Me.txt_Entrega_Numero_Loja_Central.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txt_Entrega_Numero_Loja_Central.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Atualiza
        Me.txt_Entrega_Numero_Loja_Central.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txt_Entrega_Numero_Loja_Central.Foco = Controles.TextoNumerico.TipoGotFocus.TudoSelecionado
        Me.txt_Entrega_Numero_Loja_Central.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Entrega_Numero_Loja_Central.ForeColor = System.Drawing.Color.Navy
        Me.txt_Entrega_Numero_Loja_Central.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txt_Entrega_Numero_Loja_Central.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.tVerdana
        Me.txt_Entrega_Numero_Loja_Central.Location = New System.Drawing.Point(40, 96)
    End Sub

End Class
