Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        CType(Me.chkBoqueta_Imprimir_Balcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnBoquetaCartao.SuspendLayout()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Cartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnBoquetaMesa.SuspendLayout()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoqueta_Imprimir_Mesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_NFe.SuspendLayout()
        Me.gboxNfe.SuspendLayout()
        Me.grpParametrosGeraisNFCe.SuspendLayout()
        CType(Me.chkNFCe_AssinarXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFCe_SincronizarRelogio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFCe_ValidarNCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox31.SuspendLayout()
        CType(Me.chkNFCe_ApresentarTextoLeiOlhoNoImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFCe_ProcessamentoSincrono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFCe_Homologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox32.SuspendLayout()
        CType(Me.chkNFe_ApresentarTextoLeiOlhoNoImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox42.SuspendLayout()
        CType(Me.chkAssinarXMLNFe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFe_Homologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFe_Habilitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNFe_Impressao_DANFE_Retrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_CV09.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.chkImprimirCupomAdicionalFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarGuilhotinhaFechamentoCupom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProgramarHorarioVeraoECF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransmitirReducaoZSefaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_Fidelidade.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.gbParametrosServicoFidelidadeWeb.SuspendLayout()
        Me.gbFidelidadeWeb.SuspendLayout()
        CType(Me.chkFidelidade_PontosDobroSemanaAniversario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidade_FidelidadeWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidade_ExibirSaldodePontosnoRecebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidade_ImprimirSaldoFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.chkControle_Fidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_Pedido_Venda.SuspendLayout()
        Me.grpPedidoVendaConfigFrete.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkCobrarTaxaEntregaComoFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnderecoCliFinalNaNfeRetornoComodato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnderecoCliFinalNaNfeRetornoConsignacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage_Config_SocioTorcedor.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.chkGravarLogUploadSocioTorcedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarSocioTorcedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_Compras.SuspendLayout()
        Me.StiGroupBox4.SuspendLayout()
        CType(Me.chkCompras_Atualizar_Preco_Custo_Compostos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompras_Enviar_Pedido_Email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox22.SuspendLayout()
        Me.TabPage_Config_Monitor.SuspendLayout()
        Me.StiGroupBox12.SuspendLayout()
        Me.pnlMonitorStatioKDS.SuspendLayout()
        CType(Me.cbCopa10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNenhum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCozinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa10_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa9_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNenhum_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa8_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCozinha_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbBar_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa7_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa6_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa5_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa4_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa3_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCopa2_S, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonitorEntrega.SuspendLayout()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Entrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonitorBalcao.SuspendLayout()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Balcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonitorCartao.SuspendLayout()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Cartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonitorMesa.SuspendLayout()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Nenhum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Cozinha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa_Copa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonitor_Imprimir_Mesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_FTP.SuspendLayout()
        Me.StiGroupBox37.SuspendLayout()
        Me.StiGroupBox38.SuspendLayout()
        Me.TabPage_Config_EMail.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbEmailDebitoAutomatico.SuspendLayout()
        Me.StiGroupBox39.SuspendLayout()
        Me.gbConteudoEmail.SuspendLayout()
        Me.TabPage_Config_Usuarios.SuspendLayout()
        Me.StiGroupBox17.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_Combo.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage_Config_Rede.SuspendLayout()
        Me.gboxRede.SuspendLayout()
        Me.TabPage_Config_Financeiro.SuspendLayout()
        Me.StiGroupBox8.SuspendLayout()
        CType(Me.chkFinanceiro_Usar_Controle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Config_Conecta.SuspendLayout()
        Me.gboxConectaLogin.SuspendLayout()
        Me.StiGroupBox34.SuspendLayout()
        Me.StiGroupBox33.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlConfiguracoes
        '
        Me.TabControlConfiguracoes.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabControlConfiguracoes.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.TabControlConfiguracoes.Appearance.Options.UseBackColor = True
        Me.TabControlConfiguracoes.Appearance.Options.UseForeColor = True
        Me.TabControlConfiguracoes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TabControlConfiguracoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlConfiguracoes.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.TabControlConfiguracoes.Location = New System.Drawing.Point(0, 37)
        Me.TabControlConfiguracoes.MultiLine = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabControlConfiguracoes.Name = "TabControlConfiguracoes"
        Me.TabControlConfiguracoes.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.TabControlConfiguracoes.PaintStyleName = "Office2003"
        Me.TabControlConfiguracoes.SelectedTabPage = Me.TabPage_Config_Geral
        Me.TabControlConfiguracoes.Size = New System.Drawing.Size(794, 535)
        Me.TabControlConfiguracoes.TabIndex = 0
        Me.TabControlConfiguracoes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage_Config_Geral, Me.TabPage_Config_Vendas, Me.TabPage_Config_Cartao_Consumo, Me.TabPage_Config_Cartao_Consumo_2, Me.TabPage_Config_Conta, Me.TabPage_Config_Fechamento_Caixa, Me.TabPage_Config_Perifericos, Me.TabPage_Config_TEF, Me.TabPage_Config_Balcao, Me.TabPage_Config_Entregas, Me.TabPage_Config_Controles, Me.TabPage_Config_Multilojas, Me.TabPage_Config_DadosFiscaisCnfm, Me.TabPage_Config_Boqueta, Me.TabPage_Config_NFe, Me.TabPage_Config_CV09, Me.TabPage_Config_Fidelidade, Me.TabPage_Config_Pedido_Venda, Me.TabPage_Config_SocioTorcedor, Me.TabPage_Config_Compras, Me.TabPage_Config_Monitor, Me.TabPage_Config_FTP, Me.TabPage_Config_EMail, Me.TabPage_Config_Usuarios, Me.TabPage_Config_Combo, Me.TabPage_Config_Rede, Me.TabPage_Config_Financeiro, Me.TabPage_Config_Conecta})
        '
        'TabPage_Config_Geral
        '
        Me.TabPage_Config_Geral.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Geral.Appearance.Header.Options.UseForeColor = True
        Me.TabPage_Config_Geral.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage_Config_Geral.Appearance.HeaderActive.Options.UseForeColor = True
        Me.TabPage_Config_Geral.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage_Config_Geral.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.TabPage_Config_Geral.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPage_Config_Geral.Appearance.PageClient.Options.UseForeColor = True
        Me.TabPage_Config_Geral.Controls.Add(Me.gbox15)
        Me.TabPage_Config_Geral.Name = "TabPage_Config_Geral"
        Me.TabPage_Config_Geral.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage_Config_Geral.Size = New System.Drawing.Size(792, 511)
        Me.TabPage_Config_Geral.Text = "&Geral"
        '
        'gbox15
        '
        Me.gbox15.Controls.Add(Me.TxtGeral_PerfilPafBloq)
        Me.gbox15.Controls.Add(Me.LabelPerfilPaf)
        Me.gbox15.Controls.Add(Me.chkConcessaoDF)
        Me.gbox15.Controls.Add(Me.txtGeral_Email)
        Me.gbox15.Controls.Add(Me.Label45)
        Me.gbox15.Controls.Add(Me.Label41)
        Me.gbox15.Controls.Add(Me.txtGeral_CEP)
        Me.gbox15.Controls.Add(Me.Label38)
        Me.gbox15.Controls.Add(Me.txtGeral_Pais)
        Me.gbox15.Controls.Add(Me.Label39)
        Me.gbox15.Controls.Add(Me.txtLoja)
        Me.gbox15.Controls.Add(Me.Label30)
        Me.gbox15.Controls.Add(Me.txtGeral_IE)
        Me.gbox15.Controls.Add(Me.Label26)
        Me.gbox15.Controls.Add(Me.txtGeral_CGC)
        Me.gbox15.Controls.Add(Me.Label25)
        Me.gbox15.Controls.Add(Me.Label20)
        Me.gbox15.Controls.Add(Me.Label18)
        Me.gbox15.Controls.Add(Me.Label17)
        Me.gbox15.Controls.Add(Me.Label15)
        Me.gbox15.Controls.Add(Me.PbGeral_LogoTipo)
        Me.gbox15.Controls.Add(Me.txtGeral_Endereco)
        Me.gbox15.Controls.Add(Me.txtGeral_Nome_Fantasia)
        Me.gbox15.Controls.Add(Me.txtGeral_Licenca)
        Me.gbox15.Controls.Add(Me.txtGeral_Razao_Social)
        Me.gbox15.Controls.Add(Me.txtGeral_Bairro)
        Me.gbox15.Controls.Add(Me.txtGeral_Fax)
        Me.gbox15.Controls.Add(Me.txtGeral_Cidade)
        Me.gbox15.Controls.Add(Me.txtGeral_DDD)
        Me.gbox15.Controls.Add(Me.txtGeral_UF)
        Me.gbox15.Controls.Add(Me.txtGeral_Telefone)
        Me.gbox15.Controls.Add(Me.Label16)
        Me.gbox15.Controls.Add(Me.Label24)
        Me.gbox15.Controls.Add(Me.Label28)
        Me.gbox15.Controls.Add(Me.Label31)
        Me.gbox15.Controls.Add(Me.Label21)
        Me.gbox15.Controls.Add(Me.Label1)
        Me.gbox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbox15.Location = New System.Drawing.Point(10, 10)
        Me.gbox15.Name = "gbox15"
        Me.gbox15.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbox15.Size = New System.Drawing.Size(772, 491)
        Me.gbox15.TabIndex = 0
        '
        'TxtGeral_PerfilPafBloq
        '
        Me.TxtGeral_PerfilPafBloq.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.TxtGeral_PerfilPafBloq.BackColor = System.Drawing.Color.White
        Me.TxtGeral_PerfilPafBloq.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.TxtGeral_PerfilPafBloq.Enabled = False
        Me.TxtGeral_PerfilPafBloq.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.TxtGeral_PerfilPafBloq.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.TxtGeral_PerfilPafBloq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGeral_PerfilPafBloq.ForeColor = System.Drawing.Color.Navy
        Me.TxtGeral_PerfilPafBloq.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.TxtGeral_PerfilPafBloq.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.TxtGeral_PerfilPafBloq.Location = New System.Drawing.Point(152, 426)
        Me.TxtGeral_PerfilPafBloq.MaxLength = 100
        Me.TxtGeral_PerfilPafBloq.MostrarMensagem = True
        Me.TxtGeral_PerfilPafBloq.Name = "TxtGeral_PerfilPafBloq"
        Me.TxtGeral_PerfilPafBloq.ReadOnly = True
        Me.TxtGeral_PerfilPafBloq.Size = New System.Drawing.Size(26, 20)
        Me.TxtGeral_PerfilPafBloq.TabIndex = 330
        Me.TxtGeral_PerfilPafBloq.TabStop = False
        Me.TxtGeral_PerfilPafBloq.Tag = ""
        '
        'LabelPerfilPaf
        '
        Me.LabelPerfilPaf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPerfilPaf.ForeColor = System.Drawing.Color.Navy
        Me.LabelPerfilPaf.Location = New System.Drawing.Point(35, 426)
        Me.LabelPerfilPaf.Name = "LabelPerfilPaf"
        Me.LabelPerfilPaf.Size = New System.Drawing.Size(114, 20)
        Me.LabelPerfilPaf.TabIndex = 331
        Me.LabelPerfilPaf.Text = "Perfil PAF:"
        Me.LabelPerfilPaf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkConcessaoDF
        '
        Me.chkConcessaoDF.Location = New System.Drawing.Point(422, 264)
        Me.chkConcessaoDF.Name = "chkConcessaoDF"
        Me.chkConcessaoDF.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConcessaoDF.Properties.Appearance.Options.UseForeColor = True
        Me.chkConcessaoDF.Properties.Caption = "Programa de Concessão de Crédito"
        Me.chkConcessaoDF.Size = New System.Drawing.Size(203, 19)
        Me.chkConcessaoDF.TabIndex = 329
        Me.chkConcessaoDF.Tag = "Estabelecimento incluído no programa de concessão de créditos - LEI nº 4.159/08."
        '
        'txtGeral_Email
        '
        Me.txtGeral_Email.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Email.BackColor = System.Drawing.Color.White
        Me.txtGeral_Email.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Email.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Email.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Email.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Email.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Email.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Email.Location = New System.Drawing.Point(152, 392)
        Me.txtGeral_Email.MaxLength = 100
        Me.txtGeral_Email.MostrarMensagem = True
        Me.txtGeral_Email.Name = "txtGeral_Email"
        Me.txtGeral_Email.Size = New System.Drawing.Size(256, 20)
        Me.txtGeral_Email.TabIndex = 15
        Me.txtGeral_Email.Tag = "OBRIGATORIO"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Navy
        Me.Label45.Location = New System.Drawing.Point(108, 390)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 20)
        Me.Label45.TabIndex = 327
        Me.Label45.Text = "Email:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.Location = New System.Drawing.Point(559, 188)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(204, 20)
        Me.Label41.TabIndex = 325
        Me.Label41.Text = "Clique na imagem para trocar o logotipo"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label41.Visible = False
        '
        'txtGeral_CEP
        '
        Me.txtGeral_CEP.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_CEP.BackColor = System.Drawing.Color.White
        Me.txtGeral_CEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_CEP.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_CEP.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_CEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_CEP.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_CEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cep
        Me.txtGeral_CEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_CEP.Location = New System.Drawing.Point(152, 296)
        Me.txtGeral_CEP.MaxLength = 10
        Me.txtGeral_CEP.MostrarMensagem = True
        Me.txtGeral_CEP.Name = "txtGeral_CEP"
        Me.txtGeral_CEP.ReadOnly = True
        Me.txtGeral_CEP.Size = New System.Drawing.Size(80, 20)
        Me.txtGeral_CEP.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Location = New System.Drawing.Point(116, 296)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 20)
        Me.Label38.TabIndex = 324
        Me.Label38.Text = "CEP:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGeral_Pais
        '
        Me.txtGeral_Pais.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Pais.BackColor = System.Drawing.Color.White
        Me.txtGeral_Pais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Pais.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Pais.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Pais.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Pais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Pais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Pais.Location = New System.Drawing.Point(288, 296)
        Me.txtGeral_Pais.MaxLength = 50
        Me.txtGeral_Pais.MostrarMensagem = True
        Me.txtGeral_Pais.Name = "txtGeral_Pais"
        Me.txtGeral_Pais.Size = New System.Drawing.Size(120, 20)
        Me.txtGeral_Pais.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Location = New System.Drawing.Point(248, 296)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 20)
        Me.Label39.TabIndex = 322
        Me.Label39.Text = "País:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoja
        '
        Me.txtLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtLoja.BackColor = System.Drawing.Color.White
        Me.txtLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtLoja.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtLoja.Location = New System.Drawing.Point(336, 40)
        Me.txtLoja.MaxLength = 4
        Me.txtLoja.MostrarMensagem = True
        Me.txtLoja.Name = "txtLoja"
        Me.txtLoja.ReadOnly = True
        Me.txtLoja.Size = New System.Drawing.Size(72, 20)
        Me.txtLoja.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(296, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 20)
        Me.Label30.TabIndex = 317
        Me.Label30.Text = "Loja:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGeral_IE
        '
        Me.txtGeral_IE.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_IE.BackColor = System.Drawing.Color.White
        Me.txtGeral_IE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_IE.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_IE.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_IE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_IE.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_IE.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfanumerico
        Me.txtGeral_IE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_IE.Location = New System.Drawing.Point(152, 168)
        Me.txtGeral_IE.MaxLength = 50
        Me.txtGeral_IE.MostrarMensagem = True
        Me.txtGeral_IE.Name = "txtGeral_IE"
        Me.txtGeral_IE.ReadOnly = True
        Me.txtGeral_IE.Size = New System.Drawing.Size(160, 20)
        Me.txtGeral_IE.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(32, 168)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 20)
        Me.Label26.TabIndex = 313
        Me.Label26.Text = "Inscrição Estadual:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGeral_CGC
        '
        Me.txtGeral_CGC.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_CGC.BackColor = System.Drawing.Color.White
        Me.txtGeral_CGC.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_CGC.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_CGC.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_CGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_CGC.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_CGC.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cgc
        Me.txtGeral_CGC.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_CGC.Location = New System.Drawing.Point(152, 136)
        Me.txtGeral_CGC.MaxLength = 50
        Me.txtGeral_CGC.MostrarMensagem = True
        Me.txtGeral_CGC.Name = "txtGeral_CGC"
        Me.txtGeral_CGC.ReadOnly = True
        Me.txtGeral_CGC.Size = New System.Drawing.Size(160, 20)
        Me.txtGeral_CGC.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(112, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 20)
        Me.Label25.TabIndex = 311
        Me.Label25.Text = "CGC:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(98, 264)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 20)
        Me.Label20.TabIndex = 308
        Me.Label20.Text = "Cidade:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(101, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 20)
        Me.Label18.TabIndex = 307
        Me.Label18.Text = "Bairro:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(52, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 20)
        Me.Label17.TabIndex = 305
        Me.Label17.Text = "Nome Fantasia:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(64, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 20)
        Me.Label15.TabIndex = 303
        Me.Label15.Text = "Razão Social:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbGeral_LogoTipo
        '
        Me.PbGeral_LogoTipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbGeral_LogoTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbGeral_LogoTipo.Location = New System.Drawing.Point(539, 12)
        Me.PbGeral_LogoTipo.Name = "PbGeral_LogoTipo"
        Me.PbGeral_LogoTipo.Size = New System.Drawing.Size(224, 176)
        Me.PbGeral_LogoTipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbGeral_LogoTipo.TabIndex = 283
        Me.PbGeral_LogoTipo.TabStop = False
        Me.PbGeral_LogoTipo.Visible = False
        '
        'txtGeral_Endereco
        '
        Me.txtGeral_Endereco.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Endereco.BackColor = System.Drawing.Color.White
        Me.txtGeral_Endereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Endereco.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Endereco.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Endereco.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Endereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Endereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Endereco.Location = New System.Drawing.Point(152, 200)
        Me.txtGeral_Endereco.MaxLength = 100
        Me.txtGeral_Endereco.MostrarMensagem = True
        Me.txtGeral_Endereco.Name = "txtGeral_Endereco"
        Me.txtGeral_Endereco.ReadOnly = True
        Me.txtGeral_Endereco.Size = New System.Drawing.Size(256, 20)
        Me.txtGeral_Endereco.TabIndex = 6
        Me.txtGeral_Endereco.Tag = "OBRIGATORIO"
        '
        'txtGeral_Nome_Fantasia
        '
        Me.txtGeral_Nome_Fantasia.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Nome_Fantasia.BackColor = System.Drawing.Color.White
        Me.txtGeral_Nome_Fantasia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Nome_Fantasia.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Nome_Fantasia.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Nome_Fantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Nome_Fantasia.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Nome_Fantasia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Nome_Fantasia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Nome_Fantasia.Location = New System.Drawing.Point(152, 104)
        Me.txtGeral_Nome_Fantasia.MaxLength = 100
        Me.txtGeral_Nome_Fantasia.MostrarMensagem = True
        Me.txtGeral_Nome_Fantasia.Name = "txtGeral_Nome_Fantasia"
        Me.txtGeral_Nome_Fantasia.ReadOnly = True
        Me.txtGeral_Nome_Fantasia.Size = New System.Drawing.Size(328, 20)
        Me.txtGeral_Nome_Fantasia.TabIndex = 3
        '
        'txtGeral_Licenca
        '
        Me.txtGeral_Licenca.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Licenca.BackColor = System.Drawing.Color.White
        Me.txtGeral_Licenca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Licenca.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Licenca.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Licenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Licenca.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Licenca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtGeral_Licenca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Licenca.Location = New System.Drawing.Point(152, 40)
        Me.txtGeral_Licenca.MaxLength = 8
        Me.txtGeral_Licenca.MostrarMensagem = True
        Me.txtGeral_Licenca.Name = "txtGeral_Licenca"
        Me.txtGeral_Licenca.ReadOnly = True
        Me.txtGeral_Licenca.Size = New System.Drawing.Size(120, 20)
        Me.txtGeral_Licenca.TabIndex = 0
        '
        'txtGeral_Razao_Social
        '
        Me.txtGeral_Razao_Social.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Razao_Social.BackColor = System.Drawing.Color.White
        Me.txtGeral_Razao_Social.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Razao_Social.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Razao_Social.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Razao_Social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Razao_Social.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Razao_Social.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Razao_Social.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Razao_Social.Location = New System.Drawing.Point(152, 72)
        Me.txtGeral_Razao_Social.MaxLength = 100
        Me.txtGeral_Razao_Social.MostrarMensagem = True
        Me.txtGeral_Razao_Social.Name = "txtGeral_Razao_Social"
        Me.txtGeral_Razao_Social.ReadOnly = True
        Me.txtGeral_Razao_Social.Size = New System.Drawing.Size(328, 20)
        Me.txtGeral_Razao_Social.TabIndex = 2
        '
        'txtGeral_Bairro
        '
        Me.txtGeral_Bairro.AutoCompletar = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Bairro.BackColor = System.Drawing.Color.White
        Me.txtGeral_Bairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGeral_Bairro.EnterTab = Controles.TextoNumerico.SimNao.Padrão
        Me.txtGeral_Bairro.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtGeral_Bairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeral_Bairro.ForeColor = System.Drawing.Color.Navy
        Me.txtGeral_Bairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrão
        Me.txtGeral_Bairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGeral_Bairro.Location = New System.Drawing.Point(152, 232)
        Me.txtGeral_Bairro.MaxLength = 100
        Me.txtGeral_Bairro.MostrarMensagem = True
        Me.txtGeral_Bairro.Name = "txtGeral_Bairro"
        Me.txtGeral_Bairro.Size = New System.Drawing.Size(256, 20)
        Me.txtGeral_Bairro.TabIndex = 7
        Me.txtGeral_Bairro.Tag = "OBRIGATORIO"
    End Sub

End Class
