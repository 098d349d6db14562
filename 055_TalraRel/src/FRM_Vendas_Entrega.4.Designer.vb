Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega))
        Me.PbMenuCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastro_Produtos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Tickets = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Cartoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Funcionarios = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Clientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Observacoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Motivos_Cancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Grupo_Subgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Descontos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Ruas_CEP = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAssinadas = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCaixa = New Pelvatra.PowerTouch.PowerButton
        Me.PbMapaEntrega = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Ultimo_Cupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaRecebimentos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Ultimo_Recebimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuResumo_Movimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechamento_Caixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReimprimeCaixas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Produtos_Vendidos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Caixas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Cupons = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSangria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTroco_Extra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuControle_Entregadores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCardapio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaPedidos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaResumo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRetiradaCaixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscal = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFiscalPAFECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalReducaoZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorioSintegra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorioTipo60Mestre = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorioTipo60Analitico = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorioMapaResumo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalRelatorioTabelaProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalTEF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEFADMGP = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEFCancelamentoGP = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEFADMHipercard = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEFCancelamentoHipercard = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscalNumeroNota = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNPedido = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuNPedidoCentral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGaveta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRepeteUltimoPedido = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRecebimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Novo_Cliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuListarPedidosAnteriores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRepetePedidoSelecionado = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRepique = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaPrograma = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcura_Clientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Operacao_F8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Ultimo_Item = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Todo_Pedido = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Item = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaDesconto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRecebimentoEntregador = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaBalcao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuHistoricoCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLancarProdutoCortesia = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuColocaAtendimentoEspera = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLiquidaPontoCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.pwbMenuStatusCaptura = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraNomeProprietario = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Timer1 = New System.Timers.Timer
        Me.pboxMesaCartaoAberto = New System.Windows.Forms.PictureBox
        Me.pboxMesaCartaoFechado = New System.Windows.Forms.PictureBox
        Me.pboxSemMesaCartao = New System.Windows.Forms.PictureBox
        Me.txtVersaoAtual = New Pelvatra.PowerTouch.PowerButton
        Me.lblOperador = New Pelvatra.PowerTouch.PowerButton
        Me.txtHora = New Pelvatra.PowerTouch.PowerButton
        Me.txtOperador = New Pelvatra.PowerTouch.PowerButton
        Me.Barra_Menu = New Pelvatra.PowerTouch.PowerButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PbHeaderPreco = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderQtde = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderValor = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderProduto = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderCodigo = New Pelvatra.PowerTouch.PowerButton
        Me.lstProduto = New System.Windows.Forms.ListView
        Me.ColumnCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaProduto = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtde = New System.Windows.Forms.ColumnHeader
        Me.ColunaPreco = New System.Windows.Forms.ColumnHeader
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader
        Me.ColunaAtentende = New System.Windows.Forms.ColumnHeader
        Me.ColunaItem = New System.Windows.Forms.ColumnHeader
        Me.ColunaDataHora = New System.Windows.Forms.ColumnHeader
        Me.ColunaPromotor = New System.Windows.Forms.ColumnHeader
        Me.ColunaObs = New System.Windows.Forms.ColumnHeader
        Me.ColunaUnidade = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtInputDado = New Controles.TextoNumerico
        Me.PBOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBExibicao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbHeaderItens = New Pelvatra.PowerTouch.PowerButton
        Me.PwRespostaTEF = New Pelvatra.PowerTouch.PowerButton
        Me.GBoxProdutos = New System.Windows.Forms.GroupBox
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderObs = New Pelvatra.PowerTouch.PowerButton
        Me.lblTaxa = New System.Windows.Forms.Label
        Me.txtObs = New Controles.TextoNumerico
        Me.lblObs = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.txtCartaoCredito = New Controles.TextoNumerico
        Me.lblCartaoCredito = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtNome = New Controles.TextoNumerico
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtCodigo = New Controles.TextoNumerico
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtTaxaEntrega = New Pelvatra.PowerTouch.PowerButton
        Me.txtDesconto = New Pelvatra.PowerTouch.PowerButton
        Me.txtSubtotal = New Pelvatra.PowerTouch.PowerButton
        Me.txtTotal = New Pelvatra.PowerTouch.PowerButton
        Me.lblSubtotal = New Pelvatra.PowerTouch.PowerButton
        Me.lblTaxaEntrega = New Pelvatra.PowerTouch.PowerButton
        Me.lblDesconto = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotal = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCupom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaObservacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValorProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaContador = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PControl_Cliente = New DevExpress.XtraEditors.PanelControl
        Me.txtComplemento = New Controles.TextoNumerico
        Me.lblComplemento = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.lblNumero = New System.Windows.Forms.Label
        Me.txtPontos = New Controles.TextoNumerico
        Me.lblPontos = New System.Windows.Forms.Label
        Me.txtTaxaCliente = New Controles.TextoNumerico
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.txtCPF = New Controles.TextoNumerico
        Me.txtTaxaReal = New Controles.TextoNumerico
        Me.lblFormaPgto = New Pelvatra.PowerTouch.PowerButton
        Me.txtFormaPgto = New Pelvatra.PowerTouch.PowerButton
        Me.lbHoraPedido = New Pelvatra.PowerTouch.PowerButton
        Me.txtHoraPedido = New Pelvatra.PowerTouch.PowerButton
        Me.lblTempo = New Pelvatra.PowerTouch.PowerButton
        Me.txtTempo = New Pelvatra.PowerTouch.PowerButton
        Me.lblEntregador = New Pelvatra.PowerTouch.PowerButton
        Me.txtEntregador = New Pelvatra.PowerTouch.PowerButton
        Me.PBLogoNFD = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBLogo2NFD = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PwbAlerta = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem10 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtContadorInteiros = New System.Windows.Forms.Label
        Me.txtServico = New System.Windows.Forms.Label
        Me.lblPedido = New Pelvatra.PowerTouch.PowerButton
        Me.txtPedido = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConfiguracoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConfiguracaoGeral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNFNumero = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNFDesbloqueio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoLicenca = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoSobre = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem7 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.IO1 = New AxIOLib.AxIO
        Me.IO3 = New AxIOLib.AxIO
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxProdutos.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PControl_Cliente.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IO3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbMenuCadastros
        '
        Me.PbMenuCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuCadastros.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuCadastros.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.DisabledGradient = True
        Me.PbMenuCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.DownGradient = True
        Me.PbMenuCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.Gradient = True
        Me.PbMenuCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.Image = CType(resources.GetObject("PbMenuCadastros.Image"), System.Drawing.Image)
        Me.PbMenuCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCadastros.ImageMargins = "3;0;0;0"
        Me.PbMenuCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuCadastros.Location = New System.Drawing.Point(408, 0)
        Me.PbMenuCadastros.Menu = True
        Me.PbMenuCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PbMenuCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastro_Produtos, Me.PbMenuCadastro_Tickets, Me.PbMenuCadastro_Cartoes, Me.PbMenuCadastro_Funcionarios, Me.PbMenuCadastro_Clientes, Me.PbMenuCadastro_Observacoes, Me.PbMenuCadastro_Motivos_Cancelamento, Me.PbMenuCadastro_Grupo_Subgrupo, Me.PbMenuCadastro_Descontos, Me.PbMenuCadastro_Ruas_CEP})
        Me.PbMenuCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCadastros.MenuSidebar = True
        Me.PbMenuCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.MouseInGradient = True
        Me.PbMenuCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuCadastros.Name = "PbMenuCadastros"
        Me.PbMenuCadastros.ShowDefaultBorder = False
        Me.PbMenuCadastros.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuCadastros.TabIndex = 7
        Me.PbMenuCadastros.TabStop = False
        Me.PbMenuCadastros.Text = "Cadastro&s"
        Me.PbMenuCadastros.TextMargins = "20;0;0;0"
        Me.PbMenuCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbMenuCadastro_Produtos
        '
        Me.PbMenuCadastro_Produtos.Index = 0
        Me.PbMenuCadastro_Produtos.Text = "Cadastro de Produtos"
        '
        'PbMenuCadastro_Tickets
        '
        Me.PbMenuCadastro_Tickets.Index = 1
        Me.PbMenuCadastro_Tickets.Text = "Cadastro de Tickets"
        '
        'PbMenuCadastro_Cartoes
        '
        Me.PbMenuCadastro_Cartoes.Index = 2
        Me.PbMenuCadastro_Cartoes.Text = "Cadastro de Cartões"
        '
        'PbMenuCadastro_Funcionarios
        '
        Me.PbMenuCadastro_Funcionarios.Index = 3
        Me.PbMenuCadastro_Funcionarios.Text = "Cadastro de Funcionários"
        '
        'PbMenuCadastro_Clientes
        '
        Me.PbMenuCadastro_Clientes.Index = 4
        Me.PbMenuCadastro_Clientes.Text = "Cadastro de Clientes"
        '
        'PbMenuCadastro_Observacoes
        '
        Me.PbMenuCadastro_Observacoes.Index = 5
        Me.PbMenuCadastro_Observacoes.Text = "Cadastro de Observações"
        '
        'PbMenuCadastro_Motivos_Cancelamento
        '
        Me.PbMenuCadastro_Motivos_Cancelamento.Index = 6
        Me.PbMenuCadastro_Motivos_Cancelamento.Text = "Cadastro de Motivos de Cancelamento"
        '
        'PbMenuCadastro_Grupo_Subgrupo
        '
        Me.PbMenuCadastro_Grupo_Subgrupo.Index = 7
        Me.PbMenuCadastro_Grupo_Subgrupo.Text = "Cadastro de Grupos / Subgrupos"
        '
        'PbMenuCadastro_Descontos
        '
        Me.PbMenuCadastro_Descontos.Index = 8
        Me.PbMenuCadastro_Descontos.Text = "Cadastro de Descontos"
        '
        'PbMenuCadastro_Ruas_CEP
        '
        Me.PbMenuCadastro_Ruas_CEP.Index = 9
        Me.PbMenuCadastro_Ruas_CEP.Text = "Cadastro de Ruas e CEP"
        '
        'PbMenuAssinadas
        '
        Me.PbMenuAssinadas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuAssinadas.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuAssinadas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuAssinadas.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuAssinadas.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuAssinadas.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuAssinadas.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuAssinadas.DisabledGradient = True
        Me.PbMenuAssinadas.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuAssinadas.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuAssinadas.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuAssinadas.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuAssinadas.DownGradient = True
        Me.PbMenuAssinadas.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuAssinadas.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuAssinadas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuAssinadas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuAssinadas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuAssinadas.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuAssinadas.Gradient = True
        Me.PbMenuAssinadas.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuAssinadas.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuAssinadas.Image = CType(resources.GetObject("PbMenuAssinadas.Image"), System.Drawing.Image)
        Me.PbMenuAssinadas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuAssinadas.ImageMargins = "2;1;0;0"
        Me.PbMenuAssinadas.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuAssinadas.Location = New System.Drawing.Point(312, 0)
        Me.PbMenuAssinadas.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuAssinadas.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuAssinadas.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuAssinadas.MenuSidebar = True
        Me.PbMenuAssinadas.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuAssinadas.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuAssinadas.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuAssinadas.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuAssinadas.MouseInGradient = True
        Me.PbMenuAssinadas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuAssinadas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuAssinadas.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuAssinadas.Name = "PbMenuAssinadas"
        Me.PbMenuAssinadas.ShowDefaultBorder = False
        Me.PbMenuAssinadas.ShowMenuButtonTriangle = False
        Me.PbMenuAssinadas.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuAssinadas.TabIndex = 6
        Me.PbMenuAssinadas.TabStop = False
        Me.PbMenuAssinadas.Text = "&Assinadas"
        Me.PbMenuAssinadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuAssinadas.TextMargins = "0;0;7;0"
        Me.PbMenuAssinadas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbMenuCaixa
        '
        Me.PbMenuCaixa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuCaixa.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCaixa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCaixa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuCaixa.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuCaixa.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuCaixa.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.DisabledGradient = True
        Me.PbMenuCaixa.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCaixa.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCaixa.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCaixa.DownGradient = True
        Me.PbMenuCaixa.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuCaixa.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuCaixa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuCaixa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCaixa.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCaixa.Gradient = True
        Me.PbMenuCaixa.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCaixa.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCaixa.Image = CType(resources.GetObject("PbMenuCaixa.Image"), System.Drawing.Image)
        Me.PbMenuCaixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCaixa.ImageMargins = "2;0;0;0"
        Me.PbMenuCaixa.Location = New System.Drawing.Point(224, 0)
        Me.PbMenuCaixa.Menu = True
        Me.PbMenuCaixa.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PbMenuCaixa.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCaixa.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCaixa.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMapaEntrega, Me.PbMenuCancela_Ultimo_Cupom, Me.PbMenuVisualizaRecebimentos, Me.PbMenuVisualiza_Ultimo_Recebimento, Me.PbMenuResumo_Movimento, Me.PbMenuFechamento_Caixa, Me.PbMenuReimprimeCaixas, Me.PbMenuVisualiza_Produtos_Vendidos, Me.PbMenuVisualiza_Produtos_Vendidos_Hora, Me.PbMenuVisualiza_Caixas, Me.PbMenuVisualiza_Cupons, Me.PbMenuSangria, Me.PbMenuTroco_Extra, Me.PbMenuControle_Entregadores, Me.PbMenuCardapio, Me.PbMenuVisualizaPedidos, Me.PbMenuVisualizaResumo, Me.PbMenuRetiradaCaixa})
        Me.PbMenuCaixa.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCaixa.MenuSidebar = True
        Me.PbMenuCaixa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuCaixa.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCaixa.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.MouseInGradient = True
        Me.PbMenuCaixa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCaixa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCaixa.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuCaixa.Name = "PbMenuCaixa"
        Me.PbMenuCaixa.ShowDefaultBorder = False
        Me.PbMenuCaixa.Size = New System.Drawing.Size(88, 30)
        Me.PbMenuCaixa.TabIndex = 5
        Me.PbMenuCaixa.TabStop = False
        Me.PbMenuCaixa.Text = "&Caixa"
        Me.PbMenuCaixa.TextMargins = "16;0;0;0"
        Me.PbMenuCaixa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbMapaEntrega
        '
        Me.PbMapaEntrega.Index = 0
        Me.PbMapaEntrega.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftM
        Me.PbMapaEntrega.Text = "Mapa de Entregas"
        '
        'PbMenuCancela_Ultimo_Cupom
        '
        Me.PbMenuCancela_Ultimo_Cupom.Index = 1
        Me.PbMenuCancela_Ultimo_Cupom.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.PbMenuCancela_Ultimo_Cupom.Text = "Cancela Último Cupom"
        '
        'PbMenuVisualizaRecebimentos
        '
        Me.PbMenuVisualizaRecebimentos.Index = 2
        Me.PbMenuVisualizaRecebimentos.Text = "Visualiza Todos os Recebimentos no Caixa"
        '
        'PbMenuVisualiza_Ultimo_Recebimento
        '
        Me.PbMenuVisualiza_Ultimo_Recebimento.Index = 3
        Me.PbMenuVisualiza_Ultimo_Recebimento.Text = "Visualiza Último Recebimento"
        '
        'PbMenuResumo_Movimento
        '
        Me.PbMenuResumo_Movimento.Index = 4
        Me.PbMenuResumo_Movimento.Text = "Resumo de Movimento (Mesas em Aberto)"
        Me.PbMenuResumo_Movimento.Visible = False
        '
        'PbMenuFechamento_Caixa
        '
        Me.PbMenuFechamento_Caixa.Index = 5
        Me.PbMenuFechamento_Caixa.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.PbMenuFechamento_Caixa.Text = "Fechamento de Caixa"
        '
        'PbMenuReimprimeCaixas
        '
        Me.PbMenuReimprimeCaixas.Index = 6
        Me.PbMenuReimprimeCaixas.Text = "Reimprime Fechamentos Antigos"
        '
        'PbMenuVisualiza_Produtos_Vendidos
        '
        Me.PbMenuVisualiza_Produtos_Vendidos.Index = 7
        Me.PbMenuVisualiza_Produtos_Vendidos.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.PbMenuVisualiza_Produtos_Vendidos.Text = "Visualiza Produtos Vendidos (Todos os Caixas)"
        '
        'PbMenuVisualiza_Produtos_Vendidos_Hora
        '
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Index = 8
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Text = "Visualiza Produtos Vendidos por Hora (Todos os Caixas)"
        '
        'PbMenuVisualiza_Caixas
        '
        Me.PbMenuVisualiza_Caixas.Index = 9
        Me.PbMenuVisualiza_Caixas.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.PbMenuVisualiza_Caixas.Text = "Visualiza Recebimentos (Todos os Caixas)"
        '
        'PbMenuVisualiza_Cupons
        '
        Me.PbMenuVisualiza_Cupons.Index = 10
        Me.PbMenuVisualiza_Cupons.Text = "Visualiza Cupons (Somente de Caixas Fechados)"
        '
        'PbMenuSangria
        '
        Me.PbMenuSangria.Index = 11
        Me.PbMenuSangria.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.PbMenuSangria.Text = "Sangria"
        '
        'PbMenuTroco_Extra
        '
        Me.PbMenuTroco_Extra.Index = 12
        Me.PbMenuTroco_Extra.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.PbMenuTroco_Extra.Text = "Troco Extra"
        '
        'PbMenuControle_Entregadores
        '
        Me.PbMenuControle_Entregadores.Index = 13
        Me.PbMenuControle_Entregadores.Text = "Controle de Entregadores"
        '
        'PbMenuCardapio
        '
        Me.PbMenuCardapio.Index = 14
        Me.PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuCardapio.Text = "Consulta de Precos e Codigos"
        '
        'PbMenuVisualizaPedidos
        '
        Me.PbMenuVisualizaPedidos.Index = 15
        Me.PbMenuVisualizaPedidos.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuVisualizaPedidos.Text = "Visualiza Pedidos (Abertos e Recebidos)"
        '
        'PbMenuVisualizaResumo
        '
        Me.PbMenuVisualizaResumo.Index = 16
        Me.PbMenuVisualizaResumo.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.PbMenuVisualizaResumo.Text = "Visualiza Resumo de Movimento"
        '
        'PbMenuRetiradaCaixa
        '
        Me.PbMenuRetiradaCaixa.Index = 17
        Me.PbMenuRetiradaCaixa.Text = "Retirada de Caixa"
        '
        'PbMenuFiscal
        '
        Me.PbMenuFiscal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFiscal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFiscal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuFiscal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuFiscal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFiscal.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.DisabledGradient = True
        Me.PbMenuFiscal.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFiscal.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFiscal.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFiscal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFiscal.DownGradient = True
        Me.PbMenuFiscal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFiscal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFiscal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuFiscal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuFiscal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFiscal.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal.Gradient = True
        Me.PbMenuFiscal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFiscal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFiscal.Image = CType(resources.GetObject("PbMenuFiscal.Image"), System.Drawing.Image)
        Me.PbMenuFiscal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFiscal.ImageMargins = "3;2;0;0"
        Me.PbMenuFiscal.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFiscal.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFiscal.Menu = True
        Me.PbMenuFiscal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PbMenuFiscal.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFiscal.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalPAFECF, Me.PbMenuFiscalLeituraX, Me.PbMenuFiscalReducaoZ, Me.PbMenuFiscalRelatorio, Me.PbMenuFiscalTEF, Me.PbMenuFiscalNumeroNota})
        Me.PbMenuFiscal.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuFiscal.MenuSidebar = True
        Me.PbMenuFiscal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuFiscal.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFiscal.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.MouseInGradient = True
        Me.PbMenuFiscal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFiscal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFiscal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuFiscal.Name = "PbMenuFiscal"
        Me.PbMenuFiscal.ShowDefaultBorder = False
        Me.PbMenuFiscal.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuFiscal.TabIndex = 4
        Me.PbMenuFiscal.TabStop = False
        Me.PbMenuFiscal.Text = "Menu Fisca&l"
        Me.PbMenuFiscal.TextMargins = "16;0;0;0"
        Me.PbMenuFiscal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbMenuFiscalPAFECF
        '
        Me.PbMenuFiscalPAFECF.Index = 0
        Me.PbMenuFiscalPAFECF.Text = "PAF-ECF"
        '
        'PbMenuFiscalLeituraX
        '
        Me.PbMenuFiscalLeituraX.Index = 1
        Me.PbMenuFiscalLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuFiscalLeituraX.Text = "Leitura X"
        Me.PbMenuFiscalLeituraX.Visible = False
        '
        'PbMenuFiscalReducaoZ
        '
        Me.PbMenuFiscalReducaoZ.Index = 2
        Me.PbMenuFiscalReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMenuFiscalReducaoZ.Text = "Redução Z"
        '
        'PbMenuFiscalRelatorio
        '
        Me.PbMenuFiscalRelatorio.Index = 3
        Me.PbMenuFiscalRelatorio.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalRelatorioSintegra, Me.PbMenuFiscalRelatorioTipo60Mestre, Me.PbMenuFiscalRelatorioTipo60Analitico, Me.PbMenuFiscalRelatorioMapaResumo, Me.PbMenuFiscalRelatorioTabelaProduto})
        Me.PbMenuFiscalRelatorio.Text = "Relatório Fiscal"
        '
        'PbMenuFiscalRelatorioSintegra
        '
        Me.PbMenuFiscalRelatorioSintegra.Index = 0
        Me.PbMenuFiscalRelatorioSintegra.Text = "Sintegra"
        '
        'PbMenuFiscalRelatorioTipo60Mestre
        '
        Me.PbMenuFiscalRelatorioTipo60Mestre.Index = 1
        Me.PbMenuFiscalRelatorioTipo60Mestre.Text = "Tipo 60 Mestre"
        '
        'PbMenuFiscalRelatorioTipo60Analitico
        '
        Me.PbMenuFiscalRelatorioTipo60Analitico.Index = 2
        Me.PbMenuFiscalRelatorioTipo60Analitico.Text = "Tipo 60 Analítico"
        '
        'PbMenuFiscalRelatorioMapaResumo
        '
        Me.PbMenuFiscalRelatorioMapaResumo.Index = 3
        Me.PbMenuFiscalRelatorioMapaResumo.Text = "Mapa Resumo"
        '
        'PbMenuFiscalRelatorioTabelaProduto
        '
        Me.PbMenuFiscalRelatorioTabelaProduto.Index = 4
        Me.PbMenuFiscalRelatorioTabelaProduto.Text = "Alíquotas e Produtos"
        '
        'PbMenuFiscalTEF
        '
        Me.PbMenuFiscalTEF.Index = 4
        Me.PbMenuFiscalTEF.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuTEFADMGP, Me.PbMenuTEFCancelamentoGP, Me.PbMenuTEFADMHipercard, Me.PbMenuTEFCancelamentoHipercard})
        Me.PbMenuFiscalTEF.Text = "TEF"
        '
        'PbMenuTEFADMGP
        '
        Me.PbMenuTEFADMGP.Index = 0
        Me.PbMenuTEFADMGP.Text = "TEF ADM - GP"
        '
        'PbMenuTEFCancelamentoGP
        '
        Me.PbMenuTEFCancelamentoGP.Index = 1
        Me.PbMenuTEFCancelamentoGP.Text = "TEF Cancelamento - GP"
        '
        'PbMenuTEFADMHipercard
        '
        Me.PbMenuTEFADMHipercard.Index = 2
        Me.PbMenuTEFADMHipercard.Text = "TEF ADM - HIPERCARD"
        '
        'PbMenuTEFCancelamentoHipercard
        '
        Me.PbMenuTEFCancelamentoHipercard.Index = 3
        Me.PbMenuTEFCancelamentoHipercard.Text = "TEF Cancelamento - HIPERCARD"
        '
        'PbMenuFiscalNumeroNota
        '
        Me.PbMenuFiscalNumeroNota.Index = 5
        Me.PbMenuFiscalNumeroNota.Text = "Numero Nota Fiscal"
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNPedido, Me.PbMenuNPedidoCentral, Me.PbMenuGaveta, Me.PbMenuImprimir, Me.PbMenuRepeteUltimoPedido, Me.PbMenuRecebimento, Me.PbMenuCadastro_Novo_Cliente, Me.PbMenuListarPedidosAnteriores, Me.PbMenuRepetePedidoSelecionado, Me.PbMenuRepique, Me.PbMenuSelecionaPrograma, Me.PbMenuProcura_Clientes, Me.PbMenuCancela_Operacao_F8, Me.PbMenuCancela_Ultimo_Item, Me.PbMenuCancela_Todo_Pedido, Me.PbMenuCancela_Item, Me.PbMenuCancelaDesconto, Me.PbMenuRecebimentoEntregador, Me.PbMenuTelaCartao, Me.PbMenuTelaMesa, Me.PbMenuTelaBalcao, Me.PbMenuHistoricoCliente, Me.PbMenuLancarProdutoCortesia, Me.PbMenuColocaAtendimentoEspera, Me.PbMenuLiquidaPontoCliente, Me.pwbMenuStatusCaptura})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 3
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbMenuNPedido
        '
        Me.PbMenuNPedido.Index = 0
        Me.PbMenuNPedido.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.PbMenuNPedido.Text = "Nº Pedido"
        '
        'PbMenuNPedidoCentral
        '
        Me.PbMenuNPedidoCentral.Index = 1
        Me.PbMenuNPedidoCentral.Text = "Nº Pedido Central"
        '
        'PbMenuGaveta
        '
        Me.PbMenuGaveta.Index = 2
        Me.PbMenuGaveta.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGaveta.Text = "Gaveta"
        '
        'PbMenuImprimir
        '
        Me.PbMenuImprimir.Index = 3
        Me.PbMenuImprimir.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimir.Text = "Imprimir"
        '
        'PbMenuRepeteUltimoPedido
        '
        Me.PbMenuRepeteUltimoPedido.Index = 4
        Me.PbMenuRepeteUltimoPedido.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuRepeteUltimoPedido.Text = "Repetir Pedido Anterior do Cliente"
        '
        'PbMenuRecebimento
        '
        Me.PbMenuRecebimento.Index = 5
        Me.PbMenuRecebimento.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuRecebimento.Text = "Recebimento"
        '
        'PbMenuCadastro_Novo_Cliente
        '
        Me.PbMenuCadastro_Novo_Cliente.Index = 6
        Me.PbMenuCadastro_Novo_Cliente.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuCadastro_Novo_Cliente.Text = "Cadastrar Novo Cliente"
        '
        'PbMenuListarPedidosAnteriores
        '
        Me.PbMenuListarPedidosAnteriores.Index = 7
        Me.PbMenuListarPedidosAnteriores.Text = "Listar Pedidos Anteriores do Cliente"
        '
        'PbMenuRepetePedidoSelecionado
        '
        Me.PbMenuRepetePedidoSelecionado.Index = 8
        Me.PbMenuRepetePedidoSelecionado.Text = "Repetir Pedido Selecionado do Cliente"
        '
        'PbMenuRepique
        '
        Me.PbMenuRepique.Index = 9
        Me.PbMenuRepique.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.PbMenuRepique.Text = "&Repique"
        '
        'PbMenuSelecionaPrograma
        '
        Me.PbMenuSelecionaPrograma.Index = 10
        Me.PbMenuSelecionaPrograma.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.PbMenuSelecionaPrograma.Text = "SelleRio PED"
        '
        'PbMenuProcura_Clientes
        '
        Me.PbMenuProcura_Clientes.Index = 11
        Me.PbMenuProcura_Clientes.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuProcura_Clientes.Text = "Procura Cliente"
        '
        'PbMenuCancela_Operacao_F8
        '
        Me.PbMenuCancela_Operacao_F8.Index = 12
        Me.PbMenuCancela_Operacao_F8.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancela_Operacao_F8.Text = "Cancela Operação"
        '
        'PbMenuCancela_Ultimo_Item
        '
        Me.PbMenuCancela_Ultimo_Item.Index = 13
        Me.PbMenuCancela_Ultimo_Item.Text = "Cancela Ultimo Item (Menos)"
        '
        'PbMenuCancela_Todo_Pedido
        '
        Me.PbMenuCancela_Todo_Pedido.Index = 14
        Me.PbMenuCancela_Todo_Pedido.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuCancela_Todo_Pedido.Text = "Cancela Todo Pedido"
        '
        'PbMenuCancela_Item
        '
        Me.PbMenuCancela_Item.Index = 15
        Me.PbMenuCancela_Item.Text = "Cancela Item (Selecione Produto e Tecle Del)"
        '
        'PbMenuCancelaDesconto
        '
        Me.PbMenuCancelaDesconto.Index = 16
        Me.PbMenuCancelaDesconto.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.PbMenuCancelaDesconto.Text = "Cancela Desconto"
        '
        'PbMenuRecebimentoEntregador
        '
        Me.PbMenuRecebimentoEntregador.Index = 17
        Me.PbMenuRecebimentoEntregador.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.PbMenuRecebimentoEntregador.Text = "Recebimento por Entregador"
        '
        'PbMenuTelaCartao
        '
        Me.PbMenuTelaCartao.Index = 18
        Me.PbMenuTelaCartao.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuTelaCartao.Text = "Tela Cartão"
        '
        'PbMenuTelaMesa
        '
        Me.PbMenuTelaMesa.Index = 19
        Me.PbMenuTelaMesa.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuTelaMesa.Text = "Tela de Mesa"
        '
        'PbMenuTelaBalcao
        '
        Me.PbMenuTelaBalcao.Index = 20
        Me.PbMenuTelaBalcao.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuTelaBalcao.Text = "Tela de Balcão"
        '
        'PbMenuHistoricoCliente
        '
        Me.PbMenuHistoricoCliente.Index = 21
        Me.PbMenuHistoricoCliente.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.PbMenuHistoricoCliente.Text = "Histórico do Cliente"
        '
        'PbMenuLancarProdutoCortesia
        '
        Me.PbMenuLancarProdutoCortesia.Index = 22
        Me.PbMenuLancarProdutoCortesia.Text = "Produto Cortesia para o Cliente"
        '
        'PbMenuColocaAtendimentoEspera
        '
        Me.PbMenuColocaAtendimentoEspera.Index = 23
        Me.PbMenuColocaAtendimentoEspera.Text = "Colocar Atendimento em Espera - Mapa (PageDown)"
        '
        'PbMenuLiquidaPontoCliente
        '
        Me.PbMenuLiquidaPontoCliente.Index = 24
        Me.PbMenuLiquidaPontoCliente.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.PbMenuLiquidaPontoCliente.Text = "Liquidar Pontos do Cliente"
        '
        'pwbMenuStatusCaptura
        '
        Me.pwbMenuStatusCaptura.Index = 25
        Me.pwbMenuStatusCaptura.Text = "Status das Lojas"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatPopup
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(958, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 10
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdColorSilver
        '
        'PbBarraNomeProprietario
        '
        Me.PbBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraNomeProprietario.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Flat
        Me.PbBarraNomeProprietario.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraNomeProprietario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraNomeProprietario.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PbBarraNomeProprietario.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSound1
        Me.PbBarraNomeProprietario.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraNomeProprietario.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraNomeProprietario.DisabledGradient = True
        Me.PbBarraNomeProprietario.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraNomeProprietario.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraNomeProprietario.DisabledImage = CType(resources.GetObject("PbBarraNomeProprietario.DisabledImage"), System.Drawing.Image)
        Me.PbBarraNomeProprietario.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraNomeProprietario.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
