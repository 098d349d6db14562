Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Cartao_Consumo))
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Timers.Timer
        Me.pboxMesaAberta = New System.Windows.Forms.PictureBox
        Me.pboxMesaFechada = New System.Windows.Forms.PictureBox
        Me.pboxSemMesa = New System.Windows.Forms.PictureBox
        Me.lstProduto = New System.Windows.Forms.ListView
        Me.ColCodigo = New System.Windows.Forms.ColumnHeader
        Me.Col_Produto = New System.Windows.Forms.ColumnHeader
        Me.Col_Qtde = New System.Windows.Forms.ColumnHeader
        Me.Col_Preco = New System.Windows.Forms.ColumnHeader
        Me.Col_Valor = New System.Windows.Forms.ColumnHeader
        Me.Col_Atendente = New System.Windows.Forms.ColumnHeader
        Me.Col_Item = New System.Windows.Forms.ColumnHeader
        Me.Col_Hora = New System.Windows.Forms.ColumnHeader
        Me.Col_Promotor = New System.Windows.Forms.ColumnHeader
        Me.Col_Observacao = New System.Windows.Forms.ColumnHeader
        Me.Col_Unidade = New System.Windows.Forms.ColumnHeader
        Me.Col_Adicional = New System.Windows.Forms.ColumnHeader
        Me.Col_AdicionalMin = New System.Windows.Forms.ColumnHeader
        Me.Col_Data = New System.Windows.Forms.ColumnHeader
        Me.Col_DiferencaFracionado = New System.Windows.Forms.ColumnHeader
        Me.Col_ItemExcluido = New System.Windows.Forms.ColumnHeader
        Me.Col_SubGrupo = New System.Windows.Forms.ColumnHeader
        Me.Col_QtdeCombo = New System.Windows.Forms.ColumnHeader
        Me.Col_QtdeRestante = New System.Windows.Forms.ColumnHeader
        Me.ColControleCombo = New System.Windows.Forms.ColumnHeader
        Me.Col_ComboAdicionado = New System.Windows.Forms.ColumnHeader
        Me.Col_CodigoCombo = New System.Windows.Forms.ColumnHeader
        Me.Col_Fracionado = New System.Windows.Forms.ColumnHeader
        Me.Col_ItemEcf = New System.Windows.Forms.ColumnHeader
        Me.Col_QtdeDcimal = New System.Windows.Forms.ColumnHeader
        Me.Col_ComboCancelado = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListaAgrupadas = New System.Windows.Forms.ListView
        Me.pboxStatusMesa = New System.Windows.Forms.PictureBox
        Me.txtStatusMesa = New System.Windows.Forms.Label
        Me.txtNumeroItens = New System.Windows.Forms.Label
        Me.lblNumeroItens = New System.Windows.Forms.Label
        Me.txtMesa = New System.Windows.Forms.Label
        Me.lblMesa = New System.Windows.Forms.Label
        Me.txtTotalAberto = New System.Windows.Forms.Label
        Me.lblTotalAberto = New System.Windows.Forms.Label
        Me.txtInputDado = New Controles.TextoNumerico
        Me.txtTaxaEntrega = New System.Windows.Forms.Label
        Me.lblDiferencaConsumo = New System.Windows.Forms.Label
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.lblServico = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GPanelTotais = New System.Windows.Forms.Panel
        Me.txtTotalNada = New DevExpress.XtraEditors.LabelControl
        Me.txtDiferencaConsumoNada = New DevExpress.XtraEditors.LabelControl
        Me.txtDescontoNada = New DevExpress.XtraEditors.LabelControl
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl
        Me.txtServicoNada = New DevExpress.XtraEditors.LabelControl
        Me.txtSubtotalNada = New DevExpress.XtraEditors.LabelControl
        Me.txtSubtotal = New DevExpress.XtraEditors.LabelControl
        Me.txtServico = New DevExpress.XtraEditors.LabelControl
        Me.txtDiferencaConsumo = New DevExpress.XtraEditors.LabelControl
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl
        Me.GPanelInfosExtras = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblExibicao2 = New DevExpress.XtraEditors.LabelControl
        Me.lblOperacoes = New DevExpress.XtraEditors.LabelControl
        Me.lblExibicao = New DevExpress.XtraEditors.LabelControl
        Me.pboxMesaAgrupada = New System.Windows.Forms.PictureBox
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConferenciaMesa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAgrupamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGaveta = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFechamento_Conta = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReaberturaConta = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRecebimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFechar_Conta_Sem_Servico = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProcura_Portaria = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSelecionaPrograma = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTransferencia = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTransferencia_Atendimento_Atendente = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancela_Operacao_F8 = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancela_Ultimo_Item = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancela_Todo_Pedido = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancela_Item = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRepique = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Portaria = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGerar_Cartoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaCartao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaMesa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaEntrega = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaBalcao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLiberarMesaCartao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelaDivideCupom = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConsultaCredito = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProcuraCartaoPessoa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExibeProdutoAgrupado = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLiquidaPontoCliente = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalRelatorio = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuFiscalRelatorioSintegra = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalRelatorioTipo60Mestre = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalRelatorioTipo60Analitico = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalRelatorioMapaResumo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTEFADMGP = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalNumeroNota = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalLeituraX = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutosEspeciais = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTrocarSetor = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMsgPontoProducao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDesperdicio = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuImprimirSaldoFidelidade = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFidelidadeWeb = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLiberarCartaoCatraca = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCaixa = New DevExpress.XtraBars.BarSubItem
        Me.btnMapaMesaCartao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancela_Ultimo_Cupom = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaRecebimentos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualiza_Ultimo_Recebimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCartoes_Bloqueados = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuResumo_Movimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFechamento_Caixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReimprimeFechamentos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualiza_Produtos_Vendidos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualiza_Caixas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualiza_Cupons = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSangria = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTroco_Extra = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuControle_Comissoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuControle_Promoters = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuControle_Tablita = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCardapio = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaMesaGeral = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaResumo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRetiradaCaixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalReducaoZ = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFiscalRelatorioComissoesECF = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuInutilizarNotasNFCe = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaEnvioPontoPendente = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAssinadas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastro_Produtos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Tickets = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Cartoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Funcionarios = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Clientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Observacoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Motivos_Cancelamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Grupo_Subgrupo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Descontos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastro_Ruas_CEP = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConfiguracaoGeral = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracaoBNF = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConfiguracaoBNFNumero = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracaoBNFDesbloqueio = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracaoLicenca = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracaoSobre = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl
        Me.btnHeaderCodigo = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderProduto = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderQtde = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderPreco = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderValor = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderAtendente = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderItens = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderHora = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderPromotor = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderUnidade = New DevExpress.XtraEditors.LabelControl
        Me.lblRespostaTEF = New DevExpress.XtraEditors.LabelControl
        Me.lblAguarde2 = New DevExpress.XtraEditors.LabelControl
        Me.lblBarraFundo2 = New DevExpress.XtraEditors.LabelControl
        Me.lblBarraFundo3 = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2ConsMinimo = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2Limite = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2Nome = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2Cartao = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2Consumido = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2DifConsumacao = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2Sexo = New DevExpress.XtraEditors.LabelControl
        Me.lblHeader2VIP = New DevExpress.XtraEditors.LabelControl
        Me.lblAlerta = New DevExpress.XtraEditors.LabelControl
        Me.lblRodapelblOperador = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderBackground1 = New DevExpress.XtraEditors.LabelControl
        Me.lblHeaderBackground2 = New DevExpress.XtraEditors.LabelControl
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblRodapeVersaoAtual = New DevExpress.XtraEditors.LabelControl
        Me.lblRodapetxtOperador = New DevExpress.XtraEditors.LabelControl
        Me.lblRodapeHora = New DevExpress.XtraEditors.LabelControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaCartaoTouch = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaMesaTouch = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaBalcaoTouch = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaAberta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaFechada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSemMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxStatusMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GPanelTotais.SuspendLayout()
        Me.GPanelInfosExtras.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pboxMesaAgrupada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "")
        Me.ImageList3.Images.SetKeyName(1, "")
        Me.ImageList3.Images.SetKeyName(2, "")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.Timer1.SynchronizingObject = Me
        '
        'pboxMesaAberta
        '
        Me.pboxMesaAberta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaAberta.Image = CType(resources.GetObject("pboxMesaAberta.Image"), System.Drawing.Image)
        Me.pboxMesaAberta.Location = New System.Drawing.Point(872, 35)
        Me.pboxMesaAberta.Name = "pboxMesaAberta"
        Me.pboxMesaAberta.Size = New System.Drawing.Size(48, 34)
        Me.pboxMesaAberta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaAberta.TabIndex = 289
        Me.pboxMesaAberta.TabStop = False
        Me.pboxMesaAberta.Visible = False
        '
        'pboxMesaFechada
        '
        Me.pboxMesaFechada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaFechada.Image = CType(resources.GetObject("pboxMesaFechada.Image"), System.Drawing.Image)
        Me.pboxMesaFechada.Location = New System.Drawing.Point(920, 35)
        Me.pboxMesaFechada.Name = "pboxMesaFechada"
        Me.pboxMesaFechada.Size = New System.Drawing.Size(48, 34)
        Me.pboxMesaFechada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaFechada.TabIndex = 290
        Me.pboxMesaFechada.TabStop = False
        Me.pboxMesaFechada.Visible = False
        '
        'pboxSemMesa
        '
        Me.pboxSemMesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxSemMesa.Location = New System.Drawing.Point(968, 35)
        Me.pboxSemMesa.Name = "pboxSemMesa"
        Me.pboxSemMesa.Size = New System.Drawing.Size(48, 34)
        Me.pboxSemMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSemMesa.TabIndex = 291
        Me.pboxSemMesa.TabStop = False
        Me.pboxSemMesa.Visible = False
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColCodigo, Me.Col_Produto, Me.Col_Qtde, Me.Col_Preco, Me.Col_Valor, Me.Col_Atendente, Me.Col_Item, Me.Col_Hora, Me.Col_Promotor, Me.Col_Observacao, Me.Col_Unidade, Me.Col_Adicional, Me.Col_AdicionalMin, Me.Col_Data, Me.Col_DiferencaFracionado, Me.Col_ItemExcluido, Me.Col_SubGrupo, Me.Col_QtdeCombo, Me.Col_QtdeRestante, Me.ColControleCombo, Me.Col_ComboAdicionado, Me.Col_CodigoCombo, Me.Col_Fracionado, Me.Col_ItemEcf, Me.Col_QtdeDcimal, Me.Col_ComboCancelado})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.Location = New System.Drawing.Point(7, 53)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(799, 108)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 0
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColCodigo
        '
        Me.ColCodigo.Text = "Cód."
        Me.ColCodigo.Width = 100
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 338
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Qtde.Width = 84
        '
        'Col_Preco
        '
        Me.Col_Preco.Text = "Preço"
        Me.Col_Preco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Preco.Width = 80
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = "Valor"
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 75
        '
        'Col_Atendente
        '
        Me.Col_Atendente.Text = "Atendente"
        Me.Col_Atendente.Width = 92
        '
        'Col_Item
        '
        Me.Col_Item.Text = "It."
        Me.Col_Item.Width = 40
        '
        'Col_Hora
        '
        Me.Col_Hora.Text = "Hora"
        Me.Col_Hora.Width = 65
        '
        'Col_Promotor
        '
        Me.Col_Promotor.Text = "Promotor"
        '
        'Col_Observacao
        '
        Me.Col_Observacao.Text = "Observação"
        Me.Col_Observacao.Width = 0
        '
        'Col_Unidade
        '
        Me.Col_Unidade.Text = "Un"
        Me.Col_Unidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Unidade.Width = 50
        '
        'Col_Adicional
        '
        Me.Col_Adicional.Width = 0
        '
        'Col_AdicionalMin
        '
        Me.Col_AdicionalMin.Width = 0
        '
        'Col_Data
        '
        Me.Col_Data.Width = 0
        '
        'Col_DiferencaFracionado
        '
        Me.Col_DiferencaFracionado.Width = 0
        '
        'Col_ItemExcluido
        '
        Me.Col_ItemExcluido.Width = 0
        '
        'Col_SubGrupo
        '
        Me.Col_SubGrupo.Width = 0
        '
        'Col_QtdeCombo
        '
        Me.Col_QtdeCombo.Width = 0
        '
        'Col_QtdeRestante
        '
        Me.Col_QtdeRestante.Width = 0
        '
        'ColControleCombo
        '
        Me.ColControleCombo.Width = 0
        '
        'Col_ComboAdicionado
        '
        Me.Col_ComboAdicionado.Width = 0
        '
        'Col_CodigoCombo
        '
        Me.Col_CodigoCombo.Width = 0
        '
        'Col_Fracionado
        '
        Me.Col_Fracionado.Width = 0
        '
        'Col_ItemEcf
        '
        Me.Col_ItemEcf.Width = 0
        '
        'Col_QtdeDcimal
        '
        Me.Col_QtdeDcimal.Width = 0
        '
        'Col_ComboCancelado
        '
        Me.Col_ComboCancelado.Text = "Col_ComboCancelado"
        Me.Col_ComboCancelado.Width = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        '
        'ListaAgrupadas
        '
        Me.ListaAgrupadas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaAgrupadas.BackColor = System.Drawing.Color.LightCyan
        Me.ListaAgrupadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaAgrupadas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaAgrupadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaAgrupadas.FullRowSelect = True
        Me.ListaAgrupadas.GridLines = True
        Me.ListaAgrupadas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListaAgrupadas.HideSelection = False
        Me.ListaAgrupadas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaAgrupadas.Location = New System.Drawing.Point(7, 183)
        Me.ListaAgrupadas.MultiSelect = False
        Me.ListaAgrupadas.Name = "ListaAgrupadas"
        Me.ListaAgrupadas.Size = New System.Drawing.Size(822, 96)
        Me.ListaAgrupadas.TabIndex = 2
        Me.ListaAgrupadas.UseCompatibleStateImageBehavior = False
        Me.ListaAgrupadas.View = System.Windows.Forms.View.Details
        '
        'pboxStatusMesa
        '
        Me.pboxStatusMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pboxStatusMesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pboxStatusMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pboxStatusMesa.ForeColor = System.Drawing.SystemColors.Desktop
        Me.pboxStatusMesa.Location = New System.Drawing.Point(68, 20)
        Me.pboxStatusMesa.Name = "pboxStatusMesa"
        Me.pboxStatusMesa.Size = New System.Drawing.Size(38, 35)
        Me.pboxStatusMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxStatusMesa.TabIndex = 293
        Me.pboxStatusMesa.TabStop = False
        '
        'txtStatusMesa
        '
        Me.txtStatusMesa.BackColor = System.Drawing.Color.Transparent
        Me.txtStatusMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtStatusMesa.Location = New System.Drawing.Point(51, 68)
        Me.txtStatusMesa.Name = "txtStatusMesa"
        Me.txtStatusMesa.Size = New System.Drawing.Size(76, 16)
        Me.txtStatusMesa.TabIndex = 292
        Me.txtStatusMesa.Text = "Agrupada"
        Me.txtStatusMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumeroItens
        '
        Me.txtNumeroItens.BackColor = System.Drawing.Color.Transparent
        Me.txtNumeroItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroItens.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroItens.Location = New System.Drawing.Point(121, 128)
        Me.txtNumeroItens.Name = "txtNumeroItens"
        Me.txtNumeroItens.Size = New System.Drawing.Size(57, 27)
        Me.txtNumeroItens.TabIndex = 291
        Me.txtNumeroItens.Text = "5"
        Me.txtNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNumeroItens
        '
        Me.lblNumeroItens.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroItens.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroItens.Location = New System.Drawing.Point(2, 128)
        Me.lblNumeroItens.Name = "lblNumeroItens"
        Me.lblNumeroItens.Size = New System.Drawing.Size(128, 27)
        Me.lblNumeroItens.TabIndex = 290
        Me.lblNumeroItens.Text = "Numero do Item:"
        Me.lblNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesa
        '
        Me.txtMesa.BackColor = System.Drawing.Color.Transparent
        Me.txtMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtMesa.Location = New System.Drawing.Point(54, 96)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Size = New System.Drawing.Size(124, 27)
        Me.txtMesa.TabIndex = 289
        Me.txtMesa.Text = "10"
        Me.txtMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMesa
        '
        Me.lblMesa.BackColor = System.Drawing.Color.Transparent
        Me.lblMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.Color.Navy
        Me.lblMesa.Location = New System.Drawing.Point(2, 96)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.Size = New System.Drawing.Size(62, 27)
        Me.lblMesa.TabIndex = 288
        Me.lblMesa.Text = "Mesa:"
        Me.lblMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalAberto
        '
        Me.txtTotalAberto.BackColor = System.Drawing.Color.Transparent
        Me.txtTotalAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAberto.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalAberto.Location = New System.Drawing.Point(121, 160)
        Me.txtTotalAberto.Name = "txtTotalAberto"
        Me.txtTotalAberto.Size = New System.Drawing.Size(57, 27)
        Me.txtTotalAberto.TabIndex = 287
        Me.txtTotalAberto.Text = "58"
        Me.txtTotalAberto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalAberto
        '
        Me.lblTotalAberto.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAberto.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalAberto.Location = New System.Drawing.Point(2, 160)
        Me.lblTotalAberto.Name = "lblTotalAberto"
        Me.lblTotalAberto.Size = New System.Drawing.Size(136, 27)
        Me.lblTotalAberto.TabIndex = 286
        Me.lblTotalAberto.Text = "Total de Cartões :"
        Me.lblTotalAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInputDado
        '
        Me.txtInputDado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.SemAçaoFoco
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Qtd3Numeros
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Tipo1Arial
        Me.txtInputDado.Location = New System.Drawing.Point(3, 48)
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(268, 53)
        Me.txtInputDado.TabIndex = 0
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.Red
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.White
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(5, 143)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(96, 20)
        Me.txtTaxaEntrega.TabIndex = 460
        Me.txtTaxaEntrega.Text = "Taxa Entrega"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTaxaEntrega.Visible = False
        '
        'lblDiferencaConsumo
        '
        Me.lblDiferencaConsumo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDiferencaConsumo.AutoSize = True
        Me.lblDiferencaConsumo.BackColor = System.Drawing.Color.Transparent
        Me.lblDiferencaConsumo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiferencaConsumo.ForeColor = System.Drawing.Color.Navy
        Me.lblDiferencaConsumo.Location = New System.Drawing.Point(0, 124)
        Me.lblDiferencaConsumo.Name = "lblDiferencaConsumo"
        Me.lblDiferencaConsumo.Size = New System.Drawing.Size(140, 19)
        Me.lblDiferencaConsumo.TabIndex = 372
        Me.lblDiferencaConsumo.Text = "Dif. Consumação"
        Me.lblDiferencaConsumo.Visible = False
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSubtotal.AutoSize = True
        Me.lblSubtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSubtotal.Location = New System.Drawing.Point(0, 12)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(87, 22)
        Me.lblSubtotal.TabIndex = 366
        Me.lblSubtotal.Text = "Subtotal"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDesconto.AutoSize = True
        Me.lblDesconto.BackColor = System.Drawing.Color.Transparent
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.Color.Navy
        Me.lblDesconto.Location = New System.Drawing.Point(0, 88)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(99, 22)
        Me.lblDesconto.TabIndex = 368
        Me.lblDesconto.Text = "Desconto"
        '
        'lblServico
        '
        Me.lblServico.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServico.AutoSize = True
        Me.lblServico.BackColor = System.Drawing.Color.Transparent
        Me.lblServico.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.Navy
        Me.lblServico.Location = New System.Drawing.Point(0, 50)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Size = New System.Drawing.Size(81, 22)
        Me.lblServico.TabIndex = 367
        Me.lblServico.Text = "Serviço"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal.AutoSize = True
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(3, 163)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(69, 29)
        Me.lblTotal.TabIndex = 370
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(8, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button2.Location = New System.Drawing.Point(32, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 390
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'GPanelTotais
        '
        Me.GPanelTotais.BackColor = System.Drawing.Color.White
        Me.GPanelTotais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GPanelTotais.Controls.Add(Me.txtTotalNada)
        Me.GPanelTotais.Controls.Add(Me.txtDiferencaConsumoNada)
        Me.GPanelTotais.Controls.Add(Me.txtDescontoNada)
        Me.GPanelTotais.Controls.Add(Me.txtDesconto)
        Me.GPanelTotais.Controls.Add(Me.txtServicoNada)
        Me.GPanelTotais.Controls.Add(Me.txtSubtotalNada)
        Me.GPanelTotais.Controls.Add(Me.txtTaxaEntrega)
        Me.GPanelTotais.Controls.Add(Me.lblSubtotal)
        Me.GPanelTotais.Controls.Add(Me.lblServico)
        Me.GPanelTotais.Controls.Add(Me.lblDesconto)
        Me.GPanelTotais.Controls.Add(Me.lblDiferencaConsumo)
        Me.GPanelTotais.Controls.Add(Me.lblTotal)
        Me.GPanelTotais.Controls.Add(Me.txtSubtotal)
        Me.GPanelTotais.Controls.Add(Me.txtServico)
        Me.GPanelTotais.Controls.Add(Me.txtDiferencaConsumo)
        Me.GPanelTotais.Controls.Add(Me.txtTotal)
        Me.GPanelTotais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GPanelTotais.Location = New System.Drawing.Point(0, 0)
        Me.GPanelTotais.Margin = New System.Windows.Forms.Padding(10)
        Me.GPanelTotais.Name = "GPanelTotais"
        Me.GPanelTotais.Size = New System.Drawing.Size(337, 204)
        Me.GPanelTotais.TabIndex = 394
        '
        'txtTotalNada
        '
        Me.txtTotalNada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalNada.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotalNada.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotalNada.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalNada.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalNada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotalNada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalNada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTotalNada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotalNada.Location = New System.Drawing.Point(140, 155)
        Me.txtTotalNada.Name = "txtTotalNada"
        Me.txtTotalNada.Size = New System.Drawing.Size(192, 40)
        Me.txtTotalNada.TabIndex = 475
        Me.txtTotalNada.Text = "#,##"
        Me.txtTotalNada.Visible = False
        '
        'txtDiferencaConsumoNada
        '
        Me.txtDiferencaConsumoNada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiferencaConsumoNada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDiferencaConsumoNada.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDiferencaConsumoNada.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiferencaConsumoNada.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiferencaConsumoNada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDiferencaConsumoNada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiferencaConsumoNada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDiferencaConsumoNada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDiferencaConsumoNada.Location = New System.Drawing.Point(140, 123)
        Me.txtDiferencaConsumoNada.Name = "txtDiferencaConsumoNada"
        Me.txtDiferencaConsumoNada.Size = New System.Drawing.Size(194, 24)
        Me.txtDiferencaConsumoNada.TabIndex = 473
        Me.txtDiferencaConsumoNada.Text = "#,##"
        Me.txtDiferencaConsumoNada.Visible = False
        '
        'txtDescontoNada
        '
        Me.txtDescontoNada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescontoNada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDescontoNada.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDescontoNada.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescontoNada.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDescontoNada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDescontoNada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescontoNada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDescontoNada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDescontoNada.Location = New System.Drawing.Point(140, 83)
        Me.txtDescontoNada.Name = "txtDescontoNada"
        Me.txtDescontoNada.Size = New System.Drawing.Size(192, 32)
        Me.txtDescontoNada.TabIndex = 472
        Me.txtDescontoNada.Text = "#,##"
        Me.txtDescontoNada.Visible = False
        '
        'txtDesconto
        '
        Me.txtDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDesconto.Location = New System.Drawing.Point(140, 83)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(192, 32)
        Me.txtDesconto.TabIndex = 471
        Me.txtDesconto.Text = "0,00"
        '
        'txtServicoNada
        '
        Me.txtServicoNada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServicoNada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServicoNada.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtServicoNada.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtServicoNada.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtServicoNada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtServicoNada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtServicoNada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtServicoNada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtServicoNada.Location = New System.Drawing.Point(140, 45)
        Me.txtServicoNada.Name = "txtServicoNada"
        Me.txtServicoNada.Size = New System.Drawing.Size(192, 32)
        Me.txtServicoNada.TabIndex = 469
        Me.txtServicoNada.Text = "#,##"
        Me.txtServicoNada.Visible = False
        '
        'txtSubtotalNada
        '
        Me.txtSubtotalNada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotalNada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotalNada.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtSubtotalNada.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubtotalNada.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotalNada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSubtotalNada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubtotalNada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtSubtotalNada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSubtotalNada.Location = New System.Drawing.Point(140, 7)
        Me.txtSubtotalNada.Name = "txtSubtotalNada"
        Me.txtSubtotalNada.Size = New System.Drawing.Size(191, 32)
        Me.txtSubtotalNada.TabIndex = 467
        Me.txtSubtotalNada.Text = "#,##"
        Me.txtSubtotalNada.Visible = False
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSubtotal.Location = New System.Drawing.Point(140, 7)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(192, 32)
        Me.txtSubtotal.TabIndex = 468
        Me.txtSubtotal.Text = "0,00"
        '
        'txtServico
        '
        Me.txtServico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServico.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServico.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtServico.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtServico.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtServico.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtServico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtServico.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtServico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtServico.Location = New System.Drawing.Point(140, 45)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(192, 32)
        Me.txtServico.TabIndex = 470
        Me.txtServico.Text = "0,00"
        '
        'txtDiferencaConsumo
        '
        Me.txtDiferencaConsumo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiferencaConsumo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDiferencaConsumo.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDiferencaConsumo.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiferencaConsumo.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiferencaConsumo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDiferencaConsumo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiferencaConsumo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDiferencaConsumo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDiferencaConsumo.Location = New System.Drawing.Point(140, 123)
        Me.txtDiferencaConsumo.Name = "txtDiferencaConsumo"
        Me.txtDiferencaConsumo.Size = New System.Drawing.Size(192, 24)
        Me.txtDiferencaConsumo.TabIndex = 474
        Me.txtDiferencaConsumo.Text = "0,00"
        Me.txtDiferencaConsumo.Visible = False
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(140, 155)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(192, 40)
        Me.txtTotal.TabIndex = 476
        Me.txtTotal.Text = "0,00"
        '
        'GPanelInfosExtras
        '
        Me.GPanelInfosExtras.BackColor = System.Drawing.Color.White
        Me.GPanelInfosExtras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GPanelInfosExtras.Controls.Add(Me.pboxStatusMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtStatusMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtNumeroItens)
        Me.GPanelInfosExtras.Controls.Add(Me.lblMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.lblNumeroItens)
        Me.GPanelInfosExtras.Controls.Add(Me.txtTotalAberto)
        Me.GPanelInfosExtras.Controls.Add(Me.lblTotalAberto)
        Me.GPanelInfosExtras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GPanelInfosExtras.Location = New System.Drawing.Point(0, 0)
        Me.GPanelInfosExtras.Name = "GPanelInfosExtras"
        Me.GPanelInfosExtras.Size = New System.Drawing.Size(184, 204)
        Me.GPanelInfosExtras.TabIndex = 415
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblExibicao2)
        Me.Panel1.Controls.Add(Me.txtInputDado)
        Me.Panel1.Controls.Add(Me.lblOperacoes)
        Me.Panel1.Controls.Add(Me.lblExibicao)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 204)
        Me.Panel1.TabIndex = 417
        '
        'lblExibicao2
        '
        Me.lblExibicao2.Appearance.BackColor = System.Drawing.Color.White
        Me.lblExibicao2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblExibicao2.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblExibicao2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblExibicao2.Appearance.Image = CType(resources.GetObject("lblExibicao2.Appearance.Image"), System.Drawing.Image)
        Me.lblExibicao2.Appearance.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblExibicao2.Appearance.PressedImageIndex = 1
        Me.lblExibicao2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblExibicao2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExibicao2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibicao2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExibicao2.Location = New System.Drawing.Point(0, 110)
        Me.lblExibicao2.Name = "lblExibicao2"
        Me.lblExibicao2.Size = New System.Drawing.Size(275, 92)
        Me.lblExibicao2.TabIndex = 416
        '
        'lblOperacoes
        '
        Me.lblOperacoes.Appearance.BackColor = System.Drawing.Color.White
        Me.lblOperacoes.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblOperacoes.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacoes.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblOperacoes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblOperacoes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperacoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.lblOperacoes.Name = "lblOperacoes"
        Me.lblOperacoes.Size = New System.Drawing.Size(275, 110)
        Me.lblOperacoes.TabIndex = 415
        Me.lblOperacoes.Text = "Cartão"
        '
        'lblExibicao
        '
        Me.lblExibicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExibicao.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblExibicao.Appearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.lblExibicao.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblExibicao.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblExibicao.Appearance.Image = CType(resources.GetObject("lblExibicao.Appearance.Image"), System.Drawing.Image)
        Me.lblExibicao.Appearance.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblExibicao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblExibicao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExibicao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibicao.Location = New System.Drawing.Point(0, 91)
        Me.lblExibicao.Name = "lblExibicao"
        Me.lblExibicao.Size = New System.Drawing.Size(275, 110)
        Me.lblExibicao.TabIndex = 417
        '
        'pboxMesaAgrupada
        '
        Me.pboxMesaAgrupada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaAgrupada.Image = CType(resources.GetObject("pboxMesaAgrupada.Image"), System.Drawing.Image)
        Me.pboxMesaAgrupada.Location = New System.Drawing.Point(824, 35)
        Me.pboxMesaAgrupada.Name = "pboxMesaAgrupada"
        Me.pboxMesaAgrupada.Size = New System.Drawing.Size(48, 34)
        Me.pboxMesaAgrupada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaAgrupada.TabIndex = 419
        Me.pboxMesaAgrupada.TabStop = False
        Me.pboxMesaAgrupada.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnMenuFim, Me.btnMenuGaveta, Me.btnMenuImprimir, Me.btnMenuCaixa, Me.btnMenuAssinadas, Me.btnMenuCadastros, Me.btnMenuConfiguracoes, Me.btnMenuConfiguracaoGeral, Me.btnMenuConfiguracaoLicenca, Me.btnMenuConfiguracaoBNF, Me.btnMenuConfiguracaoBNFNumero, Me.btnMenuConfiguracaoBNFDesbloqueio, Me.btnMenuConfiguracaoSobre, Me.btnMenuCadastro_Produtos, Me.btnMenuCadastro_Tickets, Me.btnMenuCadastro_Cartoes, Me.btnMenuCadastro_Funcionarios, Me.btnMenuCadastro_Clientes, Me.btnMenuCadastro_Observacoes, Me.btnMenuCadastro_Motivos_Cancelamento, Me.btnMenuCadastro_Grupo_Subgrupo, Me.btnMenuCadastro_Descontos, Me.btnMenuCadastro_Ruas_CEP, Me.btnMapaMesaCartao, Me.btnMenuCancela_Ultimo_Cupom, Me.btnMenuVisualizaRecebimentos, Me.btnMenuVisualiza_Ultimo_Recebimento, Me.btnMenuCartoes_Bloqueados, Me.btnMenuResumo_Movimento, Me.btnMenuFechamento_Caixa, Me.btnMenuReimprimeFechamentos, Me.btnMenuVisualiza_Produtos_Vendidos, Me.btnMenuVisualiza_Produtos_Vendidos_Hora, Me.btnMenuVisualiza_Caixas, Me.btnMenuVisualiza_Cupons, Me.btnMenuSangria, Me.btnMenuTroco_Extra, Me.btnMenuControle_Comissoes, Me.btnMenuControle_Promoters, Me.btnMenuControle_Tablita, Me.btnMenuCardapio, Me.btnMenuVisualizaMesaGeral, Me.btnMenuVisualizaResumo, Me.btnMenuRetiradaCaixa, Me.btnMenuFiscalReducaoZ, Me.btnMenuConferenciaMesa, Me.btnMenuAgrupamento, Me.btnMenuFechamento_Conta, Me.btnMenuReaberturaConta, Me.btnMenuFechar_Conta_Sem_Servico, Me.btnMenuProcura_Portaria, Me.btnMenuSelecionaPrograma, Me.btnMenuTransferencia, Me.btnMenuTransferencia_Atendimento_Atendente, Me.btnMenuCancela_Operacao_F8, Me.btnMenuCancela_Ultimo_Item, Me.btnMenuCancela_Todo_Pedido, Me.btnMenuCancela_Item, Me.btnMenuRepique, Me.btnMenuCadastro_Portaria, Me.btnMenuGerar_Cartoes, Me.btnMenuTelaCartao, Me.btnMenuTelaMesa, Me.btnMenuTelaEntrega, Me.btnMenuTelaBalcao, Me.btnMenuLiberarMesaCartao, Me.btnMenuCancelaDivideCupom, Me.btnMenuConsultaCredito, Me.btnMenuProcuraCartaoPessoa, Me.btnMenuExibeProdutoAgrupado, Me.btnMenuLiquidaPontoCliente, Me.btnMenuFiscalRelatorio, Me.btnMenuFiscalRelatorioSintegra, Me.btnMenuFiscalRelatorioTipo60Mestre, Me.btnMenuFiscalRelatorioTipo60Analitico, Me.btnMenuFiscalRelatorioMapaResumo, Me.btnMenuTEFADMGP, Me.btnMenuFiscalNumeroNota, Me.btnMenuFiscalLeituraX, Me.btnMenuProdutosEspeciais, Me.btnMenuRecebimento, Me.btnMenuFiscalRelatorioComissoesECF, Me.btnMenuTrocarSetor, Me.btnMenuMsgPontoProducao, Me.btnMenuDesperdicio, Me.btnMenuInutilizarNotasNFCe, Me.btnMenuImprimirSaldoFidelidade, Me.btnMenuVisualizaEnvioPontoPendente, Me.btnMenuFidelidadeWeb, Me.btnMenuLiberarCartaoCatraca, Me.BarSubItem1, Me.btnMenuTelaCartaoTouch, Me.btnMenuTelaMesaTouch, Me.btnMenuTelaBalcaoTouch, Me.BarButtonItem4})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 120
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAssinadas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConferenciaMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAgrupamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGaveta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Conta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReaberturaConta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRecebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechar_Conta_Sem_Servico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcura_Portaria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionaPrograma), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTransferencia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTransferencia_Atendimento_Atendente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Operacao_F8), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Todo_Pedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRepique), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Portaria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGerar_Cartoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLiberarMesaCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaDivideCupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaCredito), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProcuraCartaoPessoa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExibeProdutoAgrupado), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLiquidaPontoCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEFADMGP), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalNumeroNota), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalLeituraX), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutosEspeciais), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTrocarSetor), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMsgPontoProducao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesperdicio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirSaldoFidelidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFidelidadeWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLiberarCartaoCatraca), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConferenciaMesa
        '
        Me.btnMenuConferenciaMesa.Caption = "Imprimir Conferência de Produtos"
        Me.btnMenuConferenciaMesa.Id = 64
        Me.btnMenuConferenciaMesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuConferenciaMesa.Name = "btnMenuConferenciaMesa"
        '
        'btnMenuAgrupamento
        '
        Me.btnMenuAgrupamento.Caption = "Agrupamento (*)"
        Me.btnMenuAgrupamento.Id = 65
        Me.btnMenuAgrupamento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.btnMenuAgrupamento.Name = "btnMenuAgrupamento"
        '
        'btnMenuGaveta
        '
        Me.btnMenuGaveta.Caption = "Abrir Gaveta"
        Me.btnMenuGaveta.Id = 19
        Me.btnMenuGaveta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGaveta.Name = "btnMenuGaveta"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 20
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'btnMenuFechamento_Conta
        '
        Me.btnMenuFechamento_Conta.Caption = "Fechamento de Conta"
        Me.btnMenuFechamento_Conta.Id = 66
        Me.btnMenuFechamento_Conta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuFechamento_Conta.Name = "btnMenuFechamento_Conta"
        '
        'btnMenuReaberturaConta
        '
        Me.btnMenuReaberturaConta.Caption = "Reabrir a Conta da Mesa / Cartão"
        Me.btnMenuReaberturaConta.Id = 67
        Me.btnMenuReaberturaConta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.btnMenuReaberturaConta.Name = "btnMenuReaberturaConta"
        '
        'btnMenuRecebimento
        '
        Me.btnMenuRecebimento.Caption = "Recebimento da Conta"
        Me.btnMenuRecebimento.Id = 105
        Me.btnMenuRecebimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuRecebimento.Name = "btnMenuRecebimento"
        '
        'btnMenuFechar_Conta_Sem_Servico
        '
        Me.btnMenuFechar_Conta_Sem_Servico.Caption = "Fechamento de Conta Sem Serviço"
        Me.btnMenuFechar_Conta_Sem_Servico.Id = 69
        Me.btnMenuFechar_Conta_Sem_Servico.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuFechar_Conta_Sem_Servico.Name = "btnMenuFechar_Conta_Sem_Servico"
        '
        'btnMenuProcura_Portaria
        '
        Me.btnMenuProcura_Portaria.Caption = "Procura Cartões Portaria"
        Me.btnMenuProcura_Portaria.Id = 70
        Me.btnMenuProcura_Portaria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.btnMenuProcura_Portaria.Name = "btnMenuProcura_Portaria"
        '
        'btnMenuSelecionaPrograma
        '
        Me.btnMenuSelecionaPrograma.Caption = "Mister Chef PED"
        Me.btnMenuSelecionaPrograma.Id = 71
        Me.btnMenuSelecionaPrograma.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.btnMenuSelecionaPrograma.Name = "btnMenuSelecionaPrograma"
        '
        'btnMenuTransferencia
        '
        Me.btnMenuTransferencia.Caption = "Transferência de Mesa"
        Me.btnMenuTransferencia.Id = 72
        Me.btnMenuTransferencia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuTransferencia.Name = "btnMenuTransferencia"
        '
        'btnMenuTransferencia_Atendimento_Atendente
        '
        Me.btnMenuTransferencia_Atendimento_Atendente.Caption = "Tranferência de Atendimento de Atendente"
        Me.btnMenuTransferencia_Atendimento_Atendente.Id = 73
        Me.btnMenuTransferencia_Atendimento_Atendente.Name = "btnMenuTransferencia_Atendimento_Atendente"
        '
        'btnMenuCancela_Operacao_F8
        '
        Me.btnMenuCancela_Operacao_F8.Caption = "Cancelar Operação"
        Me.btnMenuCancela_Operacao_F8.Id = 74
        Me.btnMenuCancela_Operacao_F8.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancela_Operacao_F8.Name = "btnMenuCancela_Operacao_F8"
        '
        'btnMenuCancela_Ultimo_Item
        '
        Me.btnMenuCancela_Ultimo_Item.Caption = "Cancelar Último Item (-)"
        Me.btnMenuCancela_Ultimo_Item.Id = 75
        Me.btnMenuCancela_Ultimo_Item.Name = "btnMenuCancela_Ultimo_Item"
        '
        'btnMenuCancela_Todo_Pedido
        '
        Me.btnMenuCancela_Todo_Pedido.Caption = "Cancelar Todo Pedido"
        Me.btnMenuCancela_Todo_Pedido.Id = 76
        Me.btnMenuCancela_Todo_Pedido.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuCancela_Todo_Pedido.Name = "btnMenuCancela_Todo_Pedido"
        '
        'btnMenuCancela_Item
        '
        Me.btnMenuCancela_Item.Caption = "Cancelar Item (Selecione o Produto e Tecle DEL)"
        Me.btnMenuCancela_Item.Id = 77
        Me.btnMenuCancela_Item.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuCancela_Item.Name = "btnMenuCancela_Item"
        '
        'btnMenuRepique
        '
        Me.btnMenuRepique.Caption = "Repique"
        Me.btnMenuRepique.Id = 78
        Me.btnMenuRepique.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.btnMenuRepique.Name = "btnMenuRepique"
        '
        'btnMenuCadastro_Portaria
        '
        Me.btnMenuCadastro_Portaria.Caption = "Cadastro de Portaria"
        Me.btnMenuCadastro_Portaria.Id = 79
        Me.btnMenuCadastro_Portaria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.btnMenuCadastro_Portaria.Name = "btnMenuCadastro_Portaria"
        '
        'btnMenuGerar_Cartoes
        '
        Me.btnMenuGerar_Cartoes.Caption = "Gerar Cartões"
        Me.btnMenuGerar_Cartoes.Id = 80
        Me.btnMenuGerar_Cartoes.Name = "btnMenuGerar_Cartoes"
        '
        'btnMenuTelaCartao
        '
        Me.btnMenuTelaCartao.Caption = "Tela de Cartão"
        Me.btnMenuTelaCartao.Id = 81
        Me.btnMenuTelaCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuTelaCartao.Name = "btnMenuTelaCartao"
        '
        'btnMenuTelaMesa
        '
        Me.btnMenuTelaMesa.Caption = "Tela de Mesa"
        Me.btnMenuTelaMesa.Id = 82
        Me.btnMenuTelaMesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuTelaMesa.Name = "btnMenuTelaMesa"
        '
        'btnMenuTelaEntrega
        '
        Me.btnMenuTelaEntrega.Caption = "Tela de Entregas"
        Me.btnMenuTelaEntrega.Id = 83
        Me.btnMenuTelaEntrega.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuTelaEntrega.Name = "btnMenuTelaEntrega"
        '
        'btnMenuTelaBalcao
        '
        Me.btnMenuTelaBalcao.Caption = "Tela de Balcão"
        Me.btnMenuTelaBalcao.Id = 84
        Me.btnMenuTelaBalcao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuTelaBalcao.Name = "btnMenuTelaBalcao"
        '
        'btnMenuLiberarMesaCartao
        '
        Me.btnMenuLiberarMesaCartao.Caption = "Liberar Mesa - Cartão Travado"
        Me.btnMenuLiberarMesaCartao.Id = 85
        Me.btnMenuLiberarMesaCartao.Name = "btnMenuLiberarMesaCartao"
        '
        'btnMenuCancelaDivideCupom
        '
        Me.btnMenuCancelaDivideCupom.Caption = "Cancela Divisão de Cupons"
        Me.btnMenuCancelaDivideCupom.Id = 86
        Me.btnMenuCancelaDivideCupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnMenuCancelaDivideCupom.Name = "btnMenuCancelaDivideCupom"
        '
        'btnMenuConsultaCredito
        '
        Me.btnMenuConsultaCredito.Caption = "Consulta de Saldo"
        Me.btnMenuConsultaCredito.Id = 87
        Me.btnMenuConsultaCredito.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.btnMenuConsultaCredito.Name = "btnMenuConsultaCredito"
        '
        'btnMenuProcuraCartaoPessoa
        '
        Me.btnMenuProcuraCartaoPessoa.Caption = "Procura Cartão do Cliente"
        Me.btnMenuProcuraCartaoPessoa.Id = 88
        Me.btnMenuProcuraCartaoPessoa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuProcuraCartaoPessoa.Name = "btnMenuProcuraCartaoPessoa"
        '
        'btnMenuExibeProdutoAgrupado
        '
        Me.btnMenuExibeProdutoAgrupado.Caption = "Exibe Produtos Agrupados (+)"
        Me.btnMenuExibeProdutoAgrupado.Id = 89
        Me.btnMenuExibeProdutoAgrupado.Name = "btnMenuExibeProdutoAgrupado"
        '
        'btnMenuLiquidaPontoCliente
        '
        Me.btnMenuLiquidaPontoCliente.Caption = "Liquidar Pontos do Ciente"
        Me.btnMenuLiquidaPontoCliente.Id = 90
        Me.btnMenuLiquidaPontoCliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuLiquidaPontoCliente.Name = "btnMenuLiquidaPontoCliente"
        '
        'btnMenuFiscalRelatorio
        '
        Me.btnMenuFiscalRelatorio.Caption = "Relatório Fiscal"
        Me.btnMenuFiscalRelatorio.Id = 91
        Me.btnMenuFiscalRelatorio.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioSintegra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioTipo60Mestre), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioTipo60Analitico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioMapaResumo)})
        Me.btnMenuFiscalRelatorio.Name = "btnMenuFiscalRelatorio"
        '
        'btnMenuFiscalRelatorioSintegra
        '
        Me.btnMenuFiscalRelatorioSintegra.Caption = "Sintegra"
        Me.btnMenuFiscalRelatorioSintegra.Id = 92
        Me.btnMenuFiscalRelatorioSintegra.Name = "btnMenuFiscalRelatorioSintegra"
        '
        'btnMenuFiscalRelatorioTipo60Mestre
        '
        Me.btnMenuFiscalRelatorioTipo60Mestre.Caption = "Tipo 60 Mestre"
        Me.btnMenuFiscalRelatorioTipo60Mestre.Id = 93
        Me.btnMenuFiscalRelatorioTipo60Mestre.Name = "btnMenuFiscalRelatorioTipo60Mestre"
        '
        'btnMenuFiscalRelatorioTipo60Analitico
        '
        Me.btnMenuFiscalRelatorioTipo60Analitico.Caption = "Tipo 60 Analítico"
        Me.btnMenuFiscalRelatorioTipo60Analitico.Id = 94
        Me.btnMenuFiscalRelatorioTipo60Analitico.Name = "btnMenuFiscalRelatorioTipo60Analitico"
        '
        'btnMenuFiscalRelatorioMapaResumo
        '
        Me.btnMenuFiscalRelatorioMapaResumo.Caption = "Mapa Resumo"
        Me.btnMenuFiscalRelatorioMapaResumo.Id = 95
        Me.btnMenuFiscalRelatorioMapaResumo.Name = "btnMenuFiscalRelatorioMapaResumo"
        '
        'btnMenuTEFADMGP
        '
        Me.btnMenuTEFADMGP.Caption = "TEF ADM"
        Me.btnMenuTEFADMGP.Id = 98
        Me.btnMenuTEFADMGP.Name = "btnMenuTEFADMGP"
        '
        'btnMenuFiscalNumeroNota
        '
        Me.btnMenuFiscalNumeroNota.Caption = "Número Nota Fiscal"
        Me.btnMenuFiscalNumeroNota.Id = 102
        Me.btnMenuFiscalNumeroNota.Name = "btnMenuFiscalNumeroNota"
        '
        'btnMenuFiscalLeituraX
        '
        Me.btnMenuFiscalLeituraX.Caption = "Leitura X"
        Me.btnMenuFiscalLeituraX.Id = 103
        Me.btnMenuFiscalLeituraX.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.btnMenuFiscalLeituraX.Name = "btnMenuFiscalLeituraX"
        Me.btnMenuFiscalLeituraX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuProdutosEspeciais
        '
        Me.btnMenuProdutosEspeciais.Caption = "Produtos Especiais"
        Me.btnMenuProdutosEspeciais.Id = 104
        Me.btnMenuProdutosEspeciais.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Insert)
        Me.btnMenuProdutosEspeciais.Name = "btnMenuProdutosEspeciais"
        '
        'btnMenuTrocarSetor
        '
        Me.btnMenuTrocarSetor.Caption = "Trocar Setor "
        Me.btnMenuTrocarSetor.Id = 107
        Me.btnMenuTrocarSetor.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnMenuTrocarSetor.Name = "btnMenuTrocarSetor"
        '
        'btnMenuMsgPontoProducao
        '
        Me.btnMenuMsgPontoProducao.Caption = "Mensagem para Ponto de Produção"
        Me.btnMenuMsgPontoProducao.Id = 108
        Me.btnMenuMsgPontoProducao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.btnMenuMsgPontoProducao.Name = "btnMenuMsgPontoProducao"
        '
        'btnMenuDesperdicio
        '
        Me.btnMenuDesperdicio.Caption = "Baixa de Desperdícios"
        Me.btnMenuDesperdicio.Id = 109
        Me.btnMenuDesperdicio.Name = "btnMenuDesperdicio"
        '
        'btnMenuImprimirSaldoFidelidade
        '
        Me.btnMenuImprimirSaldoFidelidade.Caption = "Imprimir Saldo Fidelidade"
        Me.btnMenuImprimirSaldoFidelidade.Id = 111
        Me.btnMenuImprimirSaldoFidelidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnMenuImprimirSaldoFidelidade.Name = "btnMenuImprimirSaldoFidelidade"
        '
        'btnMenuFidelidadeWeb
        '
        Me.btnMenuFidelidadeWeb.Caption = "Fidelidade Web"
        Me.btnMenuFidelidadeWeb.Id = 113
        Me.btnMenuFidelidadeWeb.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.btnMenuFidelidadeWeb.Name = "btnMenuFidelidadeWeb"
        '
        'btnMenuLiberarCartaoCatraca
        '
        Me.btnMenuLiberarCartaoCatraca.Caption = "Liberar Cartão Catraca"
        Me.btnMenuLiberarCartaoCatraca.Id = 114
        Me.btnMenuLiberarCartaoCatraca.Name = "btnMenuLiberarCartaoCatraca"
        '
        'btnMenuCaixa
        '
        Me.btnMenuCaixa.Caption = "&Caixa"
        Me.btnMenuCaixa.Id = 21
        Me.btnMenuCaixa.ImageIndex = 2
        Me.btnMenuCaixa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMapaMesaCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Cupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Ultimo_Recebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCartoes_Bloqueados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuResumo_Movimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Caixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReimprimeFechamentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos_Hora), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Caixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Cupons), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSangria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTroco_Extra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControle_Comissoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControle_Promoters), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControle_Tablita), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCardapio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaMesaGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaResumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetiradaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalReducaoZ), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioComissoesECF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuInutilizarNotasNFCe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaEnvioPontoPendente)})
        Me.btnMenuCaixa.Name = "btnMenuCaixa"
        Me.btnMenuCaixa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMapaMesaCartao
        '
        Me.btnMapaMesaCartao.Caption = "Mapa de Consumo"
        Me.btnMapaMesaCartao.Id = 42
        Me.btnMapaMesaCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.btnMapaMesaCartao.Name = "btnMapaMesaCartao"
        '
        'btnMenuCancela_Ultimo_Cupom
        '
        Me.btnMenuCancela_Ultimo_Cupom.Caption = "Cancela Último Cupom"
        Me.btnMenuCancela_Ultimo_Cupom.Id = 43
        Me.btnMenuCancela_Ultimo_Cupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.btnMenuCancela_Ultimo_Cupom.Name = "btnMenuCancela_Ultimo_Cupom"
        '
        'btnMenuVisualizaRecebimentos
        '
        Me.btnMenuVisualizaRecebimentos.Caption = "Visualiza Todos os Recebimentos no Caixa"
        Me.btnMenuVisualizaRecebimentos.Id = 44
        Me.btnMenuVisualizaRecebimentos.Name = "btnMenuVisualizaRecebimentos"
        '
        'btnMenuVisualiza_Ultimo_Recebimento
        '
        Me.btnMenuVisualiza_Ultimo_Recebimento.Caption = "Visualiza Último Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Id = 45
        Me.btnMenuVisualiza_Ultimo_Recebimento.Name = "btnMenuVisualiza_Ultimo_Recebimento"
        '
        'btnMenuCartoes_Bloqueados
        '
        Me.btnMenuCartoes_Bloqueados.Caption = "Lista de Cartões Bloqueados"
        Me.btnMenuCartoes_Bloqueados.Id = 46
        Me.btnMenuCartoes_Bloqueados.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.btnMenuCartoes_Bloqueados.Name = "btnMenuCartoes_Bloqueados"
        '
        'btnMenuResumo_Movimento
        '
        Me.btnMenuResumo_Movimento.Caption = "Resumo de Movimentos (Mesas em Aberto)"
        Me.btnMenuResumo_Movimento.Id = 47
        Me.btnMenuResumo_Movimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys))
        Me.btnMenuResumo_Movimento.Name = "btnMenuResumo_Movimento"
        '
        'btnMenuFechamento_Caixa
        '
        Me.btnMenuFechamento_Caixa.Caption = "Fechamento de Caixa"
        Me.btnMenuFechamento_Caixa.Id = 48
        Me.btnMenuFechamento_Caixa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.btnMenuFechamento_Caixa.Name = "btnMenuFechamento_Caixa"
        '
        'btnMenuReimprimeFechamentos
        '
        Me.btnMenuReimprimeFechamentos.Caption = "Reimprime Fechamentos Antigos"
        Me.btnMenuReimprimeFechamentos.Id = 49
        Me.btnMenuReimprimeFechamentos.Name = "btnMenuReimprimeFechamentos"
        '
        'btnMenuVisualiza_Produtos_Vendidos
        '
        Me.btnMenuVisualiza_Produtos_Vendidos.Caption = "Visualiza Produtos Vendidos (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos.Id = 50
        Me.btnMenuVisualiza_Produtos_Vendidos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Produtos_Vendidos.Name = "btnMenuVisualiza_Produtos_Vendidos"
        '
        'btnMenuVisualiza_Produtos_Vendidos_Hora
        '
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Caption = "Visualiza Produtos Vendidos por Hora (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Id = 51
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Name = "btnMenuVisualiza_Produtos_Vendidos_Hora"
        '
        'btnMenuVisualiza_Caixas
        '
        Me.btnMenuVisualiza_Caixas.Caption = "Visualiza Recebimento (Todos os Caixas)"
        Me.btnMenuVisualiza_Caixas.Id = 52
        Me.btnMenuVisualiza_Caixas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.btnMenuVisualiza_Caixas.Name = "btnMenuVisualiza_Caixas"
        '
        'btnMenuVisualiza_Cupons
        '
        Me.btnMenuVisualiza_Cupons.Caption = "Visualiza Cupons (Somente de Caixas Fechados)"
        Me.btnMenuVisualiza_Cupons.Id = 53
        Me.btnMenuVisualiza_Cupons.Name = "btnMenuVisualiza_Cupons"
        '
        'btnMenuSangria
        '
        Me.btnMenuSangria.Caption = "Sangria"
        Me.btnMenuSangria.Id = 54
        Me.btnMenuSangria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnMenuSangria.Name = "btnMenuSangria"
        '
        'btnMenuTroco_Extra
        '
        Me.btnMenuTroco_Extra.Caption = "Troco Extra"
        Me.btnMenuTroco_Extra.Id = 55
        Me.btnMenuTroco_Extra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnMenuTroco_Extra.Name = "btnMenuTroco_Extra"
        '
        'btnMenuControle_Comissoes
        '
        Me.btnMenuControle_Comissoes.Caption = "Controle de Comissões"
        Me.btnMenuControle_Comissoes.Id = 56
        Me.btnMenuControle_Comissoes.Name = "btnMenuControle_Comissoes"
        '
        'btnMenuControle_Promoters
        '
        Me.btnMenuControle_Promoters.Caption = "Controle de Promoters"
        Me.btnMenuControle_Promoters.Id = 57
        Me.btnMenuControle_Promoters.Name = "btnMenuControle_Promoters"
        '
        'btnMenuControle_Tablita
        '
        Me.btnMenuControle_Tablita.Caption = "Controle de Tablita"
        Me.btnMenuControle_Tablita.Id = 58
        Me.btnMenuControle_Tablita.Name = "btnMenuControle_Tablita"
        '
        'btnMenuCardapio
        '
        Me.btnMenuCardapio.Caption = "Consulta Preços e Código"
        Me.btnMenuCardapio.Id = 59
        Me.btnMenuCardapio.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuCardapio.Name = "btnMenuCardapio"
        '
        'btnMenuVisualizaMesaGeral
        '
        Me.btnMenuVisualizaMesaGeral.Caption = "Visualiza Mesas (Abertas, Fechadas e Recebidas)"
        Me.btnMenuVisualizaMesaGeral.Id = 60
        Me.btnMenuVisualizaMesaGeral.Name = "btnMenuVisualizaMesaGeral"
        '
        'btnMenuVisualizaResumo
        '
        Me.btnMenuVisualizaResumo.Caption = "Visualiza Resumo de Movimento"
        Me.btnMenuVisualizaResumo.Id = 61
        Me.btnMenuVisualizaResumo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys))
        Me.btnMenuVisualizaResumo.Name = "btnMenuVisualizaResumo"
        '
        'btnMenuRetiradaCaixa
        '
        Me.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa"
        Me.btnMenuRetiradaCaixa.Id = 62
        Me.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa"
        '
        'btnMenuFiscalReducaoZ
        '
        Me.btnMenuFiscalReducaoZ.Caption = "Redução Z"
        Me.btnMenuFiscalReducaoZ.Id = 63
        Me.btnMenuFiscalReducaoZ.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.btnMenuFiscalReducaoZ.Name = "btnMenuFiscalReducaoZ"
        '
        'btnMenuFiscalRelatorioComissoesECF
        '
        Me.btnMenuFiscalRelatorioComissoesECF.Caption = "Relatório de Comissões no ECF"
        Me.btnMenuFiscalRelatorioComissoesECF.Id = 106
        Me.btnMenuFiscalRelatorioComissoesECF.Name = "btnMenuFiscalRelatorioComissoesECF"
        '
        'btnMenuInutilizarNotasNFCe
        '
        Me.btnMenuInutilizarNotasNFCe.Caption = "Inutilizar Notas NFC-e"
        Me.btnMenuInutilizarNotasNFCe.Id = 110
        Me.btnMenuInutilizarNotasNFCe.Name = "btnMenuInutilizarNotasNFCe"
        '
        'btnMenuVisualizaEnvioPontoPendente
        '
        Me.btnMenuVisualizaEnvioPontoPendente.Caption = "Visualiza Envio de Ponto Pendente (Todos os Caixas)"
        Me.btnMenuVisualizaEnvioPontoPendente.Id = 112
        Me.btnMenuVisualizaEnvioPontoPendente.Name = "btnMenuVisualizaEnvioPontoPendente"
        '
        'btnMenuAssinadas
        '
        Me.btnMenuAssinadas.Caption = "&Assinadas"
        Me.btnMenuAssinadas.Id = 22
        Me.btnMenuAssinadas.ImageIndex = 4
        Me.btnMenuAssinadas.Name = "btnMenuAssinadas"
        Me.btnMenuAssinadas.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastros
        '
        Me.btnMenuCadastros.Caption = "Cadastro&s"
        Me.btnMenuCadastros.Id = 23
        Me.btnMenuCadastros.ImageIndex = 5
        Me.btnMenuCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Produtos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Tickets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Cartoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Funcionarios), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Clientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Observacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Motivos_Cancelamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Grupo_Subgrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Descontos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastro_Ruas_CEP)})
        Me.btnMenuCadastros.Name = "btnMenuCadastros"
        Me.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastro_Produtos
        '
        Me.btnMenuCadastro_Produtos.Caption = "Cadastro de Produtos"
        Me.btnMenuCadastro_Produtos.Id = 32
        Me.btnMenuCadastro_Produtos.Name = "btnMenuCadastro_Produtos"
        '
        'btnMenuCadastro_Tickets
        '
        Me.btnMenuCadastro_Tickets.Caption = "Cadastro de Tickets"
        Me.btnMenuCadastro_Tickets.Id = 33
        Me.btnMenuCadastro_Tickets.Name = "btnMenuCadastro_Tickets"
        '
        'btnMenuCadastro_Cartoes
        '
        Me.btnMenuCadastro_Cartoes.Caption = "Cadastro de Cartões"
        Me.btnMenuCadastro_Cartoes.Id = 34
        Me.btnMenuCadastro_Cartoes.Name = "btnMenuCadastro_Cartoes"
        '
        'btnMenuCadastro_Funcionarios
        '
        Me.btnMenuCadastro_Funcionarios.Caption = "Cadastro de Funcionários"
        Me.btnMenuCadastro_Funcionarios.Id = 35
        Me.btnMenuCadastro_Funcionarios.Name = "btnMenuCadastro_Funcionarios"
        '
        'btnMenuCadastro_Clientes
        '
        Me.btnMenuCadastro_Clientes.Caption = "Cadastro de Clientes"
        Me.btnMenuCadastro_Clientes.Id = 36
        Me.btnMenuCadastro_Clientes.Name = "btnMenuCadastro_Clientes"
        '
        'btnMenuCadastro_Observacoes
        '
        Me.btnMenuCadastro_Observacoes.Caption = "Cadastro de Observações"
        Me.btnMenuCadastro_Observacoes.Id = 37
        Me.btnMenuCadastro_Observacoes.Name = "btnMenuCadastro_Observacoes"
        '
        'btnMenuCadastro_Motivos_Cancelamento
        '
        Me.btnMenuCadastro_Motivos_Cancelamento.Caption = "Cadastro de Motivos de Cancelamento"
        Me.btnMenuCadastro_Motivos_Cancelamento.Id = 38
        Me.btnMenuCadastro_Motivos_Cancelamento.Name = "btnMenuCadastro_Motivos_Cancelamento"
        '
        'btnMenuCadastro_Grupo_Subgrupo
        '
        Me.btnMenuCadastro_Grupo_Subgrupo.Caption = "Cadastro de Grupos / Subgrupos"
        Me.btnMenuCadastro_Grupo_Subgrupo.Id = 39
        Me.btnMenuCadastro_Grupo_Subgrupo.Name = "btnMenuCadastro_Grupo_Subgrupo"
        '
        'btnMenuCadastro_Descontos
        '
        Me.btnMenuCadastro_Descontos.Caption = "Cadastro de Desconto"
        Me.btnMenuCadastro_Descontos.Id = 40
        Me.btnMenuCadastro_Descontos.Name = "btnMenuCadastro_Descontos"
        '
        'btnMenuCadastro_Ruas_CEP
        '
        Me.btnMenuCadastro_Ruas_CEP.Caption = "Cadastro de Ruas e CEP"
        Me.btnMenuCadastro_Ruas_CEP.Id = 41
        Me.btnMenuCadastro_Ruas_CEP.Name = "btnMenuCadastro_Ruas_CEP"
        '
        'btnMenuConfiguracoes
        '
        Me.btnMenuConfiguracoes.Caption = "Co&nfigurações"
        Me.btnMenuConfiguracoes.Id = 24
        Me.btnMenuConfiguracoes.ImageIndex = 3
        Me.btnMenuConfiguracoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoLicenca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoSobre)})
        Me.btnMenuConfiguracoes.Name = "btnMenuConfiguracoes"
        Me.btnMenuConfiguracoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConfiguracaoGeral
        '
        Me.btnMenuConfiguracaoGeral.Caption = "Geral"
        Me.btnMenuConfiguracaoGeral.Id = 25
        Me.btnMenuConfiguracaoGeral.Name = "btnMenuConfiguracaoGeral"
        Me.btnMenuConfiguracaoGeral.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuConfiguracaoBNF
        '
        Me.btnMenuConfiguracaoBNF.Caption = "BNF"
        Me.btnMenuConfiguracaoBNF.Id = 28
        Me.btnMenuConfiguracaoBNF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFNumero), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFDesbloqueio)})
        Me.btnMenuConfiguracaoBNF.Name = "btnMenuConfiguracaoBNF"
        '
        'btnMenuConfiguracaoBNFNumero
        '
        Me.btnMenuConfiguracaoBNFNumero.Caption = "Ajustar Numeração do Bloco"
        Me.btnMenuConfiguracaoBNFNumero.Id = 29
        Me.btnMenuConfiguracaoBNFNumero.Name = "btnMenuConfiguracaoBNFNumero"
        '
        'btnMenuConfiguracaoBNFDesbloqueio
        '
        Me.btnMenuConfiguracaoBNFDesbloqueio.Caption = "Desbloquear Numeração Atual"
        Me.btnMenuConfiguracaoBNFDesbloqueio.Id = 30
        Me.btnMenuConfiguracaoBNFDesbloqueio.Name = "btnMenuConfiguracaoBNFDesbloqueio"
        '
        'btnMenuConfiguracaoLicenca
        '
        Me.btnMenuConfiguracaoLicenca.Caption = "Licenças"
        Me.btnMenuConfiguracaoLicenca.Id = 27
        Me.btnMenuConfiguracaoLicenca.Name = "btnMenuConfiguracaoLicenca"
        '
        'btnMenuConfiguracaoSobre
        '
        Me.btnMenuConfiguracaoSobre.Caption = "Sobre"
        Me.btnMenuConfiguracaoSobre.Id = 31
        Me.btnMenuConfiguracaoSobre.Name = "btnMenuConfiguracaoSobre"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(806, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 584)
        Me.BarDockControl2.Size = New System.Drawing.Size(806, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 547)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(806, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 547)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuCaixa.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuConfiguracoes.Image.png")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuAssinadas.Image.gif")
        Me.imlMenu.Images.SetKeyName(5, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(6, "PbMenuImpressos.Image.gif")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraNomeProprietario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 37)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(806, 36)
        Me.lblBarraNomeProprietario.TabIndex = 476
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'btnHeaderCodigo
        '
        Me.btnHeaderCodigo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnHeaderCodigo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnHeaderCodigo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnHeaderCodigo.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnHeaderCodigo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnHeaderCodigo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnHeaderCodigo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnHeaderCodigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.btnHeaderCodigo.Location = New System.Drawing.Point(7, 31)
        Me.btnHeaderCodigo.Name = "btnHeaderCodigo"
        Me.btnHeaderCodigo.Size = New System.Drawing.Size(100, 21)
        Me.btnHeaderCodigo.TabIndex = 481
        Me.btnHeaderCodigo.Text = "Código"
        '
        'lblHeaderProduto
        '
        Me.lblHeaderProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderProduto.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderProduto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderProduto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderProduto.Location = New System.Drawing.Point(107, 31)
        Me.lblHeaderProduto.Name = "lblHeaderProduto"
        Me.lblHeaderProduto.Size = New System.Drawing.Size(155, 21)
        Me.lblHeaderProduto.TabIndex = 482
        Me.lblHeaderProduto.Text = "Produto"
        '
        'lblHeaderQtde
        '
        Me.lblHeaderQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderQtde.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderQtde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderQtde.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderQtde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderQtde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderQtde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderQtde.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderQtde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderQtde.Location = New System.Drawing.Point(262, 31)
        Me.lblHeaderQtde.Name = "lblHeaderQtde"
        Me.lblHeaderQtde.Size = New System.Drawing.Size(84, 21)
        Me.lblHeaderQtde.TabIndex = 483
        Me.lblHeaderQtde.Text = "Qtde"
        '
        'lblHeaderPreco
        '
        Me.lblHeaderPreco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderPreco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderPreco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderPreco.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderPreco.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderPreco.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderPreco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderPreco.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderPreco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderPreco.Location = New System.Drawing.Point(346, 31)
        Me.lblHeaderPreco.Name = "lblHeaderPreco"
        Me.lblHeaderPreco.Size = New System.Drawing.Size(80, 21)
        Me.lblHeaderPreco.TabIndex = 484
        Me.lblHeaderPreco.Text = "Preço"
        '
        'lblHeaderValor
        '
        Me.lblHeaderValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderValor.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderValor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderValor.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderValor.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderValor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderValor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderValor.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderValor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderValor.Location = New System.Drawing.Point(426, 31)
        Me.lblHeaderValor.Name = "lblHeaderValor"
        Me.lblHeaderValor.Size = New System.Drawing.Size(75, 21)
        Me.lblHeaderValor.TabIndex = 485
        Me.lblHeaderValor.Text = "Valor"
        '
        'lblHeaderAtendente
        '
        Me.lblHeaderAtendente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderAtendente.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderAtendente.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderAtendente.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderAtendente.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderAtendente.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderAtendente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderAtendente.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderAtendente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderAtendente.Location = New System.Drawing.Point(501, 31)
        Me.lblHeaderAtendente.Name = "lblHeaderAtendente"
        Me.lblHeaderAtendente.Size = New System.Drawing.Size(92, 21)
        Me.lblHeaderAtendente.TabIndex = 486
        Me.lblHeaderAtendente.Text = "Atendente"
        '
        'lblHeaderItens
        '
        Me.lblHeaderItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderItens.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderItens.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderItens.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderItens.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderItens.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderItens.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderItens.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderItens.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderItens.Location = New System.Drawing.Point(576, 31)
        Me.lblHeaderItens.Name = "lblHeaderItens"
        Me.lblHeaderItens.Size = New System.Drawing.Size(40, 21)
        Me.lblHeaderItens.TabIndex = 487
        Me.lblHeaderItens.Text = "It."
        '
        'lblHeaderHora
        '
        Me.lblHeaderHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderHora.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderHora.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderHora.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderHora.Location = New System.Drawing.Point(616, 31)
        Me.lblHeaderHora.Name = "lblHeaderHora"
        Me.lblHeaderHora.Size = New System.Drawing.Size(65, 21)
        Me.lblHeaderHora.TabIndex = 488
        Me.lblHeaderHora.Text = "Hora"
        '
        'lblHeaderPromotor
        '
        Me.lblHeaderPromotor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderPromotor.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderPromotor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderPromotor.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderPromotor.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderPromotor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderPromotor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderPromotor.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderPromotor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderPromotor.Location = New System.Drawing.Point(681, 31)
        Me.lblHeaderPromotor.Name = "lblHeaderPromotor"
        Me.lblHeaderPromotor.Size = New System.Drawing.Size(60, 21)
        Me.lblHeaderPromotor.TabIndex = 489
        Me.lblHeaderPromotor.Text = "Prom./T"
        '
        'lblHeaderUnidade
        '
        Me.lblHeaderUnidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderUnidade.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderUnidade.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderUnidade.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderUnidade.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderUnidade.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderUnidade.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderUnidade.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderUnidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderUnidade.Location = New System.Drawing.Point(741, 31)
        Me.lblHeaderUnidade.Name = "lblHeaderUnidade"
        Me.lblHeaderUnidade.Size = New System.Drawing.Size(50, 21)
        Me.lblHeaderUnidade.TabIndex = 490
        Me.lblHeaderUnidade.Text = "Un"
        '
        'lblRespostaTEF
        '
        Me.lblRespostaTEF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRespostaTEF.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblRespostaTEF.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblRespostaTEF.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRespostaTEF.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRespostaTEF.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRespostaTEF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRespostaTEF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRespostaTEF.Location = New System.Drawing.Point(9, 337)
        Me.lblRespostaTEF.Name = "lblRespostaTEF"
        Me.lblRespostaTEF.Size = New System.Drawing.Size(792, 32)
        Me.lblRespostaTEF.TabIndex = 497
        Me.lblRespostaTEF.Text = "Resposta TEF"
        Me.lblRespostaTEF.Visible = False
        '
        'lblAguarde2
        '
        Me.lblAguarde2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde2.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde2.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde2.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde2.Location = New System.Drawing.Point(160, 337)
        Me.lblAguarde2.Name = "lblAguarde2"
        Me.lblAguarde2.Size = New System.Drawing.Size(704, 51)
        Me.lblAguarde2.TabIndex = 498
        Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
        Me.lblAguarde2.Visible = False
        '
        'lblBarraFundo2
        '
        Me.lblBarraFundo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraFundo2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblBarraFundo2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblBarraFundo2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBarraFundo2.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblBarraFundo2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraFundo2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblBarraFundo2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraFundo2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraFundo2.Location = New System.Drawing.Point(7, 161)
        Me.lblBarraFundo2.Name = "lblBarraFundo2"
        Me.lblBarraFundo2.Size = New System.Drawing.Size(822, 7)
        Me.lblBarraFundo2.TabIndex = 499
        '
        'lblBarraFundo3
        '
        Me.lblBarraFundo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraFundo3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblBarraFundo3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblBarraFundo3.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBarraFundo3.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblBarraFundo3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraFundo3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblBarraFundo3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraFundo3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraFundo3.Location = New System.Drawing.Point(7, 280)
        Me.lblBarraFundo3.Name = "lblBarraFundo3"
        Me.lblBarraFundo3.Size = New System.Drawing.Size(822, 7)
        Me.lblBarraFundo3.TabIndex = 500
        '
        'lblHeader2ConsMinimo
        '
        Me.lblHeader2ConsMinimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2ConsMinimo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2ConsMinimo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2ConsMinimo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2ConsMinimo.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2ConsMinimo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2ConsMinimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeader2ConsMinimo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2ConsMinimo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2ConsMinimo.Location = New System.Drawing.Point(357, 162)
        Me.lblHeader2ConsMinimo.Name = "lblHeader2ConsMinimo"
        Me.lblHeader2ConsMinimo.Size = New System.Drawing.Size(112, 21)
        Me.lblHeader2ConsMinimo.TabIndex = 504
        Me.lblHeader2ConsMinimo.Text = "Cons. Mínimo"
        '
        'lblHeader2Limite
        '
        Me.lblHeader2Limite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Limite.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Limite.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Limite.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Limite.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2Limite.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Limite.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeader2Limite.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2Limite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Limite.Location = New System.Drawing.Point(269, 162)
        Me.lblHeader2Limite.Name = "lblHeader2Limite"
        Me.lblHeader2Limite.Size = New System.Drawing.Size(88, 21)
        Me.lblHeader2Limite.TabIndex = 503
        Me.lblHeader2Limite.Text = "Limite"
        '
        'lblHeader2Nome
        '
        Me.lblHeader2Nome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Nome.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Nome.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Nome.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Nome.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2Nome.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Nome.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeader2Nome.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2Nome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Nome.Location = New System.Drawing.Point(111, 162)
        Me.lblHeader2Nome.Name = "lblHeader2Nome"
        Me.lblHeader2Nome.Size = New System.Drawing.Size(158, 21)
        Me.lblHeader2Nome.TabIndex = 502
        Me.lblHeader2Nome.Text = "Nome"
        '
        'lblHeader2Cartao
        '
        Me.lblHeader2Cartao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Cartao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Cartao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Cartao.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Cartao.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2Cartao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Cartao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeader2Cartao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2Cartao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Cartao.Location = New System.Drawing.Point(7, 162)
        Me.lblHeader2Cartao.Name = "lblHeader2Cartao"
        Me.lblHeader2Cartao.Size = New System.Drawing.Size(104, 21)
        Me.lblHeader2Cartao.TabIndex = 501
        Me.lblHeader2Cartao.Text = "Cartão"
        '
        'lblHeader2Consumido
        '
        Me.lblHeader2Consumido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Consumido.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Consumido.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Consumido.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Consumido.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2Consumido.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Consumido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeader2Consumido.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2Consumido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Consumido.Location = New System.Drawing.Point(469, 162)
        Me.lblHeader2Consumido.Name = "lblHeader2Consumido"
        Me.lblHeader2Consumido.Size = New System.Drawing.Size(104, 21)
        Me.lblHeader2Consumido.TabIndex = 505
        Me.lblHeader2Consumido.Text = "Consumido"
        '
        'lblHeader2DifConsumacao
        '
        Me.lblHeader2DifConsumacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2DifConsumacao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2DifConsumacao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2DifConsumacao.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2DifConsumacao.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2DifConsumacao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2DifConsumacao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeader2DifConsumacao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2DifConsumacao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2DifConsumacao.Location = New System.Drawing.Point(573, 162)
        Me.lblHeader2DifConsumacao.Name = "lblHeader2DifConsumacao"
        Me.lblHeader2DifConsumacao.Size = New System.Drawing.Size(104, 21)
        Me.lblHeader2DifConsumacao.TabIndex = 506
        Me.lblHeader2DifConsumacao.Text = "Dif. Consum."
        '
        'lblHeader2Sexo
        '
        Me.lblHeader2Sexo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Sexo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Sexo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Sexo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Sexo.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2Sexo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Sexo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeader2Sexo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2Sexo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Sexo.Location = New System.Drawing.Point(677, 162)
        Me.lblHeader2Sexo.Name = "lblHeader2Sexo"
        Me.lblHeader2Sexo.Size = New System.Drawing.Size(64, 21)
        Me.lblHeader2Sexo.TabIndex = 507
        Me.lblHeader2Sexo.Text = "Sexo"
        '
        'lblHeader2VIP
        '
        Me.lblHeader2VIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2VIP.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2VIP.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2VIP.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2VIP.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeader2VIP.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2VIP.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeader2VIP.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeader2VIP.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2VIP.Location = New System.Drawing.Point(741, 162)
        Me.lblHeader2VIP.Name = "lblHeader2VIP"
        Me.lblHeader2VIP.Size = New System.Drawing.Size(44, 21)
        Me.lblHeader2VIP.TabIndex = 508
        Me.lblHeader2VIP.Text = "VIP"
        '
        'lblAlerta
        '
        Me.lblAlerta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAlerta.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblAlerta.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlerta.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlerta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAlerta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAlerta.Location = New System.Drawing.Point(7, 0)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(799, 32)
        Me.lblAlerta.TabIndex = 509
        Me.lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        '
        'lblRodapelblOperador
        '
        Me.lblRodapelblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapelblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblRodapelblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodapelblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblRodapelblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapelblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRodapelblOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblRodapelblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapelblOperador.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRodapelblOperador.Location = New System.Drawing.Point(509, 0)
        Me.lblRodapelblOperador.Name = "lblRodapelblOperador"
        Me.lblRodapelblOperador.Size = New System.Drawing.Size(31, 16)
        Me.lblRodapelblOperador.TabIndex = 511
        Me.lblRodapelblOperador.Text = "Op.:  "
        '
        'lblHeaderBackground1
        '
        Me.lblHeaderBackground1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderBackground1.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderBackground1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderBackground1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderBackground1.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderBackground1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderBackground1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderBackground1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderBackground1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderBackground1.Location = New System.Drawing.Point(7, 162)
        Me.lblHeaderBackground1.Name = "lblHeaderBackground1"
        Me.lblHeaderBackground1.Size = New System.Drawing.Size(789, 21)
        Me.lblHeaderBackground1.TabIndex = 518
        '
        'lblHeaderBackground2
        '
        Me.lblHeaderBackground2.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderBackground2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeaderBackground2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderBackground2.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderBackground2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderBackground2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderBackground2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderBackground2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderBackground2.Location = New System.Drawing.Point(8, 31)
        Me.lblHeaderBackground2.Name = "lblHeaderBackground2"
        Me.lblHeaderBackground2.Size = New System.Drawing.Size(789, 21)
        Me.lblHeaderBackground2.TabIndex = 519
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 73)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1MinSize = 200
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 522
        Me.SplitContainer1.Size = New System.Drawing.Size(806, 204)
        Me.SplitContainer1.SplitterDistance = 277
        Me.SplitContainer1.TabIndex = 524
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GPanelInfosExtras)
        Me.SplitContainer2.Panel1MinSize = 183
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GPanelTotais)
        Me.SplitContainer2.Panel2MinSize = 335
        Me.SplitContainer2.Size = New System.Drawing.Size(525, 204)
        Me.SplitContainer2.SplitterDistance = 184
        Me.SplitContainer2.TabIndex = 520
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblHeader2Sexo)
        Me.Panel2.Controls.Add(Me.lblHeader2DifConsumacao)
        Me.Panel2.Controls.Add(Me.lblHeader2Consumido)
        Me.Panel2.Controls.Add(Me.lblHeader2ConsMinimo)
        Me.Panel2.Controls.Add(Me.lblHeader2Limite)
        Me.Panel2.Controls.Add(Me.lblHeader2Nome)
        Me.Panel2.Controls.Add(Me.lblHeader2Cartao)
        Me.Panel2.Controls.Add(Me.lblHeader2VIP)
        Me.Panel2.Controls.Add(Me.lblHeaderBackground1)
        Me.Panel2.Controls.Add(Me.lblBarraFundo3)
        Me.Panel2.Controls.Add(Me.lblBarraFundo2)
        Me.Panel2.Controls.Add(Me.lblHeaderUnidade)
        Me.Panel2.Controls.Add(Me.lblHeaderPromotor)
        Me.Panel2.Controls.Add(Me.lblHeaderHora)
        Me.Panel2.Controls.Add(Me.lblHeaderItens)
        Me.Panel2.Controls.Add(Me.lblHeaderAtendente)
        Me.Panel2.Controls.Add(Me.lblHeaderValor)
        Me.Panel2.Controls.Add(Me.lblHeaderPreco)
        Me.Panel2.Controls.Add(Me.lblHeaderQtde)
        Me.Panel2.Controls.Add(Me.lblHeaderProduto)
        Me.Panel2.Controls.Add(Me.btnHeaderCodigo)
        Me.Panel2.Controls.Add(Me.ListaAgrupadas)
        Me.Panel2.Controls.Add(Me.lblHeaderBackground2)
        Me.Panel2.Controls.Add(Me.lstProduto)
        Me.Panel2.Controls.Add(Me.lblAlerta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 277)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(806, 291)
        Me.Panel2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblRodapeVersaoAtual)
        Me.Panel3.Controls.Add(Me.lblRodapelblOperador)
        Me.Panel3.Controls.Add(Me.lblRodapetxtOperador)
        Me.Panel3.Controls.Add(Me.lblRodapeHora)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 568)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(806, 16)
        Me.Panel3.TabIndex = 530
        '
        'lblRodapeVersaoAtual
        '
        Me.lblRodapeVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodapeVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblRodapeVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapeVersaoAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblRodapeVersaoAtual.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblRodapeVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapeVersaoAtual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRodapeVersaoAtual.Location = New System.Drawing.Point(0, 0)
        Me.lblRodapeVersaoAtual.Name = "lblRodapeVersaoAtual"
        Me.lblRodapeVersaoAtual.Size = New System.Drawing.Size(509, 16)
        Me.lblRodapeVersaoAtual.TabIndex = 514
        Me.lblRodapeVersaoAtual.Text = "F3 - Imprime  |  F4 - Conta  |  F5 - Recebe  |  F7 - Transfere  |  F8 - Canc. Op" & _
            ".  |  (-) Canc. Último"
        '
        'lblRodapetxtOperador
        '
        Me.lblRodapetxtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapetxtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblRodapetxtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodapetxtOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblRodapetxtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapetxtOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblRodapetxtOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblRodapetxtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapetxtOperador.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRodapetxtOperador.Location = New System.Drawing.Point(540, 0)
        Me.lblRodapetxtOperador.Name = "lblRodapetxtOperador"
        Me.lblRodapetxtOperador.Size = New System.Drawing.Size(156, 16)
        Me.lblRodapetxtOperador.TabIndex = 515
        Me.lblRodapetxtOperador.Text = "USUARIO MASTER"
        '
        'lblRodapeHora
        '
        Me.lblRodapeHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapeHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblRodapeHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodapeHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblRodapeHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapeHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRodapeHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblRodapeHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapeHora.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRodapeHora.Location = New System.Drawing.Point(696, 0)
        Me.lblRodapeHora.Name = "lblRodapeHora"
        Me.lblRodapeHora.Size = New System.Drawing.Size(110, 16)
        Me.lblRodapeHora.TabIndex = 516
        Me.lblRodapeHora.Text = "Hora"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Troca de Tela"
        Me.BarSubItem1.Id = 115
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaBalcao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartaoTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesaTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaBalcaoTouch)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnMenuTelaCartaoTouch
        '
        Me.btnMenuTelaCartaoTouch.Caption = "Tela de Cartão Touch"
        Me.btnMenuTelaCartaoTouch.Id = 116
        Me.btnMenuTelaCartaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys))
        Me.btnMenuTelaCartaoTouch.Name = "btnMenuTelaCartaoTouch"
        '
        'btnMenuTelaMesaTouch
        '
        Me.btnMenuTelaMesaTouch.Caption = "Tela de Mesa Touch"
        Me.btnMenuTelaMesaTouch.Id = 117
        Me.btnMenuTelaMesaTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys))
        Me.btnMenuTelaMesaTouch.Name = "btnMenuTelaMesaTouch"
        '
        'btnMenuTelaBalcaoTouch
        '
        Me.btnMenuTelaBalcaoTouch.Caption = "Tela de Balcão Touch"
        Me.btnMenuTelaBalcaoTouch.Id = 118
        Me.btnMenuTelaBalcaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnMenuTelaBalcaoTouch.Name = "btnMenuTelaBalcaoTouch"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 119
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'FRM_Vendas_Cartao_Consumo
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(806, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAguarde2)
        Me.Controls.Add(Me.lblRespostaTEF)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.pboxMesaAgrupada)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pboxSemMesa)
        Me.Controls.Add(Me.pboxMesaFechada)
        Me.Controls.Add(Me.pboxMesaAberta)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Cartao_Consumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaAberta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaFechada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSemMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxStatusMesa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GPanelTotais.ResumeLayout(False)
        Me.GPanelTotais.PerformLayout()
        Me.GPanelInfosExtras.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pboxMesaAgrupada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
