Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Cartao_Consumo))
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
        Me.PbMapaMesaCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Ultimo_Cupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaRecebimentos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Ultimo_Recebimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCartoes_Bloqueados = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuResumo_Movimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechamento_Caixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReimprimeFechamentos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Produtos_Vendidos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Caixas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualiza_Cupons = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSangria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTroco_Extra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuControle_Comissoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuControle_Promoters = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuControle_Tablita = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCardapio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaMesaGeral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaResumo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRetiradaCaixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFiscal = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFiscalPAFECF = New Pelvatra.PowerTouch.PowerButtonMenuItem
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
        Me.PbMenuFiscalLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConferenciaMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAgrupamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGaveta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechamento_Conta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReaberturaConta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRecebimento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechar_Conta_Sem_Servico = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcura_Portaria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionaPrograma = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTransferencia = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTransferencia_Atendimento_Atendente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Operacao_F8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Ultimo_Item = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Todo_Pedido = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela_Item = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRepique = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastro_Portaria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGerar_Cartoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaEntrega = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTelaBalcao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLiberarMesaCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaDivideCupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConsultaCredito = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcuraCartaoPessoa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExibeProdutoAgrupado = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLiquidaPontoCliente = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraNomeProprietario = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Timers.Timer
        Me.pboxMesaAberta = New System.Windows.Forms.PictureBox
        Me.pboxMesaFechada = New System.Windows.Forms.PictureBox
        Me.pboxSemMesa = New System.Windows.Forms.PictureBox
        Me.PbMenuConfiguracoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConfiguracaoGeral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNFNumero = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoBNFDesbloqueio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoLicenca = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracaoSobre = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.lstProduto = New System.Windows.Forms.ListView
        Me.ColumnCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaProduto = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtde = New System.Windows.Forms.ColumnHeader
        Me.ColunaPreco = New System.Windows.Forms.ColumnHeader
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader
        Me.ColunaAtendente = New System.Windows.Forms.ColumnHeader
        Me.ColunaItem = New System.Windows.Forms.ColumnHeader
        Me.ColunaHora = New System.Windows.Forms.ColumnHeader
        Me.ColunaPromotor = New System.Windows.Forms.ColumnHeader
        Me.ColunaObservacao = New System.Windows.Forms.ColumnHeader
        Me.ColunaUnidade = New System.Windows.Forms.ColumnHeader
        Me.PbRodapeVersaoAtual = New Pelvatra.PowerTouch.PowerButton
        Me.PbRodapelblOperador = New Pelvatra.PowerTouch.PowerButton
        Me.PbRodapeHora = New Pelvatra.PowerTouch.PowerButton
        Me.PbRodapetxtOperador = New Pelvatra.PowerTouch.PowerButton
        Me.ListaAgrupadas = New System.Windows.Forms.ListView
        Me.pboxStatusMesa = New System.Windows.Forms.PictureBox
        Me.txtStatusMesa = New System.Windows.Forms.Label
        Me.txtNumeroItens = New System.Windows.Forms.Label
        Me.lblNumeroItens = New System.Windows.Forms.Label
        Me.txtMesa = New System.Windows.Forms.Label
        Me.lblMesa = New System.Windows.Forms.Label
        Me.txtTotalAberto = New System.Windows.Forms.Label
        Me.lblTotalAberto = New System.Windows.Forms.Label
        Me.PbHeaderAtendente = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderValor = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderProduto = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderHora = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderPreco = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderQtde = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderCodigo = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderItens = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2VIP = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2Sexo = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2Consumido = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2ConsMinimo = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2Cartao = New Pelvatra.PowerTouch.PowerButton
        Me.PbFundoSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.txtInputDado = New Controles.TextoNumerico
        Me.PBOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.txtTaxaEntrega = New System.Windows.Forms.Label
        Me.lblDiferencaConsumo = New System.Windows.Forms.Label
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.lblServico = New System.Windows.Forms.Label
        Me.txtServico = New Pelvatra.PowerTouch.PowerButton
        Me.txtDesconto = New Pelvatra.PowerTouch.PowerButton
        Me.txtSubtotal = New Pelvatra.PowerTouch.PowerButton
        Me.txtDiferencaConsumo = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotal = New System.Windows.Forms.Label
        Me.txtTotal = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraFundo3 = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraFundo1 = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2Nome = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2DifConsumacao = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderPromotor = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeader2Limite = New Pelvatra.PowerTouch.PowerButton
        Me.Barra_Menu = New Pelvatra.PowerTouch.PowerButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PbBarraFundo2 = New Pelvatra.PowerTouch.PowerButton
        Me.PwRespostaTEF = New Pelvatra.PowerTouch.PowerButton
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GPanelTotais = New System.Windows.Forms.Panel
        Me.txtTotalNada = New Pelvatra.PowerTouch.PowerButton
        Me.txtDiferencaConsumoNada = New Pelvatra.PowerTouch.PowerButton
        Me.txtDescontoNada = New Pelvatra.PowerTouch.PowerButton
        Me.txtServicoNada = New Pelvatra.PowerTouch.PowerButton
        Me.txtSubtotalNada = New Pelvatra.PowerTouch.PowerButton
        Me.PBExibicao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBExibicao2 = New Pelvatra.PowerTouch.PowerButton
        Me.GPanelInfosExtras = New System.Windows.Forms.Panel
        Me.IO1 = New AxIOLib.AxIO
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.pboxMesaAgrupada = New System.Windows.Forms.PictureBox
        Me.PwbAlerta = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem10 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GPanelTotais.SuspendLayout()
        Me.GPanelInfosExtras.SuspendLayout()
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuCadastros
        '
        Me.PbMenuCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuCadastros.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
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
        Me.PbMenuCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdFull
        Me.PbMenuCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastro_Produtos, Me.PbMenuCadastro_Tickets, Me.PbMenuCadastro_Cartoes, Me.PbMenuCadastro_Funcionarios, Me.PbMenuCadastro_Clientes, Me.PbMenuCadastro_Observacoes, Me.PbMenuCadastro_Motivos_Cancelamento, Me.PbMenuCadastro_Grupo_Subgrupo, Me.PbMenuCadastro_Descontos, Me.PbMenuCadastro_Ruas_CEP})
        Me.PbMenuCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCadastros.MenuSidebar = True
        Me.PbMenuCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.MouseInGradient = True
        Me.PbMenuCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuCadastros.Name = "PbMenuCadastros"
        Me.PbMenuCadastros.ShowDefaultBorder = False
        Me.PbMenuCadastros.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuCadastros.TabIndex = 7
        Me.PbMenuCadastros.Text = "Cadastro&s"
        Me.PbMenuCadastros.TextMargins = "20;0;0;0"
        Me.PbMenuCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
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
        Me.PbMenuAssinadas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuAssinadas.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuAssinadas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuAssinadas.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuAssinadas.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuAssinadas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuAssinadas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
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
        Me.PbMenuAssinadas.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuAssinadas.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuAssinadas.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuAssinadas.MouseInGradient = True
        Me.PbMenuAssinadas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuAssinadas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuAssinadas.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuAssinadas.Name = "PbMenuAssinadas"
        Me.PbMenuAssinadas.ShowDefaultBorder = False
        Me.PbMenuAssinadas.ShowMenuButtonTriangle = False
        Me.PbMenuAssinadas.Size = New System.Drawing.Size(96, 30)
        Me.PbMenuAssinadas.TabIndex = 6
        Me.PbMenuAssinadas.Text = "&Assinadas"
        Me.PbMenuAssinadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuAssinadas.TextMargins = "0;0;7;0"
        Me.PbMenuAssinadas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
        '
        'PbMenuCaixa
        '
        Me.PbMenuCaixa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuCaixa.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCaixa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCaixa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuCaixa.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuCaixa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuCaixa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PbMenuCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCaixa.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCaixa.Gradient = True
        Me.PbMenuCaixa.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCaixa.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCaixa.Image = CType(resources.GetObject("PbMenuCaixa.Image"), System.Drawing.Image)
        Me.PbMenuCaixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCaixa.ImageMargins = "2;0;0;0"
        Me.PbMenuCaixa.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuCaixa.Location = New System.Drawing.Point(224, 0)
        Me.PbMenuCaixa.Menu = True
        Me.PbMenuCaixa.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdFull
        Me.PbMenuCaixa.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCaixa.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCaixa.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMapaMesaCartao, Me.PbMenuCancela_Ultimo_Cupom, Me.PbMenuVisualizaRecebimentos, Me.PbMenuVisualiza_Ultimo_Recebimento, Me.PbMenuCartoes_Bloqueados, Me.PbMenuResumo_Movimento, Me.PbMenuFechamento_Caixa, Me.PbMenuReimprimeFechamentos, Me.PbMenuVisualiza_Produtos_Vendidos, Me.PbMenuVisualiza_Produtos_Vendidos_Hora, Me.PbMenuVisualiza_Caixas, Me.PbMenuVisualiza_Cupons, Me.PbMenuSangria, Me.PbMenuTroco_Extra, Me.PbMenuControle_Comissoes, Me.PbMenuControle_Promoters, Me.PbMenuControle_Tablita, Me.PbMenuCardapio, Me.PbMenuVisualizaMesaGeral, Me.PbMenuVisualizaResumo, Me.PbMenuRetiradaCaixa})
        Me.PbMenuCaixa.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCaixa.MenuSidebar = True
        Me.PbMenuCaixa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuCaixa.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCaixa.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCaixa.MouseInGradient = True
        Me.PbMenuCaixa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCaixa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCaixa.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuCaixa.Name = "PbMenuCaixa"
        Me.PbMenuCaixa.ShowDefaultBorder = False
        Me.PbMenuCaixa.Size = New System.Drawing.Size(88, 30)
        Me.PbMenuCaixa.TabIndex = 5
        Me.PbMenuCaixa.Text = "&Caixa"
        Me.PbMenuCaixa.TextMargins = "16;0;0;0"
        Me.PbMenuCaixa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
        '
        'PbMapaMesaCartao
        '
        Me.PbMapaMesaCartao.Index = 0
        Me.PbMapaMesaCartao.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftM
        Me.PbMapaMesaCartao.Text = "Mapa de consumo"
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
        'PbMenuCartoes_Bloqueados
        '
        Me.PbMenuCartoes_Bloqueados.Index = 4
        Me.PbMenuCartoes_Bloqueados.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.PbMenuCartoes_Bloqueados.Text = "Lista de Cartões Bloqueados"
        '
        'PbMenuResumo_Movimento
        '
        Me.PbMenuResumo_Movimento.Index = 5
        Me.PbMenuResumo_Movimento.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.PbMenuResumo_Movimento.Text = "Resumo de Movimento (Mesas em Aberto)"
        '
        'PbMenuFechamento_Caixa
        '
        Me.PbMenuFechamento_Caixa.Index = 6
        Me.PbMenuFechamento_Caixa.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.PbMenuFechamento_Caixa.Text = "Fechamento de Caixa"
        '
        'PbMenuReimprimeFechamentos
        '
        Me.PbMenuReimprimeFechamentos.Index = 7
        Me.PbMenuReimprimeFechamentos.Text = "Reimprime Fechamentos Antigos"
        '
        'PbMenuVisualiza_Produtos_Vendidos
        '
        Me.PbMenuVisualiza_Produtos_Vendidos.Index = 8
        Me.PbMenuVisualiza_Produtos_Vendidos.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.PbMenuVisualiza_Produtos_Vendidos.Text = "Visualiza Produtos Vendidos (Todos os Caixas)"
        '
        'PbMenuVisualiza_Produtos_Vendidos_Hora
        '
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Index = 9
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.PbMenuVisualiza_Produtos_Vendidos_Hora.Text = "Visualiza Produtos Vendidos por Hora (Todos os Caixas)"
        '
        'PbMenuVisualiza_Caixas
        '
        Me.PbMenuVisualiza_Caixas.Index = 10
        Me.PbMenuVisualiza_Caixas.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.PbMenuVisualiza_Caixas.Text = "Visualiza Recebimentos (Todos os Caixas)"
        '
        'PbMenuVisualiza_Cupons
        '
        Me.PbMenuVisualiza_Cupons.Index = 11
        Me.PbMenuVisualiza_Cupons.Text = "Visualiza Cupons (Somente de Caixas Fechados)"
        '
        'PbMenuSangria
        '
        Me.PbMenuSangria.Index = 12
        Me.PbMenuSangria.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.PbMenuSangria.Text = "Sangria"
        '
        'PbMenuTroco_Extra
        '
        Me.PbMenuTroco_Extra.Index = 13
        Me.PbMenuTroco_Extra.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.PbMenuTroco_Extra.Text = "Troco Extra"
        '
        'PbMenuControle_Comissoes
        '
        Me.PbMenuControle_Comissoes.Index = 14
        Me.PbMenuControle_Comissoes.Text = "Controle de Comissões"
        '
        'PbMenuControle_Promoters
        '
        Me.PbMenuControle_Promoters.Index = 15
        Me.PbMenuControle_Promoters.Text = "Controle de Promoters"
        '
        'PbMenuControle_Tablita
        '
        Me.PbMenuControle_Tablita.Index = 16
        Me.PbMenuControle_Tablita.Text = "Controle de Tablita"
        '
        'PbMenuCardapio
        '
        Me.PbMenuCardapio.Index = 17
        Me.PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuCardapio.Text = "Consulta de Precos e Codigos"
        '
        'PbMenuVisualizaMesaGeral
        '
        Me.PbMenuVisualizaMesaGeral.Index = 18
        Me.PbMenuVisualizaMesaGeral.Text = "Visualiza Mesas (Abertas, Fechadas e Recebidas)"
        '
        'PbMenuVisualizaResumo
        '
        Me.PbMenuVisualizaResumo.Index = 19
        Me.PbMenuVisualizaResumo.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.PbMenuVisualizaResumo.Text = "Visualiza Resumo de Movimento"
        '
        'PbMenuRetiradaCaixa
        '
        Me.PbMenuRetiradaCaixa.Index = 20
        Me.PbMenuRetiradaCaixa.Text = "Retirada de Caixa"
        '
        'PbMenuFiscal
        '
        Me.PbMenuFiscal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFiscal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFiscal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuFiscal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuFiscal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuFiscal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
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
        Me.PbMenuFiscal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdFull
        Me.PbMenuFiscal.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFiscal.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFiscal.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFiscalPAFECF, Me.PbMenuFiscalReducaoZ, Me.PbMenuFiscalRelatorio, Me.PbMenuFiscalTEF, Me.PbMenuFiscalNumeroNota, Me.PbMenuFiscalLeituraX})
        Me.PbMenuFiscal.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuFiscal.MenuSidebar = True
        Me.PbMenuFiscal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuFiscal.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFiscal.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFiscal.MouseInGradient = True
        Me.PbMenuFiscal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFiscal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFiscal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuFiscal.Name = "PbMenuFiscal"
        Me.PbMenuFiscal.ShowDefaultBorder = False
        Me.PbMenuFiscal.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuFiscal.TabIndex = 4
        Me.PbMenuFiscal.Text = "Menu Fisca&l"
        Me.PbMenuFiscal.TextMargins = "16;0;0;0"
        Me.PbMenuFiscal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
        '
        'PbMenuFiscalPAFECF
        '
        Me.PbMenuFiscalPAFECF.Index = 0
        Me.PbMenuFiscalPAFECF.Text = "PAF-ECF"
        '
        'PbMenuFiscalReducaoZ
        '
        Me.PbMenuFiscalReducaoZ.Index = 1
        Me.PbMenuFiscalReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMenuFiscalReducaoZ.Text = "Redução Z"
        '
        'PbMenuFiscalRelatorio
        '
        Me.PbMenuFiscalRelatorio.Index = 2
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
        Me.PbMenuFiscalTEF.Index = 3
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
        Me.PbMenuFiscalNumeroNota.Index = 4
        Me.PbMenuFiscalNumeroNota.Text = "Numero Nota Fiscal"
        '
        'PbMenuFiscalLeituraX
        '
        Me.PbMenuFiscalLeituraX.Index = 5
        Me.PbMenuFiscalLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuFiscalLeituraX.Text = "Leitura X"
        Me.PbMenuFiscalLeituraX.Visible = False
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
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
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdFull
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConferenciaMesa, Me.PbMenuAgrupamento, Me.PbMenuGaveta, Me.PbMenuImprimir, Me.PbMenuFechamento_Conta, Me.PbMenuReaberturaConta, Me.PbMenuRecebimento, Me.PbMenuFechar_Conta_Sem_Servico, Me.PbMenuProcura_Portaria, Me.PbMenuSelecionaPrograma, Me.PbMenuTransferencia, Me.PbMenuTransferencia_Atendimento_Atendente, Me.PbMenuCancela_Operacao_F8, Me.PbMenuCancela_Ultimo_Item, Me.PbMenuCancela_Todo_Pedido, Me.PbMenuCancela_Item, Me.PbMenuRepique, Me.PbMenuCadastro_Portaria, Me.PbMenuGerar_Cartoes, Me.PbMenuTelaCartao, Me.PbMenuTelaMesa, Me.PbMenuTelaEntrega, Me.PbMenuTelaBalcao, Me.PbMenuLiberarMesaCartao, Me.PbMenuCancelaDivideCupom, Me.PbMenuConsultaCredito, Me.PbMenuProcuraCartaoPessoa, Me.PbMenuExibeProdutoAgrupado, Me.PbMenuLiquidaPontoCliente})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 3
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
        '
        'PbMenuConferenciaMesa
        '
        Me.PbMenuConferenciaMesa.Index = 0
        Me.PbMenuConferenciaMesa.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.PbMenuConferenciaMesa.Text = "Imprimir Conferência de Produtos"
        '
        'PbMenuAgrupamento
        '
        Me.PbMenuAgrupamento.Index = 1
        Me.PbMenuAgrupamento.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.PbMenuAgrupamento.Text = "Agrupamento (*)"
        '
        'PbMenuGaveta
        '
        Me.PbMenuGaveta.Index = 2
        Me.PbMenuGaveta.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGaveta.Text = "Abrir Gaveta"
        '
        'PbMenuImprimir
        '
        Me.PbMenuImprimir.Index = 3
        Me.PbMenuImprimir.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimir.Text = "Imprimir"
        '
        'PbMenuFechamento_Conta
        '
        Me.PbMenuFechamento_Conta.Index = 4
        Me.PbMenuFechamento_Conta.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuFechamento_Conta.Text = "Fechamento de Conta"
        '
        'PbMenuReaberturaConta
        '
        Me.PbMenuReaberturaConta.Index = 5
        Me.PbMenuReaberturaConta.Shortcut = System.Windows.Forms.Shortcut.CtrlU
        Me.PbMenuReaberturaConta.Text = "Reabrir a conta da Mesa/Cartão"
        '
        'PbMenuRecebimento
        '
        Me.PbMenuRecebimento.Index = 6
        Me.PbMenuRecebimento.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuRecebimento.Text = "Recebimento de Conta"
        '
        'PbMenuFechar_Conta_Sem_Servico
        '
        Me.PbMenuFechar_Conta_Sem_Servico.Index = 7
        Me.PbMenuFechar_Conta_Sem_Servico.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuFechar_Conta_Sem_Servico.Text = "Fechamento de Conta sem Serviço"
        '
        'PbMenuProcura_Portaria
        '
        Me.PbMenuProcura_Portaria.Index = 8
        Me.PbMenuProcura_Portaria.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.PbMenuProcura_Portaria.Text = "Procura Cartões Portaria"
        '
        'PbMenuSelecionaPrograma
        '
        Me.PbMenuSelecionaPrograma.Index = 9
        Me.PbMenuSelecionaPrograma.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.PbMenuSelecionaPrograma.Text = "Mister Chef PED"
        '
        'PbMenuTransferencia
        '
        Me.PbMenuTransferencia.Index = 10
        Me.PbMenuTransferencia.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuTransferencia.Text = "Transferência de Mesa"
        '
        'PbMenuTransferencia_Atendimento_Atendente
        '
        Me.PbMenuTransferencia_Atendimento_Atendente.Index = 11
        Me.PbMenuTransferencia_Atendimento_Atendente.Text = "Trânsferencia de Atendimento de Atendente"
        '
        'PbMenuCancela_Operacao_F8
        '
        Me.PbMenuCancela_Operacao_F8.Index = 12
        Me.PbMenuCancela_Operacao_F8.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancela_Operacao_F8.Text = "Cancelar Operação"
        '
        'PbMenuCancela_Ultimo_Item
        '
        Me.PbMenuCancela_Ultimo_Item.Index = 13
        Me.PbMenuCancela_Ultimo_Item.Text = "Cancelar Último Item (-)"
        '
        'PbMenuCancela_Todo_Pedido
        '
        Me.PbMenuCancela_Todo_Pedido.Index = 14
        Me.PbMenuCancela_Todo_Pedido.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuCancela_Todo_Pedido.Text = "Cancelar Todo Pedido"
        '
        'PbMenuCancela_Item
        '
        Me.PbMenuCancela_Item.Index = 15
        Me.PbMenuCancela_Item.Text = "Cancelar Item (Selecione Produto e tecle Del)"
        '
        'PbMenuRepique
        '
        Me.PbMenuRepique.Index = 16
        Me.PbMenuRepique.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.PbMenuRepique.Text = "Repique"
        '
        'PbMenuCadastro_Portaria
        '
        Me.PbMenuCadastro_Portaria.Index = 17
        Me.PbMenuCadastro_Portaria.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuCadastro_Portaria.Text = "Cadastro de Portaria"
        '
        'PbMenuGerar_Cartoes
        '
        Me.PbMenuGerar_Cartoes.Index = 18
        Me.PbMenuGerar_Cartoes.Text = "Gerar Cartões"
        '
        'PbMenuTelaCartao
        '
        Me.PbMenuTelaCartao.Index = 19
        Me.PbMenuTelaCartao.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuTelaCartao.Text = "Tela de Cartão"
        '
        'PbMenuTelaMesa
        '
        Me.PbMenuTelaMesa.Index = 20
        Me.PbMenuTelaMesa.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuTelaMesa.Text = "Tela de Mesa"
        '
        'PbMenuTelaEntrega
        '
        Me.PbMenuTelaEntrega.Index = 21
        Me.PbMenuTelaEntrega.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuTelaEntrega.Text = "Tela de Entregas"
        '
        'PbMenuTelaBalcao
        '
        Me.PbMenuTelaBalcao.Index = 22
        Me.PbMenuTelaBalcao.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuTelaBalcao.Text = "Tela de Balcão"
        '
        'PbMenuLiberarMesaCartao
        '
        Me.PbMenuLiberarMesaCartao.Index = 23
        Me.PbMenuLiberarMesaCartao.Text = "Liberar Mesa - Cartão Travado"
        '
        'PbMenuCancelaDivideCupom
        '
        Me.PbMenuCancelaDivideCupom.Index = 24
        Me.PbMenuCancelaDivideCupom.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.PbMenuCancelaDivideCupom.Text = "Cancelar Divisão de Cupons"
        '
        'PbMenuConsultaCredito
        '
        Me.PbMenuConsultaCredito.Index = 25
        Me.PbMenuConsultaCredito.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.PbMenuConsultaCredito.Text = "Consulta de Saldo"
        '
        'PbMenuProcuraCartaoPessoa
        '
        Me.PbMenuProcuraCartaoPessoa.Index = 26
        Me.PbMenuProcuraCartaoPessoa.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.PbMenuProcuraCartaoPessoa.Text = "Procura Cartao do Cliente"
        '
        'PbMenuExibeProdutoAgrupado
        '
        Me.PbMenuExibeProdutoAgrupado.Index = 27
        Me.PbMenuExibeProdutoAgrupado.Text = "Exibe Produtos Agrupados (+)"
        '
        'PbMenuLiquidaPontoCliente
        '
        Me.PbMenuLiquidaPontoCliente.Index = 28
        Me.PbMenuLiquidaPontoCliente.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftL
        Me.PbMenuLiquidaPontoCliente.Text = "Liquidar pontos do Cliente"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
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
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant3
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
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
        Me.PbMenuFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 10
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefaultColorScheme
        '
        'PbBarraNomeProprietario
        '
        Me.PbBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraNomeProprietario.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBitmap
        Me.PbBarraNomeProprietario.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraNomeProprietario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraNomeProprietario.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdDefaultBorder
        Me.PbBarraNomeProprietario.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefaultSound
        Me.PbBarraNomeProprietario.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraNomeProprietario.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraNomeProprietario.DisabledGradient = True
        Me.PbBarraNomeProprietario.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraNomeProprietario.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
