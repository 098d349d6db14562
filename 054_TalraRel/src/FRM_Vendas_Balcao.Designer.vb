Partial Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Balcao))
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Timers.Timer()
        Me.pboxMesaCartaoAberto = New System.Windows.Forms.PictureBox()
        Me.pboxMesaCartaoFechado = New System.Windows.Forms.PictureBox()
        Me.pboxSemMesaCartao = New System.Windows.Forms.PictureBox()
        Me.lstProduto = New System.Windows.Forms.ListView()
        Me.ColCodigo = New System.Windows.Forms.ColumnHeader()
        Me.Col_Produto = New System.Windows.Forms.ColumnHeader()
        Me.Col_Qtde = New System.Windows.Forms.ColumnHeader()
        Me.Col_Preco = New System.Windows.Forms.ColumnHeader()
        Me.Col_Valor = New System.Windows.Forms.ColumnHeader()
        Me.Col_Atendente = New System.Windows.Forms.ColumnHeader()
        Me.Col_Item = New System.Windows.Forms.ColumnHeader()
        Me.Col_Data = New System.Windows.Forms.ColumnHeader()
        Me.Col_Promotor = New System.Windows.Forms.ColumnHeader()
        Me.Col_Observacao = New System.Windows.Forms.ColumnHeader()
        Me.Col_Unidade = New System.Windows.Forms.ColumnHeader()
        Me.Col_Adicional = New System.Windows.Forms.ColumnHeader()
        Me.Col_AdicionalMin = New System.Windows.Forms.ColumnHeader()
        Me.Col_DiferencaFracionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_ItemExcluido = New System.Windows.Forms.ColumnHeader()
        Me.Col_SubGrupo = New System.Windows.Forms.ColumnHeader()
        Me.Col_QtdeCombo = New System.Windows.Forms.ColumnHeader()
        Me.Col_QtdeRestante = New System.Windows.Forms.ColumnHeader()
        Me.Col_ControleCombo = New System.Windows.Forms.ColumnHeader()
        Me.Col_ComboAdicionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_CodigoCombo = New System.Windows.Forms.ColumnHeader()
        Me.Col_Fracionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_ItemECF = New System.Windows.Forms.ColumnHeader()
        Me.Col_QtdeDecimal = New System.Windows.Forms.ColumnHeader()
        Me.Col_Hora = New System.Windows.Forms.ColumnHeader()
        Me.Col_ComboCancelado = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroItens = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotItens = New DevExpress.XtraEditors.LabelControl()
        Me.txtServico = New System.Windows.Forms.Label()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.pctLogotipo = New System.Windows.Forms.PictureBox()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtInputDado = New Controles.TextoNumerico()
        Me.lblServico = New System.Windows.Forms.Label()
        Me.PctProduto = New System.Windows.Forms.PictureBox()
        Me.txtSubtotal = New System.Windows.Forms.Label()
        Me.txtContadorInteiros = New System.Windows.Forms.Label()
        Me.txtTaxaEntrega = New System.Windows.Forms.Label()
        Me.lblExibicao = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperacoes = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAlerta = New DevExpress.XtraEditors.LabelControl()
        Me.lblPreco = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigo = New DevExpress.XtraEditors.LabelControl()
        Me.lblColQtd = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblItem = New DevExpress.XtraEditors.LabelControl()
        Me.lblValor = New DevExpress.XtraEditors.LabelControl()
        Me.lblProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraFundo2 = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConsumidorIdentifica = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGaveta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTransferir_Para_Mesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuBalcao_Pendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLista_Balcao_Pendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTransferir_Para_Cartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenu_Cupom_Pendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSelecionaPrograma = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Operacao_F8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Ultimo_Item = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Item = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaEntrega = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaMesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaCartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaContingencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFLeituraX = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFRelatorio = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFRelatorioSintegra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFRelatorioTipo60Mestre = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFRelatorioTipo60Analitico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFRelatorioMapaResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTEFADMGP = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProdutosEspeciais = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTrocarSetor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLancarNotaManual = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDesperdicio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimirSaldoFidelidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFidelidadeWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuCaixa = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCancela_Ultimo_Cupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaRecebimentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Ultimo_Recebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFechamento_Caixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuReimprimeFechamentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Produtos_Vendidos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Caixas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Cupons = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSangria = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTroco_Extra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuControle_Promoters = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCardapio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRetiradaCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFReducaoZ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRelatorioComissoesECF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuInutilizarNotasNFCe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaEnvioPontoPendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuControleComissoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAssinadas = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuMenuConfiguracoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConfiguracaoGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuMenuConfiguracaoBNF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConfiguracaoBNFNumero = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoBNFDesbloqueio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoSobre = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPendenteToPay = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuConfiguracaoBNF = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblRodapeVersaoAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblOp = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblHora = New DevExpress.XtraEditors.LabelControl()
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl()
        Me.lblAguarde2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRespostaTEF = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuTelaBalcaoTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaMesaTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaCartaoTouch = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaCartaoAberto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaCartaoFechado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSemMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pctLogotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000.0R
        Me.Timer1.SynchronizingObject = Me
        '
        'pboxMesaCartaoAberto
        '
        Me.pboxMesaCartaoAberto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoAberto.Image = CType(resources.GetObject("pboxMesaCartaoAberto.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoAberto.Location = New System.Drawing.Point(869, 38)
        Me.pboxMesaCartaoAberto.Name = "pboxMesaCartaoAberto"
        Me.pboxMesaCartaoAberto.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoAberto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoAberto.TabIndex = 289
        Me.pboxMesaCartaoAberto.TabStop = False
        Me.pboxMesaCartaoAberto.Visible = False
        '
        'pboxMesaCartaoFechado
        '
        Me.pboxMesaCartaoFechado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoFechado.Image = CType(resources.GetObject("pboxMesaCartaoFechado.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoFechado.Location = New System.Drawing.Point(917, 38)
        Me.pboxMesaCartaoFechado.Name = "pboxMesaCartaoFechado"
        Me.pboxMesaCartaoFechado.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoFechado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoFechado.TabIndex = 290
        Me.pboxMesaCartaoFechado.TabStop = False
        Me.pboxMesaCartaoFechado.Visible = False
        '
        'pboxSemMesaCartao
        '
        Me.pboxSemMesaCartao.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxSemMesaCartao.Location = New System.Drawing.Point(965, 38)
        Me.pboxSemMesaCartao.Name = "pboxSemMesaCartao"
        Me.pboxSemMesaCartao.Size = New System.Drawing.Size(48, 24)
        Me.pboxSemMesaCartao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSemMesaCartao.TabIndex = 291
        Me.pboxSemMesaCartao.TabStop = False
        Me.pboxSemMesaCartao.Visible = False
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColCodigo, Me.Col_Produto, Me.Col_Qtde, Me.Col_Preco, Me.Col_Valor, Me.Col_Atendente, Me.Col_Item, Me.Col_Data, Me.Col_Promotor, Me.Col_Observacao, Me.Col_Unidade, Me.Col_Adicional, Me.Col_AdicionalMin, Me.Col_DiferencaFracionado, Me.Col_ItemExcluido, Me.Col_SubGrupo, Me.Col_QtdeCombo, Me.Col_QtdeRestante, Me.Col_ControleCombo, Me.Col_ComboAdicionado, Me.Col_CodigoCombo, Me.Col_Fracionado, Me.Col_ItemECF, Me.Col_QtdeDecimal, Me.Col_Hora, Me.Col_ComboCancelado})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(0, 25)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(440, 430)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 392
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColCodigo
        '
        Me.ColCodigo.Text = "Cód."
        Me.ColCodigo.Width = 80
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 210
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.Col_Valor.Width = 80
        '
        'Col_Atendente
        '
        Me.Col_Atendente.Width = 0
        '
        'Col_Item
        '
        Me.Col_Item.Text = "It."
        Me.Col_Item.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Item.Width = 40
        '
        'Col_Data
        '
        Me.Col_Data.Text = "Data/Hora"
        Me.Col_Data.Width = 0
        '
        'Col_Promotor
        '
        Me.Col_Promotor.Text = "Promotor"
        Me.Col_Promotor.Width = 0
        '
        'Col_Observacao
        '
        Me.Col_Observacao.Text = "ColunaObservacao"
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
        'Col_ControleCombo
        '
        Me.Col_ControleCombo.Width = 0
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
        'Col_ItemECF
        '
        Me.Col_ItemECF.Width = 0
        '
        'Col_QtdeDecimal
        '
        Me.Col_QtdeDecimal.Width = 0
        '
        'Col_Hora
        '
        Me.Col_Hora.Width = 0
        '
        'Col_ComboCancelado
        '
        Me.Col_ComboCancelado.Width = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.lblNumeroItens)
        Me.Panel2.Controls.Add(Me.lblTotItens)
        Me.Panel2.Controls.Add(Me.txtServico)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.pctLogotipo)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.txtInputDado)
        Me.Panel2.Controls.Add(Me.lblServico)
        Me.Panel2.Controls.Add(Me.PctProduto)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.txtContadorInteiros)
        Me.Panel2.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel2.Controls.Add(Me.lblExibicao)
        Me.Panel2.Controls.Add(Me.lblOperacoes)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(440, 70)
        Me.Panel2.MaximumSize = New System.Drawing.Size(390, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(356, 484)
        Me.Panel2.TabIndex = 405
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDesconto.Location = New System.Drawing.Point(12, 312)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(171, 35)
        Me.lblDesconto.TabIndex = 504
        Me.lblDesconto.Text = "Desconto"
        '
        'txtDesconto
        '
        Me.txtDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDesconto.Location = New System.Drawing.Point(183, 312)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(161, 35)
        Me.txtDesconto.TabIndex = 503
        Me.txtDesconto.Text = "0,00"
        '
        'lblNumeroItens
        '
        Me.lblNumeroItens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumeroItens.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblNumeroItens.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblNumeroItens.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroItens.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroItens.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblNumeroItens.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNumeroItens.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNumeroItens.Location = New System.Drawing.Point(180, 350)
        Me.lblNumeroItens.Name = "lblNumeroItens"
        Me.lblNumeroItens.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblNumeroItens.Size = New System.Drawing.Size(164, 32)
        Me.lblNumeroItens.TabIndex = 485
        Me.lblNumeroItens.Text = "0"
        '
        'lblTotItens
        '
        Me.lblTotItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotItens.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblTotItens.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lblTotItens.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotItens.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotItens.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTotItens.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotItens.Location = New System.Drawing.Point(12, 350)
        Me.lblTotItens.Name = "lblTotItens"
        Me.lblTotItens.Size = New System.Drawing.Size(171, 32)
        Me.lblTotItens.TabIndex = 484
        Me.lblTotItens.Text = "Total de Itens:"
        '
        'txtServico
        '
        Me.txtServico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServico.BackColor = System.Drawing.Color.Red
        Me.txtServico.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServico.ForeColor = System.Drawing.Color.White
        Me.txtServico.Location = New System.Drawing.Point(180, 289)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(164, 20)
        Me.txtServico.TabIndex = 410
        Me.txtServico.Text = "0,00"
        Me.txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtServico.Visible = False
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(180, 385)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(164, 40)
        Me.txtTotal.TabIndex = 485
        Me.txtTotal.Text = "0,00"
        '
        'pctLogotipo
        '
        Me.pctLogotipo.BackColor = System.Drawing.Color.White
        Me.pctLogotipo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pctLogotipo.Image = My.Resources.Resources.logotipo
        Me.pctLogotipo.Location = New System.Drawing.Point(5, 429)
        Me.pctLogotipo.Name = "pctLogotipo"
        Me.pctLogotipo.Size = New System.Drawing.Size(346, 50)
        Me.pctLogotipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctLogotipo.TabIndex = 484
        Me.pctLogotipo.TabStop = False
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(12, 385)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(171, 40)
        Me.lblTotal.TabIndex = 484
        Me.lblTotal.Text = "Total"
        '
        'txtInputDado
        '
        Me.txtInputDado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Default
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.s_Padrao
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Ativo
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Preenchido
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Quantidade
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtInputDado.Location = New System.Drawing.Point(12, 41)
        Me.txtInputDado.MaxLength = 14
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(332, 53)
        Me.txtInputDado.TabIndex = 400
        '
        'lblServico
        '
        Me.lblServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServico.BackColor = System.Drawing.Color.Red
        Me.lblServico.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.White
        Me.lblServico.Location = New System.Drawing.Point(12, 289)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Size = New System.Drawing.Size(171, 20)
        Me.lblServico.TabIndex = 496
        Me.lblServico.Text = "Acréscimo:"
        Me.lblServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblServico.Visible = False
        '
        'PctProduto
        '
        Me.PctProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PctProduto.BackColor = System.Drawing.Color.White
        Me.PctProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctProduto.Location = New System.Drawing.Point(12, 144)
        Me.PctProduto.Name = "PctProduto"
        Me.PctProduto.Size = New System.Drawing.Size(332, 142)
        Me.PctProduto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctProduto.TabIndex = 495
        Me.PctProduto.TabStop = False
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSubtotal.BackColor = System.Drawing.Color.Red
        Me.txtSubtotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal.ForeColor = System.Drawing.Color.White
        Me.txtSubtotal.Location = New System.Drawing.Point(317, 37)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(136, 20)
        Me.txtSubtotal.TabIndex = 409
        Me.txtSubtotal.Text = "Subtotal"
        Me.txtSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSubtotal.Visible = False
        '
        'txtContadorInteiros
        '
        Me.txtContadorInteiros.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtContadorInteiros.BackColor = System.Drawing.Color.Red
        Me.txtContadorInteiros.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContadorInteiros.ForeColor = System.Drawing.Color.White
        Me.txtContadorInteiros.Location = New System.Drawing.Point(317, 13)
        Me.txtContadorInteiros.Name = "txtContadorInteiros"
        Me.txtContadorInteiros.Size = New System.Drawing.Size(136, 20)
        Me.txtContadorInteiros.TabIndex = 417
        Me.txtContadorInteiros.Text = "Contador Inteiros"
        Me.txtContadorInteiros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtContadorInteiros.Visible = False
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.Red
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.White
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(317, 109)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(96, 20)
        Me.txtTaxaEntrega.TabIndex = 461
        Me.txtTaxaEntrega.Text = "Taxa Entrega"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTaxaEntrega.Visible = False
        '
        'lblExibicao
        '
        Me.lblExibicao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblExibicao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblExibicao.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblExibicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblExibicao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblExibicao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExibicao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibicao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExibicao.Location = New System.Drawing.Point(5, 102)
        Me.lblExibicao.Name = "lblExibicao"
        Me.lblExibicao.Size = New System.Drawing.Size(346, 377)
        Me.lblExibicao.TabIndex = 484
        '
        'lblOperacoes
        '
        Me.lblOperacoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblOperacoes.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblOperacoes.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperacoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblOperacoes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperacoes.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOperacoes.Location = New System.Drawing.Point(5, 5)
        Me.lblOperacoes.Name = "lblOperacoes"
        Me.lblOperacoes.Size = New System.Drawing.Size(346, 97)
        Me.lblOperacoes.TabIndex = 483
        Me.lblOperacoes.Text = "Código"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblAlerta)
        Me.Panel1.Controls.Add(Me.lstProduto)
        Me.Panel1.Controls.Add(Me.lblPreco)
        Me.Panel1.Controls.Add(Me.lblCodigo)
        Me.Panel1.Controls.Add(Me.lblColQtd)
        Me.Panel1.Controls.Add(Me.lblUnidade)
        Me.Panel1.Controls.Add(Me.lblItem)
        Me.Panel1.Controls.Add(Me.lblValor)
        Me.Panel1.Controls.Add(Me.lblProduto)
        Me.Panel1.Controls.Add(Me.lblBarraFundo2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 25, 0, 2)
        Me.Panel1.Size = New System.Drawing.Size(440, 484)
        Me.Panel1.TabIndex = 406
        '
        'lblAlerta
        '
        Me.lblAlerta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAlerta.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblAlerta.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlerta.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlerta.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAlerta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAlerta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAlerta.Location = New System.Drawing.Point(0, 452)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(440, 32)
        Me.lblAlerta.TabIndex = 476
        Me.lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        Me.lblAlerta.Visible = False
        '
        'lblPreco
        '
        Me.lblPreco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblPreco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblPreco.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblPreco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPreco.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblPreco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPreco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPreco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPreco.Location = New System.Drawing.Point(352, 3)
        Me.lblPreco.Name = "lblPreco"
        Me.lblPreco.Size = New System.Drawing.Size(79, 21)
        Me.lblPreco.TabIndex = 494
        Me.lblPreco.Text = "Preço"
        '
        'lblCodigo
        '
        Me.lblCodigo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblCodigo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblCodigo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCodigo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblCodigo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblCodigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCodigo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCodigo.Location = New System.Drawing.Point(1, 3)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(80, 21)
        Me.lblCodigo.TabIndex = 493
        Me.lblCodigo.Text = " Código"
        '
        'lblColQtd
        '
        Me.lblColQtd.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblColQtd.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblColQtd.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblColQtd.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblColQtd.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblColQtd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblColQtd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColQtd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblColQtd.Location = New System.Drawing.Point(291, 3)
        Me.lblColQtd.Name = "lblColQtd"
        Me.lblColQtd.Size = New System.Drawing.Size(61, 21)
        Me.lblColQtd.TabIndex = 492
        Me.lblColQtd.Text = "Qtde"
        '
        'lblUnidade
        '
        Me.lblUnidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUnidade.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblUnidade.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUnidade.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblUnidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUnidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblUnidade.Location = New System.Drawing.Point(550, 3)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(185, 21)
        Me.lblUnidade.TabIndex = 491
        Me.lblUnidade.Text = "    Un"
        '
        'lblItem
        '
        Me.lblItem.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblItem.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblItem.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblItem.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblItem.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblItem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblItem.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblItem.Location = New System.Drawing.Point(512, 3)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(38, 21)
        Me.lblItem.TabIndex = 490
        Me.lblItem.Text = "It."
        '
        'lblValor
        '
        Me.lblValor.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblValor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblValor.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblValor.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblValor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblValor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblValor.Location = New System.Drawing.Point(431, 3)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(81, 21)
        Me.lblValor.TabIndex = 489
        Me.lblValor.Text = "Valor"
        '
        'lblProduto
        '
        Me.lblProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblProduto.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblProduto.Location = New System.Drawing.Point(81, 3)
        Me.lblProduto.Name = "lblProduto"
        Me.lblProduto.Size = New System.Drawing.Size(210, 21)
        Me.lblProduto.TabIndex = 488
        Me.lblProduto.Text = "Produto"
        '
        'lblBarraFundo2
        '
        Me.lblBarraFundo2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblBarraFundo2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblBarraFundo2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBarraFundo2.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblBarraFundo2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraFundo2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraFundo2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraFundo2.Location = New System.Drawing.Point(0, 477)
        Me.lblBarraFundo2.Name = "lblBarraFundo2"
        Me.lblBarraFundo2.Size = New System.Drawing.Size(440, 5)
        Me.lblBarraFundo2.TabIndex = 483
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuConsumidorIdentifica, Me.btnMenuGaveta, Me.btnMenuTransferir_Para_Mesa, Me.btnMenuBalcao_Pendente, Me.btnMenuRecebimento, Me.btnMenuLista_Balcao_Pendente, Me.btnMenuTransferir_Para_Cartao, Me.btnMenu_Cupom_Pendente, Me.btnMenuCancela_Operacao_F8, Me.btnMenuCancela_Ultimo_Item, Me.btnMenuCancela_Item, Me.btnMenuTelaEntrega, Me.btnMenuTelaMesa, Me.btnMenuTelaCartao, Me.btnMenuFLeituraX, Me.btnMenuFRelatorio, Me.btnMenuFRelatorioSintegra, Me.btnMenuFRelatorioTipo60Mestre, Me.btnMenuFRelatorioTipo60Analitico, Me.btnMenuFRelatorioMapaResumo, Me.btnMenuTEFADMGP, Me.btnMenuProdutosEspeciais, Me.btnMenuSelecionaPrograma, Me.cboMenuCaixa, Me.btnMenuCancela_Ultimo_Cupom, Me.btnMenuVisualizaRecebimentos, Me.btnMenuVisualiza_Ultimo_Recebimento, Me.btnMenuFechamento_Caixa, Me.btnMenuReimprimeFechamentos, Me.btnMenuVisualiza_Produtos_Vendidos, Me.btnMenuVisualiza_Produtos_Vendidos_Hora, Me.btnMenuVisualiza_Caixas, Me.btnMenuVisualiza_Cupons, Me.btnMenuSangria, Me.btnMenuTroco_Extra, Me.btnMenuControle_Promoters, Me.btnMenuCardapio, Me.btnMenuVisualizaResumo, Me.btnMenuRetiradaCaixa, Me.btnMenuFReducaoZ, Me.btnMenuAssinadas, Me.mnuMenuConfiguracoes, Me.btnMenuConfiguracaoGeral, Me.btnMenuConfiguracaoBNF, Me.mnuMenuConfiguracaoBNF, Me.btnMenuConfiguracaoBNFNumero, Me.btnMenuConfiguracaoBNFDesbloqueio, Me.btnMenuConfiguracaoLicenca, Me.btnMenuConfiguracaoSobre, Me.btnMenuFiscalRelatorioComissoesECF, Me.btnMenuTelaContingencia, Me.btnMenuTrocarSetor, Me.btnPendenteToPay, Me.btnMenuLancarNotaManual, Me.btnMenuDesperdicio, Me.btnMenuInutilizarNotasNFCe, Me.btnMenuImprimirSaldoFidelidade, Me.btnMenuVisualizaEnvioPontoPendente, Me.btnMenuFidelidadeWeb, Me.btnMenuControleComissoes, Me.BarSubItem1, Me.btnMenuTelaBalcaoTouch, Me.btnMenuTelaMesaTouch, Me.btnMenuTelaCartaoTouch})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 90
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuCaixa, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuAssinadas, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuMenuConfiguracoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPendenteToPay, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 1
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsumidorIdentifica), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGaveta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTransferir_Para_Mesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBalcao_Pendente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRecebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLista_Balcao_Pendente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTransferir_Para_Cartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Cupom_Pendente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSelecionaPrograma), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Operacao_F8), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Item), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaContingencia), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.btnMenuFLeituraX, False), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEFADMGP), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutosEspeciais), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTrocarSetor), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLancarNotaManual), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesperdicio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimirSaldoFidelidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFidelidadeWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuConsumidorIdentifica
        '
        Me.btnMenuConsumidorIdentifica.Caption = "Identifica Consumidor"
        Me.btnMenuConsumidorIdentifica.Id = 19
        Me.btnMenuConsumidorIdentifica.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuConsumidorIdentifica.Name = "btnMenuConsumidorIdentifica"
        '
        'btnMenuGaveta
        '
        Me.btnMenuGaveta.Caption = "Abre Gaveta"
        Me.btnMenuGaveta.Id = 20
        Me.btnMenuGaveta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGaveta.Name = "btnMenuGaveta"
        '
        'btnMenuTransferir_Para_Mesa
        '
        Me.btnMenuTransferir_Para_Mesa.Caption = "Transferir Pedido para Mesa"
        Me.btnMenuTransferir_Para_Mesa.Id = 21
        Me.btnMenuTransferir_Para_Mesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuTransferir_Para_Mesa.Name = "btnMenuTransferir_Para_Mesa"
        '
        'btnMenuBalcao_Pendente
        '
        Me.btnMenuBalcao_Pendente.Caption = "Colocar Pedido como Pendente"
        Me.btnMenuBalcao_Pendente.Id = 22
        Me.btnMenuBalcao_Pendente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuBalcao_Pendente.Name = "btnMenuBalcao_Pendente"
        '
        'btnMenuRecebimento
        '
        Me.btnMenuRecebimento.Caption = "Recebimento"
        Me.btnMenuRecebimento.Id = 23
        Me.btnMenuRecebimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuRecebimento.Name = "btnMenuRecebimento"
        '
        'btnMenuLista_Balcao_Pendente
        '
        Me.btnMenuLista_Balcao_Pendente.Caption = "Lista Pedidos Pendentes"
        Me.btnMenuLista_Balcao_Pendente.Id = 24
        Me.btnMenuLista_Balcao_Pendente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuLista_Balcao_Pendente.Name = "btnMenuLista_Balcao_Pendente"
        '
        'btnMenuTransferir_Para_Cartao
        '
        Me.btnMenuTransferir_Para_Cartao.Caption = "Transferir Pedido para Cartão"
        Me.btnMenuTransferir_Para_Cartao.Id = 25
        Me.btnMenuTransferir_Para_Cartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuTransferir_Para_Cartao.Name = "btnMenuTransferir_Para_Cartao"
        '
        'btnMenu_Cupom_Pendente
        '
        Me.btnMenu_Cupom_Pendente.Caption = "Nº Cupom Pendente"
        Me.btnMenu_Cupom_Pendente.Id = 26
        Me.btnMenu_Cupom_Pendente.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.btnMenu_Cupom_Pendente.Name = "btnMenu_Cupom_Pendente"
        '
        'btnMenuSelecionaPrograma
        '
        Me.btnMenuSelecionaPrograma.Caption = "Mister Chef PED"
        Me.btnMenuSelecionaPrograma.Id = 47
        Me.btnMenuSelecionaPrograma.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N))
        Me.btnMenuSelecionaPrograma.Name = "btnMenuSelecionaPrograma"
        '
        'btnMenuCancela_Operacao_F8
        '
        Me.btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
        Me.btnMenuCancela_Operacao_F8.Id = 27
        Me.btnMenuCancela_Operacao_F8.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancela_Operacao_F8.Name = "btnMenuCancela_Operacao_F8"
        '
        'btnMenuCancela_Ultimo_Item
        '
        Me.btnMenuCancela_Ultimo_Item.Caption = "Cancela Último Item (tecle -)"
        Me.btnMenuCancela_Ultimo_Item.Id = 28
        Me.btnMenuCancela_Ultimo_Item.Name = "btnMenuCancela_Ultimo_Item"
        '
        'btnMenuCancela_Item
        '
        Me.btnMenuCancela_Item.Caption = "Cancela Item (Selecione Produto e tecle Del)"
        Me.btnMenuCancela_Item.Id = 29
        Me.btnMenuCancela_Item.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.btnMenuCancela_Item.Name = "btnMenuCancela_Item"
        '
        'btnMenuTelaEntrega
        '
        Me.btnMenuTelaEntrega.Caption = "Tela de Entregas"
        Me.btnMenuTelaEntrega.Id = 30
        Me.btnMenuTelaEntrega.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuTelaEntrega.Name = "btnMenuTelaEntrega"
        '
        'btnMenuTelaMesa
        '
        Me.btnMenuTelaMesa.Caption = "Tela de Mesa"
        Me.btnMenuTelaMesa.Id = 31
        Me.btnMenuTelaMesa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuTelaMesa.Name = "btnMenuTelaMesa"
        '
        'btnMenuTelaCartao
        '
        Me.btnMenuTelaCartao.Caption = "Tela de Cartão"
        Me.btnMenuTelaCartao.Id = 32
        Me.btnMenuTelaCartao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuTelaCartao.Name = "btnMenuTelaCartao"
        '
        'btnMenuTelaContingencia
        '
        Me.btnMenuTelaContingencia.Caption = "Tela de Contingência"
        Me.btnMenuTelaContingencia.Id = 76
        Me.btnMenuTelaContingencia.Name = "btnMenuTelaContingencia"
        '
        'btnMenuFLeituraX
        '
        Me.btnMenuFLeituraX.Caption = "Leitura X"
        Me.btnMenuFLeituraX.Id = 33
        Me.btnMenuFLeituraX.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X))
        Me.btnMenuFLeituraX.Name = "btnMenuFLeituraX"
        '
        'btnMenuFRelatorio
        '
        Me.btnMenuFRelatorio.Caption = "Relatório Fiscal"
        Me.btnMenuFRelatorio.Id = 34
        Me.btnMenuFRelatorio.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFRelatorioSintegra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFRelatorioTipo60Mestre), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFRelatorioTipo60Analitico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFRelatorioMapaResumo)})
        Me.btnMenuFRelatorio.Name = "btnMenuFRelatorio"
        '
        'btnMenuFRelatorioSintegra
        '
        Me.btnMenuFRelatorioSintegra.Caption = "Sintegra"
        Me.btnMenuFRelatorioSintegra.Id = 35
        Me.btnMenuFRelatorioSintegra.Name = "btnMenuFRelatorioSintegra"
        '
        'btnMenuFRelatorioTipo60Mestre
        '
        Me.btnMenuFRelatorioTipo60Mestre.Caption = "Tipo 60 Mestre"
        Me.btnMenuFRelatorioTipo60Mestre.Id = 36
        Me.btnMenuFRelatorioTipo60Mestre.Name = "btnMenuFRelatorioTipo60Mestre"
        '
        'btnMenuFRelatorioTipo60Analitico
        '
        Me.btnMenuFRelatorioTipo60Analitico.Caption = "Tipo 60 Analítico"
        Me.btnMenuFRelatorioTipo60Analitico.Id = 37
        Me.btnMenuFRelatorioTipo60Analitico.Name = "btnMenuFRelatorioTipo60Analitico"
        '
        'btnMenuFRelatorioMapaResumo
        '
        Me.btnMenuFRelatorioMapaResumo.Caption = "Mapa Resumo"
        Me.btnMenuFRelatorioMapaResumo.Id = 38
        Me.btnMenuFRelatorioMapaResumo.Name = "btnMenuFRelatorioMapaResumo"
        '
        'btnMenuTEFADMGP
        '
        Me.btnMenuTEFADMGP.Caption = "TEF ADM"
        Me.btnMenuTEFADMGP.Id = 42
        Me.btnMenuTEFADMGP.Name = "btnMenuTEFADMGP"
        '
        'btnMenuProdutosEspeciais
        '
        Me.btnMenuProdutosEspeciais.Caption = "Produtos Especiais"
        Me.btnMenuProdutosEspeciais.Id = 46
        Me.btnMenuProdutosEspeciais.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Insert)
        Me.btnMenuProdutosEspeciais.Name = "btnMenuProdutosEspeciais"
        '
        'btnMenuTrocarSetor
        '
        Me.btnMenuTrocarSetor.Caption = "Trocar Setor "
        Me.btnMenuTrocarSetor.Id = 77
        Me.btnMenuTrocarSetor.ItemShortcut = New DevExpress.XtraBars.BarShortcut((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.T)))
        Me.btnMenuTrocarSetor.Name = "btnMenuTrocarSetor"
        '
        'btnMenuLancarNotaManual
        '
        Me.btnMenuLancarNotaManual.Caption = "Lançar Nota Manual"
        Me.btnMenuLancarNotaManual.Id = 79
        Me.btnMenuLancarNotaManual.Name = "btnMenuLancarNotaManual"
        '
        'btnMenuDesperdicio
        '
        Me.btnMenuDesperdicio.Caption = "Baixa de Desperdícios"
        Me.btnMenuDesperdicio.Id = 80
        Me.btnMenuDesperdicio.Name = "btnMenuDesperdicio"
        '
        'btnMenuImprimirSaldoFidelidade
        '
        Me.btnMenuImprimirSaldoFidelidade.Caption = "Imprimir Saldo Fidelidade"
        Me.btnMenuImprimirSaldoFidelidade.Id = 82
        Me.btnMenuImprimirSaldoFidelidade.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.btnMenuImprimirSaldoFidelidade.Name = "btnMenuImprimirSaldoFidelidade"
        '
        'btnMenuFidelidadeWeb
        '
        Me.btnMenuFidelidadeWeb.Caption = "Fidelidade Web"
        Me.btnMenuFidelidadeWeb.Id = 84
        Me.btnMenuFidelidadeWeb.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1))
        Me.btnMenuFidelidadeWeb.Name = "btnMenuFidelidadeWeb"
        '
        'cboMenuCaixa
        '
        Me.cboMenuCaixa.Caption = "&Caixa"
        Me.cboMenuCaixa.Id = 48
        Me.cboMenuCaixa.ImageIndex = 2
        Me.cboMenuCaixa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela_Ultimo_Cupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Ultimo_Recebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Caixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReimprimeFechamentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Produtos_Vendidos_Hora), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Caixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Cupons), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSangria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTroco_Extra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControle_Promoters), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCardapio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaResumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetiradaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFReducaoZ), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalRelatorioComissoesECF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuInutilizarNotasNFCe), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaEnvioPontoPendente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuControleComissoes)})
        Me.cboMenuCaixa.Name = "cboMenuCaixa"
        '
        'btnMenuCancela_Ultimo_Cupom
        '
        Me.btnMenuCancela_Ultimo_Cupom.Caption = "Cancela Último Cupom"
        Me.btnMenuCancela_Ultimo_Cupom.Id = 49
        Me.btnMenuCancela_Ultimo_Cupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A))
        Me.btnMenuCancela_Ultimo_Cupom.Name = "btnMenuCancela_Ultimo_Cupom"
        '
        'btnMenuVisualizaRecebimentos
        '
        Me.btnMenuVisualizaRecebimentos.Caption = "Visualiza Todos os Recebimentos no Caixa"
        Me.btnMenuVisualizaRecebimentos.Id = 50
        Me.btnMenuVisualizaRecebimentos.Name = "btnMenuVisualizaRecebimentos"
        '
        'btnMenuVisualiza_Ultimo_Recebimento
        '
        Me.btnMenuVisualiza_Ultimo_Recebimento.Caption = "Visualiza Último Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Id = 51
        Me.btnMenuVisualiza_Ultimo_Recebimento.Name = "btnMenuVisualiza_Ultimo_Recebimento"
        '
        'btnMenuFechamento_Caixa
        '
        Me.btnMenuFechamento_Caixa.Caption = "Fechamento de Caixa"
        Me.btnMenuFechamento_Caixa.Id = 52
        Me.btnMenuFechamento_Caixa.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.btnMenuFechamento_Caixa.Name = "btnMenuFechamento_Caixa"
        '
        'btnMenuReimprimeFechamentos
        '
        Me.btnMenuReimprimeFechamentos.Caption = "Reimprime Fechamentos Antigos"
        Me.btnMenuReimprimeFechamentos.Id = 53
        Me.btnMenuReimprimeFechamentos.Name = "btnMenuReimprimeFechamentos"
        '
        'btnMenuVisualiza_Produtos_Vendidos
        '
        Me.btnMenuVisualiza_Produtos_Vendidos.Caption = "Visualiza Produtos Vendidos (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos.Id = 54
        Me.btnMenuVisualiza_Produtos_Vendidos.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q))
        Me.btnMenuVisualiza_Produtos_Vendidos.Name = "btnMenuVisualiza_Produtos_Vendidos"
        '
        'btnMenuVisualiza_Produtos_Vendidos_Hora
        '
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Caption = "Visualiza Produtos Vendidos por Hora (Todos os Caixas)"
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Id = 55
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W))
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora.Name = "btnMenuVisualiza_Produtos_Vendidos_Hora"
        '
        'btnMenuVisualiza_Caixas
        '
        Me.btnMenuVisualiza_Caixas.Caption = "Visualiza Recebimentos (Todos os Caixas)"
        Me.btnMenuVisualiza_Caixas.Id = 56
        Me.btnMenuVisualiza_Caixas.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V))
        Me.btnMenuVisualiza_Caixas.Name = "btnMenuVisualiza_Caixas"
        '
        'btnMenuVisualiza_Cupons
        '
        Me.btnMenuVisualiza_Cupons.Caption = "Visualiza Cupons (Somente de Caixas Fechados)"
        Me.btnMenuVisualiza_Cupons.Id = 57
        Me.btnMenuVisualiza_Cupons.Name = "btnMenuVisualiza_Cupons"
        '
        'btnMenuSangria
        '
        Me.btnMenuSangria.Caption = "Sangria"
        Me.btnMenuSangria.Id = 58
        Me.btnMenuSangria.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.btnMenuSangria.Name = "btnMenuSangria"
        '
        'btnMenuTroco_Extra
        '
        Me.btnMenuTroco_Extra.Caption = "Troco Extra"
        Me.btnMenuTroco_Extra.Id = 59
        Me.btnMenuTroco_Extra.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T))
        Me.btnMenuTroco_Extra.Name = "btnMenuTroco_Extra"
        '
        'btnMenuControle_Promoters
        '
        Me.btnMenuControle_Promoters.Caption = "Controle de Promoters"
        Me.btnMenuControle_Promoters.Id = 60
        Me.btnMenuControle_Promoters.Name = "btnMenuControle_Promoters"
        '
        'btnMenuCardapio
        '
        Me.btnMenuCardapio.Caption = "Consulta de Produtos e Precos"
        Me.btnMenuCardapio.Id = 61
        Me.btnMenuCardapio.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C))
        Me.btnMenuCardapio.Name = "btnMenuCardapio"
        '
        'btnMenuVisualizaResumo
        '
        Me.btnMenuVisualizaResumo.Caption = "Visualiza Resumo de Movimento"
        Me.btnMenuVisualizaResumo.Id = 62
        Me.btnMenuVisualizaResumo.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J))
        Me.btnMenuVisualizaResumo.Name = "btnMenuVisualizaResumo"
        '
        'btnMenuRetiradaCaixa
        '
        Me.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa"
        Me.btnMenuRetiradaCaixa.Id = 63
        Me.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa"
        '
        'btnMenuFReducaoZ
        '
        Me.btnMenuFReducaoZ.Caption = "Redução Z"
        Me.btnMenuFReducaoZ.Id = 64
        Me.btnMenuFReducaoZ.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z))
        Me.btnMenuFReducaoZ.Name = "btnMenuFReducaoZ"
        '
        'btnMenuFiscalRelatorioComissoesECF
        '
        Me.btnMenuFiscalRelatorioComissoesECF.Caption = "Relatório de Comissões no ECF"
        Me.btnMenuFiscalRelatorioComissoesECF.Id = 75
        Me.btnMenuFiscalRelatorioComissoesECF.Name = "btnMenuFiscalRelatorioComissoesECF"
        '
        'btnMenuInutilizarNotasNFCe
        '
        Me.btnMenuInutilizarNotasNFCe.Caption = "Inutilizar Notas NFC-e"
        Me.btnMenuInutilizarNotasNFCe.Id = 81
        Me.btnMenuInutilizarNotasNFCe.Name = "btnMenuInutilizarNotasNFCe"
        '
        'btnMenuVisualizaEnvioPontoPendente
        '
        Me.btnMenuVisualizaEnvioPontoPendente.Caption = "Visualiza Envio de Ponto Pendente (Todos os Caixas)"
        Me.btnMenuVisualizaEnvioPontoPendente.Id = 83
        Me.btnMenuVisualizaEnvioPontoPendente.Name = "btnMenuVisualizaEnvioPontoPendente"
        '
        'btnMenuControleComissoes
        '
        Me.btnMenuControleComissoes.Caption = "Controle de Comissões"
        Me.btnMenuControleComissoes.Id = 85
        Me.btnMenuControleComissoes.Name = "btnMenuControleComissoes"
        '
        'btnMenuAssinadas
        '
        Me.btnMenuAssinadas.Caption = "&Assinadas"
        Me.btnMenuAssinadas.Id = 65
        Me.btnMenuAssinadas.ImageIndex = 4
        Me.btnMenuAssinadas.Name = "btnMenuAssinadas"
        '
        'mnuMenuConfiguracoes
        '
        Me.mnuMenuConfiguracoes.Caption = "Co&nfigurações"
        Me.mnuMenuConfiguracoes.Id = 67
        Me.mnuMenuConfiguracoes.ImageIndex = 3
        Me.mnuMenuConfiguracoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuMenuConfiguracaoBNF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoLicenca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoSobre)})
        Me.mnuMenuConfiguracoes.Name = "mnuMenuConfiguracoes"
        '
        'btnMenuConfiguracaoGeral
        '
        Me.btnMenuConfiguracaoGeral.Caption = "Geral"
        Me.btnMenuConfiguracaoGeral.Id = 68
        Me.btnMenuConfiguracaoGeral.Name = "btnMenuConfiguracaoGeral"
        '
        'mnuMenuConfiguracaoBNF
        '
        Me.mnuMenuConfiguracaoBNF.Caption = "BNF"
        Me.mnuMenuConfiguracaoBNF.Id = 70
        Me.mnuMenuConfiguracaoBNF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFNumero), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracaoBNFDesbloqueio)})
        Me.mnuMenuConfiguracaoBNF.Name = "mnuMenuConfiguracaoBNF"
        '
        'btnMenuConfiguracaoBNFNumero
        '
        Me.btnMenuConfiguracaoBNFNumero.Caption = "Ajustar Numeração do Bloco"
        Me.btnMenuConfiguracaoBNFNumero.Id = 71
        Me.btnMenuConfiguracaoBNFNumero.Name = "btnMenuConfiguracaoBNFNumero"
        '
        'btnMenuConfiguracaoBNFDesbloqueio
        '
        Me.btnMenuConfiguracaoBNFDesbloqueio.Caption = "Desbloquear Numeração Atual"
        Me.btnMenuConfiguracaoBNFDesbloqueio.Id = 72
        Me.btnMenuConfiguracaoBNFDesbloqueio.Name = "btnMenuConfiguracaoBNFDesbloqueio"
        '
        'btnMenuConfiguracaoLicenca
        '
        Me.btnMenuConfiguracaoLicenca.Caption = "Licenças"
        Me.btnMenuConfiguracaoLicenca.Id = 73
        Me.btnMenuConfiguracaoLicenca.Name = "btnMenuConfiguracaoLicenca"
        '
        'btnMenuConfiguracaoSobre
        '
        Me.btnMenuConfiguracaoSobre.Caption = "Sobre"
        Me.btnMenuConfiguracaoSobre.Id = 74
        Me.btnMenuConfiguracaoSobre.Name = "btnMenuConfiguracaoSobre"
        '
        'btnPendenteToPay
        '
        Me.btnPendenteToPay.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnPendenteToPay.Caption = "Pendente Mobile!"
        Me.btnPendenteToPay.Id = 78
        Me.btnPendenteToPay.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPendenteToPay.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.btnPendenteToPay.Name = "btnPendenteToPay"
        Me.btnPendenteToPay.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(796, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 574)
        Me.barDockControlBottom.Size = New System.Drawing.Size(796, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 537)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(796, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 537)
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
        'btnMenuConfiguracaoBNF
        '
        Me.btnMenuConfiguracaoBNF.Caption = "BNF"
        Me.btnMenuConfiguracaoBNF.Id = 69
        Me.btnMenuConfiguracaoBNF.Name = "btnMenuConfiguracaoBNF"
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
        'lblRodapeVersaoAtual
        '
        Me.lblRodapeVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRodapeVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblRodapeVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapeVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapeVersaoAtual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRodapeVersaoAtual.Location = New System.Drawing.Point(0, 0)
        Me.lblRodapeVersaoAtual.Name = "lblRodapeVersaoAtual"
        Me.lblRodapeVersaoAtual.Size = New System.Drawing.Size(540, 20)
        Me.lblRodapeVersaoAtual.TabIndex = 475
        Me.lblRodapeVersaoAtual.Text = "  F2 - Gaveta  |  F4 - Pedido Pendente  |  F5 - Recebe  |  F8 - Cancela Operação  " & _
    "|  (-) Cancela Último"
        '
        'lblOp
        '
        Me.lblOp.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOp.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOp.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOp.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOp.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOp.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOp.Location = New System.Drawing.Point(540, 0)
        Me.lblOp.Name = "lblOp"
        Me.lblOp.Size = New System.Drawing.Size(40, 20)
        Me.lblOp.TabIndex = 477
        Me.lblOp.Text = "Op.:  "
        '
        'lblOperador
        '
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOperador.Location = New System.Drawing.Point(580, 0)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(112, 20)
        Me.lblOperador.TabIndex = 476
        Me.lblOperador.Text = "USUARIO MASTER"
        '
        'lblHora
        '
        Me.lblHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHora.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblHora.Location = New System.Drawing.Point(692, 0)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(104, 20)
        Me.lblHora.TabIndex = 478
        Me.lblHora.Text = "Hora"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblBarraNomeProprietario.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraNomeProprietario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 37)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(796, 33)
        Me.lblBarraNomeProprietario.TabIndex = 455
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'lblAguarde2
        '
        Me.lblAguarde2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAguarde2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde2.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde2.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde2.Location = New System.Drawing.Point(160, 187)
        Me.lblAguarde2.Name = "lblAguarde2"
        Me.lblAguarde2.Size = New System.Drawing.Size(476, 51)
        Me.lblAguarde2.TabIndex = 495
        Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
        Me.lblAguarde2.Visible = False
        '
        'lblRespostaTEF
        '
        Me.lblRespostaTEF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRespostaTEF.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblRespostaTEF.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
        Me.lblRespostaTEF.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRespostaTEF.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRespostaTEF.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRespostaTEF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRespostaTEF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRespostaTEF.Location = New System.Drawing.Point(8, 193)
        Me.lblRespostaTEF.Name = "lblRespostaTEF"
        Me.lblRespostaTEF.Size = New System.Drawing.Size(780, 32)
        Me.lblRespostaTEF.TabIndex = 496
        Me.lblRespostaTEF.Text = "Resposta TEF"
        Me.lblRespostaTEF.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblRodapeVersaoAtual)
        Me.Panel3.Controls.Add(Me.lblOp)
        Me.Panel3.Controls.Add(Me.lblOperador)
        Me.Panel3.Controls.Add(Me.lblHora)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 554)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(796, 20)
        Me.Panel3.TabIndex = 495
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem1.Caption = "&Fim"
        Me.BarButtonItem1.Id = 18
        Me.BarButtonItem1.ImageIndex = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem2.Caption = "&Fim"
        Me.BarButtonItem2.Id = 18
        Me.BarButtonItem2.ImageIndex = 0
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Troca de Tela"
        Me.BarSubItem1.Id = 86
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaBalcaoTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaMesaTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaCartaoTouch)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnMenuTelaBalcaoTouch
        '
        Me.btnMenuTelaBalcaoTouch.Caption = "Tela de Balcão Touch"
        Me.btnMenuTelaBalcaoTouch.Id = 87
        Me.btnMenuTelaBalcaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10))
        Me.btnMenuTelaBalcaoTouch.Name = "btnMenuTelaBalcaoTouch"
        '
        'btnMenuTelaMesaTouch
        '
        Me.btnMenuTelaMesaTouch.Caption = "Tela de Mesa Touch"
        Me.btnMenuTelaMesaTouch.Id = 88
        Me.btnMenuTelaMesaTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11))
        Me.btnMenuTelaMesaTouch.Name = "btnMenuTelaMesaTouch"
        '
        'btnMenuTelaCartaoTouch
        '
        Me.btnMenuTelaCartaoTouch.Caption = "Tela de Cartão Touch"
        Me.btnMenuTelaCartaoTouch.Id = 89
        Me.btnMenuTelaCartaoTouch.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12))
        Me.btnMenuTelaCartaoTouch.Name = "btnMenuTelaCartaoTouch"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(796, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRespostaTEF)
        Me.Controls.Add(Me.lblAguarde2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pboxSemMesaCartao)
        Me.Controls.Add(Me.pboxMesaCartaoFechado)
        Me.Controls.Add(Me.pboxMesaCartaoAberto)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Balcao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaCartaoAberto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMesaCartaoFechado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxSemMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pctLogotipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
