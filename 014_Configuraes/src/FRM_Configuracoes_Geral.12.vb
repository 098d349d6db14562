Imports Componentes.Exportador
Imports System.Net.Mail
Imports Componentes.Componentes_New
Imports System.Data.SqlClient
Imports Componentes.Funcoes
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Me.chkControle_Fidelidade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.TabPage_Config_Pedido_Venda.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Pedido_Venda.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Pedido_Venda.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Pedido_Venda.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Pedido_Venda.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Pedido_Venda.Appearance.PageClient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Pedido_Venda.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Pedido_Venda.Appearance.PageClient.Options.UseForeColor = True
        Me.TabPage_Config_Pedido_Venda.Controls.Add(Me.grpPedidoVendaConfigFrete)
        Me.TabPage_Config_Pedido_Venda.Name = "TabPage_Config_Pedido_Venda"
        Me.TabPage_Config_Pedido_Venda.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Pedido_Venda.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Pedido_Venda.Text = "Pedido de Venda"
        '
        'grpPedidoVendaConfigFrete
        '
        Me.grpPedidoVendaConfigFrete.Controls.Add(Me.GroupBox1)
        Me.grpPedidoVendaConfigFrete.Controls.Add(Me.chkEnderecoCliFinalNaNfeRetornoComodato)
        Me.grpPedidoVendaConfigFrete.Controls.Add(Me.chkEnderecoCliFinalNaNfeRetornoConsignacao)
        Me.grpPedidoVendaConfigFrete.Controls.Add(Me.GroupBox2)
        Me.grpPedidoVendaConfigFrete.Controls.Add(Me.GroupBox3)
        Me.grpPedidoVendaConfigFrete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpPedidoVendaConfigFrete.Location = New System.Drawing.Point(10, 10)
        Me.grpPedidoVendaConfigFrete.Name = "grpPedidoVendaConfigFrete"
        Me.grpPedidoVendaConfigFrete.Size = New System.Drawing.Size(772, 491)
        Me.grpPedidoVendaConfigFrete.TabIndex = 4
        Me.grpPedidoVendaConfigFrete.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkCobrarTaxaEntregaComoFrete)
        Me.GroupBox1.Controls.Add(Me.lblModalidadeFrete)
        Me.GroupBox1.Controls.Add(Me.cboModalidadeFrete)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(388, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(365, 184)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configurações de Frete"
        '
        'chkCobrarTaxaEntregaComoFrete
        '
        Me.chkCobrarTaxaEntregaComoFrete.Location = New System.Drawing.Point(17, 34)
        Me.chkCobrarTaxaEntregaComoFrete.Name = "chkCobrarTaxaEntregaComoFrete"
        Me.chkCobrarTaxaEntregaComoFrete.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarTaxaEntregaComoFrete.Properties.Appearance.Options.UseForeColor = True
        Me.chkCobrarTaxaEntregaComoFrete.Properties.Caption = "Cobrar Taxa de Entrega como Frete"
        Me.chkCobrarTaxaEntregaComoFrete.Size = New System.Drawing.Size(321, 19)
        Me.chkCobrarTaxaEntregaComoFrete.TabIndex = 9
        Me.chkCobrarTaxaEntregaComoFrete.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lblModalidadeFrete
        '
        Me.lblModalidadeFrete.AutoSize = True
        Me.lblModalidadeFrete.ForeColor = System.Drawing.Color.Navy
        Me.lblModalidadeFrete.Location = New System.Drawing.Point(16, 68)
        Me.lblModalidadeFrete.Name = "lblModalidadeFrete"
        Me.lblModalidadeFrete.Size = New System.Drawing.Size(94, 13)
        Me.lblModalidadeFrete.TabIndex = 5
        Me.lblModalidadeFrete.Text = "Modalidade Frete:"
        '
        'cboModalidadeFrete
        '
        Me.cboModalidadeFrete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModalidadeFrete.ForeColor = System.Drawing.Color.Navy
        Me.cboModalidadeFrete.Location = New System.Drawing.Point(116, 65)
        Me.cboModalidadeFrete.MaxLength = 2
        Me.cboModalidadeFrete.Name = "cboModalidadeFrete"
        Me.cboModalidadeFrete.Size = New System.Drawing.Size(243, 22)
        Me.cboModalidadeFrete.TabIndex = 3
        '
        'chkEnderecoCliFinalNaNfeRetornoComodato
        '
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Location = New System.Drawing.Point(9, 354)
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Name = "chkEnderecoCliFinalNaNfeRetornoComodato"
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Properties.Appearance.Options.UseForeColor = True
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Properties.Caption = "Cliente Final Como Destinatário na NFe Retorno Comodato"
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.Size = New System.Drawing.Size(321, 19)
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.TabIndex = 5
        Me.chkEnderecoCliFinalNaNfeRetornoComodato.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEnderecoCliFinalNaNfeRetornoConsignacao
        '
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Location = New System.Drawing.Point(9, 329)
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Name = "chkEnderecoCliFinalNaNfeRetornoConsignacao"
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Properties.Caption = "Cliente Final Como Destinatário na NFe Retorno Consignação"
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Size = New System.Drawing.Size(321, 19)
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.TabIndex = 4
        Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label99)
        Me.GroupBox2.Controls.Add(Me.Label98)
        Me.GroupBox2.Controls.Add(Me.Label97)
        Me.GroupBox2.Controls.Add(Me.Label96)
        Me.GroupBox2.Controls.Add(Me.cboPrioridade_Entrega4)
        Me.GroupBox2.Controls.Add(Me.cboPrioridade_Entrega1)
        Me.GroupBox2.Controls.Add(Me.cboPrioridade_Entrega3)
        Me.GroupBox2.Controls.Add(Me.cboPrioridade_Entrega2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(369, 184)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prioridade de Entrega"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Navy
        Me.Label99.Location = New System.Drawing.Point(16, 136)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(114, 13)
        Me.Label99.TabIndex = 8
        Me.Label99.Text = "4ª Prioridade: Nota de"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Navy
        Me.Label98.Location = New System.Drawing.Point(16, 104)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(114, 13)
        Me.Label98.TabIndex = 7
        Me.Label98.Text = "3ª Prioridade: Nota de"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Navy
        Me.Label97.Location = New System.Drawing.Point(16, 72)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(114, 13)
        Me.Label97.TabIndex = 6
        Me.Label97.Text = "2ª Prioridade: Nota de"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Navy
        Me.Label96.Location = New System.Drawing.Point(16, 40)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(114, 13)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "1ª Prioridade: Nota de"
        '
        'cboPrioridade_Entrega4
        '
        Me.cboPrioridade_Entrega4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridade_Entrega4.ForeColor = System.Drawing.Color.Navy
        Me.cboPrioridade_Entrega4.Location = New System.Drawing.Point(136, 132)
        Me.cboPrioridade_Entrega4.MaxLength = 2
        Me.cboPrioridade_Entrega4.Name = "cboPrioridade_Entrega4"
        Me.cboPrioridade_Entrega4.Size = New System.Drawing.Size(160, 22)
        Me.cboPrioridade_Entrega4.TabIndex = 4
        '
        'cboPrioridade_Entrega1
        '
        Me.cboPrioridade_Entrega1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridade_Entrega1.ForeColor = System.Drawing.Color.Navy
        Me.cboPrioridade_Entrega1.Location = New System.Drawing.Point(136, 37)
        Me.cboPrioridade_Entrega1.MaxLength = 2
        Me.cboPrioridade_Entrega1.Name = "cboPrioridade_Entrega1"
        Me.cboPrioridade_Entrega1.Size = New System.Drawing.Size(160, 22)
        Me.cboPrioridade_Entrega1.TabIndex = 3
        '
        'cboPrioridade_Entrega3
        '
        Me.cboPrioridade_Entrega3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridade_Entrega3.ForeColor = System.Drawing.Color.Navy
        Me.cboPrioridade_Entrega3.Location = New System.Drawing.Point(136, 100)
        Me.cboPrioridade_Entrega3.MaxLength = 2
        Me.cboPrioridade_Entrega3.Name = "cboPrioridade_Entrega3"
        Me.cboPrioridade_Entrega3.Size = New System.Drawing.Size(160, 22)
        Me.cboPrioridade_Entrega3.TabIndex = 2
        '
        'cboPrioridade_Entrega2
        '
        Me.cboPrioridade_Entrega2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridade_Entrega2.ForeColor = System.Drawing.Color.Navy
        Me.cboPrioridade_Entrega2.Location = New System.Drawing.Point(136, 68)
        Me.cboPrioridade_Entrega2.MaxLength = 2
        Me.cboPrioridade_Entrega2.Name = "cboPrioridade_Entrega2"
        Me.cboPrioridade_Entrega2.Size = New System.Drawing.Size(160, 22)
        Me.cboPrioridade_Entrega2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.txtQtdAntecedenciaComodato)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(11, 221)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(742, 100)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contrato de Comodato"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Navy
        Me.Label100.Location = New System.Drawing.Point(16, 48)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(123, 13)
        Me.Label100.TabIndex = 263
        Me.Label100.Text = "Qtd. dias Antecedência:"
        '
        'txtQtdAntecedenciaComodato
        '
        Me.txtQtdAntecedenciaComodato.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdAntecedenciaComodato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtQtdAntecedenciaComodato.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdAntecedenciaComodato.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtQtdAntecedenciaComodato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdAntecedenciaComodato.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdAntecedenciaComodato.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtQtdAntecedenciaComodato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtQtdAntecedenciaComodato.Location = New System.Drawing.Point(140, 46)
        Me.txtQtdAntecedenciaComodato.MaxLength = 3
        Me.txtQtdAntecedenciaComodato.MostrarMensagem = True
        Me.txtQtdAntecedenciaComodato.Name = "txtQtdAntecedenciaComodato"
        Me.txtQtdAntecedenciaComodato.Size = New System.Drawing.Size(44, 20)
        Me.txtQtdAntecedenciaComodato.TabIndex = 262
        Me.txtQtdAntecedenciaComodato.Tag = ""
        Me.txtQtdAntecedenciaComodato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage_Config_SocioTorcedor
        '
        Me.TabPage_Config_SocioTorcedor.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_SocioTorcedor.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_SocioTorcedor.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_SocioTorcedor.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_SocioTorcedor.Controls.Add(Me.GroupBox5)
        Me.TabPage_Config_SocioTorcedor.Name = "TabPage_Config_SocioTorcedor"
        Me.TabPage_Config_SocioTorcedor.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_SocioTorcedor.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_SocioTorcedor.Text = "Sócio Torcedor"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblCaminhoSaidaIntegracaoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtCaminhoSaidaIntegracaoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.chkGravarLogUploadSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblSenhaFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtSenhaFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblUsuarioFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtUsuarioFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblPortaFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtPortaFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblServidorFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtServidorFTPSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblNomeArquivoProdutoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtNomeArquivoProdutoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblNomeArquivoAssociadoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtNomeArquivoAssociadoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.btnPesquisarCaminhoIntegracaoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.lblCaminhoIntegracaoSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.chkHabilitarSocioTorcedor)
        Me.GroupBox5.Controls.Add(Me.txtCaminhoIntegracaoSocioTorcedor)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(772, 491)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Configurações para Sócio Torcedor"
        '
        'btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor
        '
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Enabled = False
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Location = New System.Drawing.Point(669, 286)
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Name = "btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor"
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Size = New System.Drawing.Size(75, 23)
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.TabIndex = 11
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Text = "Procurar"
        Me.btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.UseVisualStyleBackColor = True
        '
        'lblCaminhoSaidaIntegracaoSocioTorcedor
        '
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.AutoSize = True
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.Location = New System.Drawing.Point(6, 290)
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.Name = "lblCaminhoSaidaIntegracaoSocioTorcedor"
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.Size = New System.Drawing.Size(242, 13)
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.TabIndex = 279
        Me.lblCaminhoSaidaIntegracaoSocioTorcedor.Text = "Caminho para Saída dos Arquivos de Integração:"
        '
        'txtCaminhoSaidaIntegracaoSocioTorcedor
        '
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Enabled = False
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Location = New System.Drawing.Point(261, 288)
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.MaxLength = 500
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.MostrarMensagem = True
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Name = "txtCaminhoSaidaIntegracaoSocioTorcedor"
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Size = New System.Drawing.Size(402, 20)
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.TabIndex = 10
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Tag = ""
        Me.txtCaminhoSaidaIntegracaoSocioTorcedor.Text = "C:\Ms\Misterchefnet\Retaguarda\Arquivos\Saida"
        '
        'chkGravarLogUploadSocioTorcedor
        '
        Me.chkGravarLogUploadSocioTorcedor.Location = New System.Drawing.Point(259, 30)
        Me.chkGravarLogUploadSocioTorcedor.Name = "chkGravarLogUploadSocioTorcedor"
        Me.chkGravarLogUploadSocioTorcedor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkGravarLogUploadSocioTorcedor.Properties.Appearance.Options.UseForeColor = True
        Me.chkGravarLogUploadSocioTorcedor.Properties.Caption = "Gravar Log do Upload de Arquivos Gerados"
        Me.chkGravarLogUploadSocioTorcedor.Size = New System.Drawing.Size(307, 19)
        Me.chkGravarLogUploadSocioTorcedor.TabIndex = 1
        Me.chkGravarLogUploadSocioTorcedor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lblSenhaFTPSocioTorcedor
        '
        Me.lblSenhaFTPSocioTorcedor.AutoSize = True
        Me.lblSenhaFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblSenhaFTPSocioTorcedor.Location = New System.Drawing.Point(6, 253)
        Me.lblSenhaFTPSocioTorcedor.Name = "lblSenhaFTPSocioTorcedor"
        Me.lblSenhaFTPSocioTorcedor.Size = New System.Drawing.Size(191, 13)
        Me.lblSenhaFTPSocioTorcedor.TabIndex = 276
        Me.lblSenhaFTPSocioTorcedor.Text = "Senha do Servidor FTP de Integração:"
        '
        'txtSenhaFTPSocioTorcedor
        '
        Me.txtSenhaFTPSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenhaFTPSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtSenhaFTPSocioTorcedor.Enabled = False
        Me.txtSenhaFTPSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenhaFTPSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtSenhaFTPSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaFTPSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSenhaFTPSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSenhaFTPSocioTorcedor.Location = New System.Drawing.Point(261, 251)
        Me.txtSenhaFTPSocioTorcedor.MaxLength = 20
        Me.txtSenhaFTPSocioTorcedor.MostrarMensagem = True
        Me.txtSenhaFTPSocioTorcedor.Name = "txtSenhaFTPSocioTorcedor"
        Me.txtSenhaFTPSocioTorcedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaFTPSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtSenhaFTPSocioTorcedor.TabIndex = 9
        Me.txtSenhaFTPSocioTorcedor.Tag = ""
        Me.txtSenhaFTPSocioTorcedor.Text = "<FTP_PASSWORD>"
        '
        'lblUsuarioFTPSocioTorcedor
        '
        Me.lblUsuarioFTPSocioTorcedor.AutoSize = True
        Me.lblUsuarioFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblUsuarioFTPSocioTorcedor.Location = New System.Drawing.Point(6, 214)
        Me.lblUsuarioFTPSocioTorcedor.Name = "lblUsuarioFTPSocioTorcedor"
        Me.lblUsuarioFTPSocioTorcedor.Size = New System.Drawing.Size(197, 13)
        Me.lblUsuarioFTPSocioTorcedor.TabIndex = 274
        Me.lblUsuarioFTPSocioTorcedor.Text = "Usuário do Servidor FTP de Integração:"
        '
        'txtUsuarioFTPSocioTorcedor
        '
        Me.txtUsuarioFTPSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUsuarioFTPSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtUsuarioFTPSocioTorcedor.Enabled = False
        Me.txtUsuarioFTPSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUsuarioFTPSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtUsuarioFTPSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtUsuarioFTPSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUsuarioFTPSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtUsuarioFTPSocioTorcedor.Location = New System.Drawing.Point(261, 212)
        Me.txtUsuarioFTPSocioTorcedor.MaxLength = 20
        Me.txtUsuarioFTPSocioTorcedor.MostrarMensagem = True
        Me.txtUsuarioFTPSocioTorcedor.Name = "txtUsuarioFTPSocioTorcedor"
        Me.txtUsuarioFTPSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtUsuarioFTPSocioTorcedor.TabIndex = 8
        Me.txtUsuarioFTPSocioTorcedor.Tag = ""
        Me.txtUsuarioFTPSocioTorcedor.Text = "ftpsocio"
        '
        'lblPortaFTPSocioTorcedor
        '
        Me.lblPortaFTPSocioTorcedor.AutoSize = True
        Me.lblPortaFTPSocioTorcedor.Enabled = False
        Me.lblPortaFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblPortaFTPSocioTorcedor.Location = New System.Drawing.Point(6, 396)
        Me.lblPortaFTPSocioTorcedor.Name = "lblPortaFTPSocioTorcedor"
        Me.lblPortaFTPSocioTorcedor.Size = New System.Drawing.Size(187, 13)
        Me.lblPortaFTPSocioTorcedor.TabIndex = 272
        Me.lblPortaFTPSocioTorcedor.Text = "Porta do Servidor FTP de Integração:"
        Me.lblPortaFTPSocioTorcedor.Visible = False
        '
        'txtPortaFTPSocioTorcedor
        '
        Me.txtPortaFTPSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPortaFTPSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtPortaFTPSocioTorcedor.Enabled = False
        Me.txtPortaFTPSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPortaFTPSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtPortaFTPSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortaFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtPortaFTPSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPortaFTPSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtPortaFTPSocioTorcedor.Location = New System.Drawing.Point(261, 394)
        Me.txtPortaFTPSocioTorcedor.MaxLength = 10
        Me.txtPortaFTPSocioTorcedor.MostrarMensagem = True
        Me.txtPortaFTPSocioTorcedor.Name = "txtPortaFTPSocioTorcedor"
        Me.txtPortaFTPSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtPortaFTPSocioTorcedor.TabIndex = 7
        Me.txtPortaFTPSocioTorcedor.Tag = ""
        Me.txtPortaFTPSocioTorcedor.Visible = False
        '
        'lblServidorFTPSocioTorcedor
        '
        Me.lblServidorFTPSocioTorcedor.AutoSize = True
        Me.lblServidorFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblServidorFTPSocioTorcedor.Location = New System.Drawing.Point(6, 179)
        Me.lblServidorFTPSocioTorcedor.Name = "lblServidorFTPSocioTorcedor"
        Me.lblServidorFTPSocioTorcedor.Size = New System.Drawing.Size(206, 13)
        Me.lblServidorFTPSocioTorcedor.TabIndex = 270
        Me.lblServidorFTPSocioTorcedor.Text = "Endereço do Servidor FTP de Integração:"
        '
        'txtServidorFTPSocioTorcedor
        '
        Me.txtServidorFTPSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtServidorFTPSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtServidorFTPSocioTorcedor.Enabled = False
        Me.txtServidorFTPSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtServidorFTPSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtServidorFTPSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServidorFTPSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtServidorFTPSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtServidorFTPSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtServidorFTPSocioTorcedor.Location = New System.Drawing.Point(261, 177)
        Me.txtServidorFTPSocioTorcedor.MaxLength = 500
        Me.txtServidorFTPSocioTorcedor.MostrarMensagem = True
        Me.txtServidorFTPSocioTorcedor.Name = "txtServidorFTPSocioTorcedor"
        Me.txtServidorFTPSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtServidorFTPSocioTorcedor.TabIndex = 6
        Me.txtServidorFTPSocioTorcedor.Tag = ""
        Me.txtServidorFTPSocioTorcedor.Text = "ftp.socio.example:9120/FTPSocio"
        '
        'lblNomeArquivoProdutoSocioTorcedor
        '
        Me.lblNomeArquivoProdutoSocioTorcedor.AutoSize = True
        Me.lblNomeArquivoProdutoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeArquivoProdutoSocioTorcedor.Location = New System.Drawing.Point(6, 145)
        Me.lblNomeArquivoProdutoSocioTorcedor.Name = "lblNomeArquivoProdutoSocioTorcedor"
        Me.lblNomeArquivoProdutoSocioTorcedor.Size = New System.Drawing.Size(154, 13)
        Me.lblNomeArquivoProdutoSocioTorcedor.TabIndex = 268
        Me.lblNomeArquivoProdutoSocioTorcedor.Text = "Nome do Arquivo de Produtos:"
        '
        'txtNomeArquivoProdutoSocioTorcedor
        '
        Me.txtNomeArquivoProdutoSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeArquivoProdutoSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtNomeArquivoProdutoSocioTorcedor.Enabled = False
        Me.txtNomeArquivoProdutoSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeArquivoProdutoSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtNomeArquivoProdutoSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeArquivoProdutoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeArquivoProdutoSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeArquivoProdutoSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtNomeArquivoProdutoSocioTorcedor.Location = New System.Drawing.Point(261, 143)
        Me.txtNomeArquivoProdutoSocioTorcedor.MaxLength = 50
        Me.txtNomeArquivoProdutoSocioTorcedor.MostrarMensagem = True
        Me.txtNomeArquivoProdutoSocioTorcedor.Name = "txtNomeArquivoProdutoSocioTorcedor"
        Me.txtNomeArquivoProdutoSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtNomeArquivoProdutoSocioTorcedor.TabIndex = 5
        Me.txtNomeArquivoProdutoSocioTorcedor.Tag = ""
        Me.txtNomeArquivoProdutoSocioTorcedor.Text = "ProdutosSocio.txt"
        '
        'lblNomeArquivoAssociadoSocioTorcedor
        '
        Me.lblNomeArquivoAssociadoSocioTorcedor.AutoSize = True
        Me.lblNomeArquivoAssociadoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeArquivoAssociadoSocioTorcedor.Location = New System.Drawing.Point(6, 111)
        Me.lblNomeArquivoAssociadoSocioTorcedor.Name = "lblNomeArquivoAssociadoSocioTorcedor"
        Me.lblNomeArquivoAssociadoSocioTorcedor.Size = New System.Drawing.Size(164, 13)
        Me.lblNomeArquivoAssociadoSocioTorcedor.TabIndex = 266
        Me.lblNomeArquivoAssociadoSocioTorcedor.Text = "Nome do Arquivo de Associados:"
        '
        'txtNomeArquivoAssociadoSocioTorcedor
        '
        Me.txtNomeArquivoAssociadoSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeArquivoAssociadoSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtNomeArquivoAssociadoSocioTorcedor.Enabled = False
        Me.txtNomeArquivoAssociadoSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeArquivoAssociadoSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtNomeArquivoAssociadoSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeArquivoAssociadoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeArquivoAssociadoSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeArquivoAssociadoSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtNomeArquivoAssociadoSocioTorcedor.Location = New System.Drawing.Point(261, 109)
        Me.txtNomeArquivoAssociadoSocioTorcedor.MaxLength = 50
        Me.txtNomeArquivoAssociadoSocioTorcedor.MostrarMensagem = True
        Me.txtNomeArquivoAssociadoSocioTorcedor.Name = "txtNomeArquivoAssociadoSocioTorcedor"
        Me.txtNomeArquivoAssociadoSocioTorcedor.Size = New System.Drawing.Size(267, 20)
        Me.txtNomeArquivoAssociadoSocioTorcedor.TabIndex = 4
        Me.txtNomeArquivoAssociadoSocioTorcedor.Tag = ""
        Me.txtNomeArquivoAssociadoSocioTorcedor.Text = "AssociadosSocio.txt"
        '
        'btnPesquisarCaminhoIntegracaoSocioTorcedor
        '
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.Enabled = False
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.Location = New System.Drawing.Point(669, 71)
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.Name = "btnPesquisarCaminhoIntegracaoSocioTorcedor"
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.Size = New System.Drawing.Size(75, 23)
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.TabIndex = 3
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.Text = "Procurar"
        Me.btnPesquisarCaminhoIntegracaoSocioTorcedor.UseVisualStyleBackColor = True
        '
        'lblCaminhoIntegracaoSocioTorcedor
        '
        Me.lblCaminhoIntegracaoSocioTorcedor.AutoSize = True
        Me.lblCaminhoIntegracaoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.lblCaminhoIntegracaoSocioTorcedor.Location = New System.Drawing.Point(6, 75)
        Me.lblCaminhoIntegracaoSocioTorcedor.Name = "lblCaminhoIntegracaoSocioTorcedor"
        Me.lblCaminhoIntegracaoSocioTorcedor.Size = New System.Drawing.Size(193, 13)
        Me.lblCaminhoIntegracaoSocioTorcedor.TabIndex = 263
        Me.lblCaminhoIntegracaoSocioTorcedor.Text = "Caminho para Arquivos de Integração:"
        '
        'chkHabilitarSocioTorcedor
        '
        Me.chkHabilitarSocioTorcedor.Location = New System.Drawing.Point(7, 30)
        Me.chkHabilitarSocioTorcedor.Name = "chkHabilitarSocioTorcedor"
        Me.chkHabilitarSocioTorcedor.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkHabilitarSocioTorcedor.Properties.Appearance.Options.UseForeColor = True
        Me.chkHabilitarSocioTorcedor.Properties.Caption = "Habilitar Sócio Torcedor"
        Me.chkHabilitarSocioTorcedor.Size = New System.Drawing.Size(198, 19)
        Me.chkHabilitarSocioTorcedor.TabIndex = 0
        Me.chkHabilitarSocioTorcedor.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCaminhoIntegracaoSocioTorcedor
        '
        Me.txtCaminhoIntegracaoSocioTorcedor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoIntegracaoSocioTorcedor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtCaminhoIntegracaoSocioTorcedor.Enabled = False
        Me.txtCaminhoIntegracaoSocioTorcedor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoIntegracaoSocioTorcedor.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtCaminhoIntegracaoSocioTorcedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoIntegracaoSocioTorcedor.ForeColor = System.Drawing.Color.Navy
        Me.txtCaminhoIntegracaoSocioTorcedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCaminhoIntegracaoSocioTorcedor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtCaminhoIntegracaoSocioTorcedor.Location = New System.Drawing.Point(261, 73)
        Me.txtCaminhoIntegracaoSocioTorcedor.MaxLength = 500
        Me.txtCaminhoIntegracaoSocioTorcedor.MostrarMensagem = True
        Me.txtCaminhoIntegracaoSocioTorcedor.Name = "txtCaminhoIntegracaoSocioTorcedor"
        Me.txtCaminhoIntegracaoSocioTorcedor.Size = New System.Drawing.Size(402, 20)
        Me.txtCaminhoIntegracaoSocioTorcedor.TabIndex = 2
        Me.txtCaminhoIntegracaoSocioTorcedor.Tag = ""
        Me.txtCaminhoIntegracaoSocioTorcedor.Text = "C:\Ms\Misterchefnet\Retaguarda\Arquivos"
        '
        'TabPage_Config_Compras
        '
        Me.TabPage_Config_Compras.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Compras.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Compras.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Compras.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Compras.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Compras.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Compras.Controls.Add(Me.StiGroupBox4)
        Me.TabPage_Config_Compras.Name = "TabPage_Config_Compras"
        Me.TabPage_Config_Compras.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Compras.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Compras.Text = "Com&pras"
        '
        'StiGroupBox4
        '
        Me.StiGroupBox4.Controls.Add(Me.chkCompras_Atualizar_Preco_Custo_Compostos)
        Me.StiGroupBox4.Controls.Add(Me.chkCompras_Enviar_Pedido_Email)
        Me.StiGroupBox4.Controls.Add(Me.StiGroupBox22)
        Me.StiGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiGroupBox4.Location = New System.Drawing.Point(10, 10)
        Me.StiGroupBox4.Name = "StiGroupBox4"
        Me.StiGroupBox4.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox4.Size = New System.Drawing.Size(772, 491)
        Me.StiGroupBox4.TabIndex = 0
        Me.StiGroupBox4.TabStop = False
        '
        'chkCompras_Atualizar_Preco_Custo_Compostos
        '
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Location = New System.Drawing.Point(24, 240)
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Name = "chkCompras_Atualizar_Preco_Custo_Compostos"
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Properties.Appearance.Options.UseForeColor = True
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Properties.Caption = "Atualizar Preço de Custo dos Produtos Compostos ao Concluir um Pedido de Compra"
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.Size = New System.Drawing.Size(472, 19)
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.TabIndex = 3
        Me.chkCompras_Atualizar_Preco_Custo_Compostos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkCompras_Enviar_Pedido_Email
        '
        Me.chkCompras_Enviar_Pedido_Email.Location = New System.Drawing.Point(24, 16)
        Me.chkCompras_Enviar_Pedido_Email.Name = "chkCompras_Enviar_Pedido_Email"
        Me.chkCompras_Enviar_Pedido_Email.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCompras_Enviar_Pedido_Email.Properties.Appearance.Options.UseForeColor = True
        Me.chkCompras_Enviar_Pedido_Email.Properties.Caption = "Enviar Pedido de Compra por Email"
        Me.chkCompras_Enviar_Pedido_Email.Size = New System.Drawing.Size(368, 19)
        Me.chkCompras_Enviar_Pedido_Email.TabIndex = 2
        Me.chkCompras_Enviar_Pedido_Email.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'StiGroupBox22
        '
        Me.StiGroupBox22.Controls.Add(Me.Label50)
        Me.StiGroupBox22.Controls.Add(Me.txtCompras_SMTPUsuario)
        Me.StiGroupBox22.Controls.Add(Me.Label49)
        Me.StiGroupBox22.Controls.Add(Me.txtCompras_Servidor_SMTP)
        Me.StiGroupBox22.Controls.Add(Me.txtCompras_Endereco_Email)
        Me.StiGroupBox22.Controls.Add(Me.lblComprasServidorSMTP)
        Me.StiGroupBox22.Controls.Add(Me.lblComprasEmail)
        Me.StiGroupBox22.Controls.Add(Me.txtCompras_Nome_Exibicao_Email)
        Me.StiGroupBox22.Controls.Add(Me.txtCompras_SMTPSenha)
        Me.StiGroupBox22.Controls.Add(Me.lblComprasNomeEmail)
        Me.StiGroupBox22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox22.Location = New System.Drawing.Point(16, 40)
        Me.StiGroupBox22.Name = "StiGroupBox22"
        Me.StiGroupBox22.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox22.Size = New System.Drawing.Size(392, 192)
        Me.StiGroupBox22.TabIndex = 1
        Me.StiGroupBox22.TabStop = False
        Me.StiGroupBox22.Text = " SMTP"
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Navy
        Me.Label50.Location = New System.Drawing.Point(16, 122)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 20)
        Me.Label50.TabIndex = 262
        Me.Label50.Text = "SMTP Senha:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompras_SMTPUsuario
        '
        Me.txtCompras_SMTPUsuario.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCompras_SMTPUsuario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtCompras_SMTPUsuario.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCompras_SMTPUsuario.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtCompras_SMTPUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras_SMTPUsuario.ForeColor = System.Drawing.Color.Navy
        Me.txtCompras_SMTPUsuario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCompras_SMTPUsuario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
        Me.txtCompras_SMTPUsuario.Location = New System.Drawing.Point(120, 90)
        Me.txtCompras_SMTPUsuario.MaxLength = 100
        Me.txtCompras_SMTPUsuario.MostrarMensagem = True
        Me.txtCompras_SMTPUsuario.Name = "txtCompras_SMTPUsuario"
        Me.txtCompras_SMTPUsuario.Size = New System.Drawing.Size(256, 20)
        Me.txtCompras_SMTPUsuario.TabIndex = 3
        Me.txtCompras_SMTPUsuario.Tag = "OBRIGATORIO"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Navy
        Me.Label49.Location = New System.Drawing.Point(16, 90)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 20)
        Me.Label49.TabIndex = 260
        Me.Label49.Text = "SMTP Usuário:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompras_Servidor_SMTP
        '
        Me.txtCompras_Servidor_SMTP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCompras_Servidor_SMTP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Transparente
        Me.txtCompras_Servidor_SMTP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCompras_Servidor_SMTP.Foco = Controles.TextoNumerico.TipoGotFocus.MarcarTexto
        Me.txtCompras_Servidor_SMTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras_Servidor_SMTP.ForeColor = System.Drawing.Color.Navy
        Me.txtCompras_Servidor_SMTP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCompras_Servidor_SMTP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todos
    End Sub
End Class
