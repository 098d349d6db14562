Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'NÃO o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Abertura_Principal))
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl
        Me.lblBarraLojaEscolhida = New DevExpress.XtraEditors.LabelControl
        Me.lblRodaPe = New System.Windows.Forms.Label
        Me.imlMenu = New System.Windows.Forms.ImageList
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.btnTeste = New System.Windows.Forms.Button
        Me.pbxLogoPririro = New System.Windows.Forms.PictureBox
        Me.bmrMenu = New DevExpress.XtraBars.BarManager
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboCadastros = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroBairros = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroCartoesCredito = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroCFOP = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroContasPagar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroContasFinanceiras = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroContadores = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroCST = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroMapaResumo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroDescontos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroEstoque = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroFornecedores = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroFuncionarios = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroIntegracaoPedidosOnline = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuCadastroLojas = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroLojaCadastrar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroLojaPontosFranquia = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroLojaLancamentoPontosFranquia = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroLojaArea = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroLojaModelo = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuCadastroLojaMix = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroLojaMixModel = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroLojaMixLoja = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroMotivosCancelamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroObservacoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroPlanoContas = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuCadastroProdutos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCadastroProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroCombo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroAdicional = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOrdenacaoProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroComposicoes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroGrupoSubgrupo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroUnidades = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuIdentificadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroFidelidadeWeb = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroRegiao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroRuas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroTerminais_Estoque = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroTickets = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroTipoNota = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroTipoNotaCFOP = New DevExpress.XtraBars.BarButtonItem
        Me.cboVendas = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuSeletorVendas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaCupons = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMapa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMapaEntregas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaProdutosVendidos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaCaixas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisualizaResumo = New DevExpress.XtraBars.BarButtonItem
        Me.btnOrcamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuPedido = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFaturarPedido = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRetornoConsignacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnControleIdentificadores = New DevExpress.XtraBars.BarButtonItem
        Me.btnConsultaCancelaNFe = New DevExpress.XtraBars.BarButtonItem
        Me.cboRelatorios = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuRelatoriosDescritivos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRelatoriosCalendarioAniversarios = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGraficos_Geral = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRelatoriosMalaDireta = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMeusRelatoriosGerador = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMeusRelatoriosEP = New DevExpress.XtraBars.BarButtonItem
        Me.cboFinanceiro = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCalendarioContas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCalendarioRecebimentos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConciliacaoCaixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLivroCaixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDebitoAutomatico = New DevExpress.XtraBars.BarButtonItem
        Me.cboProdutos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuProdutoCotacaoCompras = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoCotacaoComprasSimples = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoEntradaMercadoria = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoProducao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoInventario = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoAlmoxarifado = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoTransferenciaEstoques = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoTransferenciaEstoqueLojas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuProdutoEtiquetasCodigoBarras = New DevExpress.XtraBars.BarButtonItem
        Me.cboManutencao = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuMelneLix = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuConfiguracoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConfiguracoes_Geral = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfiguracoes_Lojas = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuReceberArquivos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuReceberImportarCaixas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReceberImportarTabelaPreco = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReceberImportarClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReceberFuncionario = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuEnviarArquivos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuEnviarCadastroProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEnviarCadastroClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEnviarCadastroFuncionario = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEnviarDigitot = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuEnviarMicrosiga = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLiberar_Mesa_Cartao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuLicencas = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuVendasOnLine = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuVendasOnLineBalcao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVendasOnLineMesa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVendasOnLineCartao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuBackupRapido = New DevExpress.XtraBars.BarButtonItem
        Me.btnAtualizaLeiOlhoNoImposto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoReenvioXML = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTrocaOperador = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSobre = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        CType(Me.pbxLogoPririro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAguarde
        '
        Me.lblAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Maroon
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAguarde.Location = New System.Drawing.Point(257, 506)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(532, 62)
        Me.lblAguarde.TabIndex = 482
        Me.lblAguarde.Text = "Executando processo, aguarde..."
        Me.lblAguarde.Visible = False
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 35)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(796, 43)
        Me.lblBarraNomeProprietario.TabIndex = 481
        Me.lblBarraNomeProprietario.Text = "MISTER CHEF GRILL"
        '
        'lblBarraLojaEscolhida
        '
        Me.lblBarraLojaEscolhida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraLojaEscolhida.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraLojaEscolhida.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraLojaEscolhida.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.lblBarraLojaEscolhida.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraLojaEscolhida.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraLojaEscolhida.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraLojaEscolhida.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBarraLojaEscolhida.Location = New System.Drawing.Point(0, 77)
        Me.lblBarraLojaEscolhida.Name = "lblBarraLojaEscolhida"
        Me.lblBarraLojaEscolhida.Size = New System.Drawing.Size(796, 43)
        Me.lblBarraLojaEscolhida.TabIndex = 480
        Me.lblBarraLojaEscolhida.Text = "Loja Escolhida: MISTER CHEF FOOD"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRodaPe.AutoSize = True
        Me.lblRodaPe.Location = New System.Drawing.Point(-1, 550)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(54, 13)
        Me.lblRodaPe.TabIndex = 479
        Me.lblRodaPe.Text = "Operador:"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "Sair24.png")
        Me.imlMenu.Images.SetKeyName(1, "Clientes24.png")
        Me.imlMenu.Images.SetKeyName(2, "Cadastro24.png")
        Me.imlMenu.Images.SetKeyName(3, "Vendas24.png")
        Me.imlMenu.Images.SetKeyName(4, "Fiscal24.png")
        Me.imlMenu.Images.SetKeyName(5, "Relatorios24.png")
        Me.imlMenu.Images.SetKeyName(6, "Produtos24.png")
        Me.imlMenu.Images.SetKeyName(7, "Manutenção24.png")
        Me.imlMenu.Images.SetKeyName(8, "Financeiro24.png")
        Me.imlMenu.Images.SetKeyName(9, "Contas a pagar24.png")
        Me.imlMenu.Images.SetKeyName(10, "Funcionarios24.png")
        Me.imlMenu.Images.SetKeyName(11, "Grupo e Subgrupos24.png")
        Me.imlMenu.Images.SetKeyName(12, "MultiLoja24.png")
        Me.imlMenu.Images.SetKeyName(13, "Observação de Pedidos24.png")
        Me.imlMenu.Images.SetKeyName(14, "PbMenuRelatoriosDescritivos.SidebarImage.gif")
        Me.imlMenu.Images.SetKeyName(15, "PbMenuGraficos_Geral.SidebarImage.png")
        Me.imlMenu.Images.SetKeyName(16, "Exportação24.png")
        '
        'cbLoja
        '
        Me.cbLoja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbLoja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoja.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(32, 512)
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(264, 23)
        Me.cbLoja.TabIndex = 475
        Me.cbLoja.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(32, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 477
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "nao deletar para nao desalinhar"
        Me.GroupBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'btnTeste
        '
        Me.btnTeste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeste.Location = New System.Drawing.Point(692, 432)
        Me.btnTeste.Name = "btnTeste"
        Me.btnTeste.Size = New System.Drawing.Size(75, 23)
        Me.btnTeste.TabIndex = 476
        Me.btnTeste.Text = "Button1"
        Me.btnTeste.Visible = False
        '
        'pbxLogoPririro
        '
        Me.pbxLogoPririro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbxLogoPririro.Image = CType(resources.GetObject("pbxLogoPririro.Image"), System.Drawing.Image)
        Me.pbxLogoPririro.Location = New System.Drawing.Point(202, 121)
        Me.pbxLogoPririro.Name = "pbxLogoPririro"
        Me.pbxLogoPririro.Size = New System.Drawing.Size(392, 288)
        Me.pbxLogoPririro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxLogoPririro.TabIndex = 478
        Me.pbxLogoPririro.TabStop = False
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboCadastros, Me.btnFim, Me.btnMenuCadastroBairros, Me.cboVendas, Me.cboRelatorios, Me.cboFinanceiro, Me.cboManutencao, Me.btnMenuCadastroCartoesCredito, Me.btnMenuCadastroCFOP, Me.btnMenuCadastroClientes, Me.btnMenuCadastroComposicoes, Me.btnMenuCadastroContasPagar, Me.btnMenuCadastroContasFinanceiras, Me.btnMenuCadastroCST, Me.btnMenuCadastroMapaResumo, Me.btnMenuCadastroDescontos, Me.btnMenuCadastroEstoque, Me.btnMenuCadastroFornecedores, Me.btnMenuCadastroFuncionarios, Me.btnMenuCadastroGrupoSubgrupo, Me.cboMenuCadastroLojas, Me.btnMenuCadastroLojaCadastrar, Me.btnMenuCadastroLojaPontosFranquia, Me.btnMenuCadastroLojaLancamentoPontosFranquia, Me.btnMenuCadastroLojaArea, Me.btnMenuCadastroLojaModelo, Me.cboMenuCadastroLojaMix, Me.btnMenuCadastroLojaMixModel, Me.btnMenuCadastroLojaMixLoja, Me.btnMenuCadastroMotivosCancelamento, Me.btnMenuCadastroObservacoes, Me.btnMenuCadastroPlanoContas, Me.btnMenuCadastroProdutos, Me.btnMenuCadastroAdicional, Me.btnMenuOrdenacaoProdutos, Me.btnMenuCadastroRegiao, Me.btnMenuCadastroRuas, Me.btnMenuCadastroTerminais_Estoque, Me.btnMenuCadastroTickets, Me.btnMenuCadastroUnidades, Me.btnMenuCadastroTipoNotaCFOP, Me.btnMenuSeletorVendas, Me.btnMenuVisualizaCupons, Me.btnMenuMapa, Me.btnMenuMapaEntregas, Me.btnMenuVisualizaProdutosVendidos, Me.btnMenuVisualizaCaixas, Me.btnMenuVisualizaResumo, Me.btnOrcamento, Me.btnMenuPedido, Me.btnMenuFaturarPedido, Me.btnMenuRetornoConsignacao, Me.btnControleIdentificadores, Me.btnMenuRelatoriosDescritivos, Me.btnMenuRelatoriosCalendarioAniversarios, Me.btnMenuGraficos_Geral, Me.btnMenuRelatoriosMalaDireta, Me.btnMenuMeusRelatoriosGerador, Me.btnMenuMeusRelatoriosEP, Me.btnMenuCalendarioContas, Me.btnMenuCalendarioRecebimentos, Me.btnMenuConciliacaoCaixa, Me.btnMenuLivroCaixa, Me.btnMenuProdutoCotacaoCompras, Me.btnMenuProdutoCotacaoComprasSimples, Me.btnMenuProdutoEntradaMercadoria, Me.btnMenuProdutoProducao, Me.btnMenuProdutoInventario, Me.btnMenuProdutoAlmoxarifado, Me.btnMenuProdutoTransferenciaEstoques, Me.btnMenuProdutoTransferenciaEstoqueLojas, Me.btnMenuProdutoEtiquetasCodigoBarras, Me.btnMenuMelneLix, Me.cboMenuConfiguracoes, Me.btnMenuConfiguracoes_Geral, Me.btnMenuConfiguracoes_Lojas, Me.cboMenuReceberArquivos, Me.btnMenuReceberImportarCaixas, Me.btnMenuReceberImportarTabelaPreco, Me.btnMenuReceberImportarClientes, Me.btnMenuReceberFuncionario, Me.cboMenuEnviarArquivos, Me.btnMenuEnviarCadastroProdutos, Me.btnMenuEnviarCadastroClientes, Me.btnMenuEnviarCadastroFuncionario, Me.btnMenuEnviarDigitot, Me.btnMenuEnviarMicrosiga, Me.btnMenuLiberar_Mesa_Cartao, Me.btnMenuLicencas, Me.cboMenuVendasOnLine, Me.btnMenuVendasOnLineBalcao, Me.btnMenuVendasOnLineMesa, Me.btnMenuVendasOnLineCartao, Me.btnMenuBackupRapido, Me.btnMenuManutencaoReenvioXML, Me.btnMenuTrocaOperador, Me.btnMenuSobre, Me.cboProdutos, Me.btnMenuCadastroCombo, Me.BarSubItem1, Me.btnConsultaCancelaNFe, Me.btnMenuCadastroContadores, Me.cboMenuCadastroProdutos, Me.btnMenuIdentificadores, Me.btnMenuCadastroTipoNota, Me.btnCadastroFidelidadeWeb, Me.btnMenuDebitoAutomatico, Me.btnAtualizaLeiOlhoNoImposto, Me.btnMenuCadastroIntegracaoPedidosOnline})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 150
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.White
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 0
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboCadastros, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cboVendas), New DevExpress.XtraBars.LinkPersistInfo(Me.cboRelatorios), New DevExpress.XtraBars.LinkPersistInfo(Me.cboFinanceiro), New DevExpress.XtraBars.LinkPersistInfo(Me.cboProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboManutencao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboCadastros
        '
        Me.cboCadastros.Caption = "&Cadastros"
        Me.cboCadastros.Id = 0
        Me.cboCadastros.ImageIndex = 2
        Me.cboCadastros.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboCadastros.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboCadastros.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboCadastros.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboCadastros.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboCadastros.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboCadastros.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboCadastros.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboCadastros.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboCadastros.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboCadastros.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboCadastros.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboCadastros.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboCadastros.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboCadastros.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboCadastros.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboCadastros.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCadastros.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCadastros.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboCadastros.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboCadastros.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboCadastros.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboCadastros.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboCadastros.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboCadastros.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboCadastros.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboCadastros.LargeImageIndex = 0
        Me.cboCadastros.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroBairros), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroCartoesCredito), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroCFOP), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroContasPagar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroContasFinanceiras), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroContadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroCST), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroMapaResumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroDescontos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroFornecedores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroFuncionarios), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroIntegracaoPedidosOnline), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuCadastroLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroMotivosCancelamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroObservacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroPlanoContas), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroRegiao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroRuas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroTerminais_Estoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroTickets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroTipoNota), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroTipoNotaCFOP)})
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboCadastros.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboCadastros.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboCadastros.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboCadastros.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboCadastros.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboCadastros.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboCadastros.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboCadastros.Name = "cboCadastros"
        Me.cboCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroBairros
        '
        Me.btnMenuCadastroBairros.Caption = "Bairros"
        Me.btnMenuCadastroBairros.Id = 22
        Me.btnMenuCadastroBairros.Name = "btnMenuCadastroBairros"
        '
        'btnMenuCadastroCartoesCredito
        '
        Me.btnMenuCadastroCartoesCredito.Caption = "Cartões de Crédito"
        Me.btnMenuCadastroCartoesCredito.Id = 36
        Me.btnMenuCadastroCartoesCredito.Name = "btnMenuCadastroCartoesCredito"
        '
        'btnMenuCadastroCFOP
        '
        Me.btnMenuCadastroCFOP.Caption = "CFOP"
        Me.btnMenuCadastroCFOP.Id = 37
        Me.btnMenuCadastroCFOP.Name = "btnMenuCadastroCFOP"
        '
        'btnMenuCadastroClientes
        '
        Me.btnMenuCadastroClientes.Caption = "Clientes"
        Me.btnMenuCadastroClientes.Id = 38
        Me.btnMenuCadastroClientes.ImageIndex = 1
        Me.btnMenuCadastroClientes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuCadastroClientes.Name = "btnMenuCadastroClientes"
        '
        'btnMenuCadastroContasPagar
        '
        Me.btnMenuCadastroContasPagar.Caption = "Contas a Pagar"
        Me.btnMenuCadastroContasPagar.Id = 40
        Me.btnMenuCadastroContasPagar.ImageIndex = 9
        Me.btnMenuCadastroContasPagar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.btnMenuCadastroContasPagar.Name = "btnMenuCadastroContasPagar"
        '
        'btnMenuCadastroContasFinanceiras
        '
        Me.btnMenuCadastroContasFinanceiras.Caption = "Contas Financeiras"
        Me.btnMenuCadastroContasFinanceiras.Id = 41
        Me.btnMenuCadastroContasFinanceiras.Name = "btnMenuCadastroContasFinanceiras"
        '
        'btnMenuCadastroContadores
        '
        Me.btnMenuCadastroContadores.Caption = "Contabilistas"
        Me.btnMenuCadastroContadores.Id = 142
        Me.btnMenuCadastroContadores.Name = "btnMenuCadastroContadores"
        '
        'btnMenuCadastroCST
        '
        Me.btnMenuCadastroCST.Caption = "CST / CSOSN"
        Me.btnMenuCadastroCST.Id = 42
        Me.btnMenuCadastroCST.Name = "btnMenuCadastroCST"
        '
        'btnMenuCadastroMapaResumo
        '
        Me.btnMenuCadastroMapaResumo.Caption = "Dados de Redução Z"
        Me.btnMenuCadastroMapaResumo.Id = 43
        Me.btnMenuCadastroMapaResumo.Name = "btnMenuCadastroMapaResumo"
        '
        'btnMenuCadastroDescontos
        '
        Me.btnMenuCadastroDescontos.Caption = "Descontos"
        Me.btnMenuCadastroDescontos.Id = 44
        Me.btnMenuCadastroDescontos.Name = "btnMenuCadastroDescontos"
        '
        'btnMenuCadastroEstoque
        '
        Me.btnMenuCadastroEstoque.Caption = "Estoque Auxiliar"
        Me.btnMenuCadastroEstoque.Id = 45
        Me.btnMenuCadastroEstoque.Name = "btnMenuCadastroEstoque"
        '
        'btnMenuCadastroFornecedores
        '
        Me.btnMenuCadastroFornecedores.Caption = "Fornecedores"
        Me.btnMenuCadastroFornecedores.Id = 46
        Me.btnMenuCadastroFornecedores.Name = "btnMenuCadastroFornecedores"
        '
        'btnMenuCadastroFuncionarios
        '
        Me.btnMenuCadastroFuncionarios.Caption = "Funcionários"
        Me.btnMenuCadastroFuncionarios.Id = 47
        Me.btnMenuCadastroFuncionarios.ImageIndex = 10
        Me.btnMenuCadastroFuncionarios.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.btnMenuCadastroFuncionarios.Name = "btnMenuCadastroFuncionarios"
        '
        'btnMenuCadastroIntegracaoPedidosOnline
        '
        Me.btnMenuCadastroIntegracaoPedidosOnline.Caption = "Integração Pedidos Online"
        Me.btnMenuCadastroIntegracaoPedidosOnline.Id = 149
        Me.btnMenuCadastroIntegracaoPedidosOnline.Name = "btnMenuCadastroIntegracaoPedidosOnline"
        '
        'cboMenuCadastroLojas
        '
        Me.cboMenuCadastroLojas.Caption = "Lojas"
        Me.cboMenuCadastroLojas.Id = 50
        Me.cboMenuCadastroLojas.ImageIndex = 12
        Me.cboMenuCadastroLojas.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaCadastrar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaPontosFranquia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaLancamentoPontosFranquia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaArea), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaModelo), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuCadastroLojaMix)})
        Me.cboMenuCadastroLojas.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuCadastroLojas.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuCadastroLojas.Name = "cboMenuCadastroLojas"
        Me.cboMenuCadastroLojas.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCadastroLojaCadastrar
        '
        Me.btnMenuCadastroLojaCadastrar.Caption = "Lojas"
        Me.btnMenuCadastroLojaCadastrar.Id = 51
        Me.btnMenuCadastroLojaCadastrar.Name = "btnMenuCadastroLojaCadastrar"
        '
        'btnMenuCadastroLojaPontosFranquia
        '
        Me.btnMenuCadastroLojaPontosFranquia.Caption = "Pontos Franquia"
        Me.btnMenuCadastroLojaPontosFranquia.Id = 52
        Me.btnMenuCadastroLojaPontosFranquia.Name = "btnMenuCadastroLojaPontosFranquia"
        '
        'btnMenuCadastroLojaLancamentoPontosFranquia
        '
        Me.btnMenuCadastroLojaLancamentoPontosFranquia.Caption = "Lançamento de Pontos de Franquia"
        Me.btnMenuCadastroLojaLancamentoPontosFranquia.Id = 53
        Me.btnMenuCadastroLojaLancamentoPontosFranquia.Name = "btnMenuCadastroLojaLancamentoPontosFranquia"
        '
        'btnMenuCadastroLojaArea
        '
        Me.btnMenuCadastroLojaArea.Caption = "Áreas"
        Me.btnMenuCadastroLojaArea.Id = 54
        Me.btnMenuCadastroLojaArea.Name = "btnMenuCadastroLojaArea"
        '
        'btnMenuCadastroLojaModelo
        '
        Me.btnMenuCadastroLojaModelo.Caption = "Modelos"
        Me.btnMenuCadastroLojaModelo.Id = 55
        Me.btnMenuCadastroLojaModelo.Name = "btnMenuCadastroLojaModelo"
        '
        'cboMenuCadastroLojaMix
        '
        Me.cboMenuCadastroLojaMix.Caption = "Mix"
        Me.cboMenuCadastroLojaMix.Id = 56
        Me.cboMenuCadastroLojaMix.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaMixModel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroLojaMixLoja)})
        Me.cboMenuCadastroLojaMix.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuCadastroLojaMix.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuCadastroLojaMix.Name = "cboMenuCadastroLojaMix"
        '
        'btnMenuCadastroLojaMixModel
        '
        Me.btnMenuCadastroLojaMixModel.Caption = "Modelos"
        Me.btnMenuCadastroLojaMixModel.Id = 57
        Me.btnMenuCadastroLojaMixModel.Name = "btnMenuCadastroLojaMixModel"
        '
        'btnMenuCadastroLojaMixLoja
        '
        Me.btnMenuCadastroLojaMixLoja.Caption = "Lojas"
        Me.btnMenuCadastroLojaMixLoja.Id = 58
        Me.btnMenuCadastroLojaMixLoja.Name = "btnMenuCadastroLojaMixLoja"
        '
        'btnMenuCadastroMotivosCancelamento
        '
        Me.btnMenuCadastroMotivosCancelamento.Caption = "Motivos de Cancelamento"
        Me.btnMenuCadastroMotivosCancelamento.Id = 59
        Me.btnMenuCadastroMotivosCancelamento.Name = "btnMenuCadastroMotivosCancelamento"
        '
        'btnMenuCadastroObservacoes
        '
        Me.btnMenuCadastroObservacoes.Caption = "Observações de Pedido"
        Me.btnMenuCadastroObservacoes.Id = 60
        Me.btnMenuCadastroObservacoes.ImageIndex = 13
        Me.btnMenuCadastroObservacoes.Name = "btnMenuCadastroObservacoes"
        '
        'btnMenuCadastroPlanoContas
        '
        Me.btnMenuCadastroPlanoContas.Caption = "Plano de Contas"
        Me.btnMenuCadastroPlanoContas.Id = 61
        Me.btnMenuCadastroPlanoContas.Name = "btnMenuCadastroPlanoContas"
        '
        'cboMenuCadastroProdutos
        '
        Me.cboMenuCadastroProdutos.Caption = "Produtos"
        Me.cboMenuCadastroProdutos.Id = 143
        Me.cboMenuCadastroProdutos.ImageIndex = 6
        Me.cboMenuCadastroProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroCombo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroAdicional), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOrdenacaoProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroComposicoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroGrupoSubgrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroUnidades), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuIdentificadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroFidelidadeWeb)})
        Me.cboMenuCadastroProdutos.Name = "cboMenuCadastroProdutos"
        '
        'btnMenuCadastroProdutos
        '
        Me.btnMenuCadastroProdutos.Caption = "Produtos"
        Me.btnMenuCadastroProdutos.Id = 62
        Me.btnMenuCadastroProdutos.ImageIndex = 6
        Me.btnMenuCadastroProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.btnMenuCadastroProdutos.Name = "btnMenuCadastroProdutos"
        '
        'btnMenuCadastroCombo
        '
        Me.btnMenuCadastroCombo.Caption = "Combo"
        Me.btnMenuCadastroCombo.Id = 138
        Me.btnMenuCadastroCombo.Name = "btnMenuCadastroCombo"
        '
        'btnMenuCadastroAdicional
        '
        Me.btnMenuCadastroAdicional.Caption = "Produtos Especiais"
        Me.btnMenuCadastroAdicional.Id = 63
        Me.btnMenuCadastroAdicional.Name = "btnMenuCadastroAdicional"
        '
        'btnMenuOrdenacaoProdutos
        '
        Me.btnMenuOrdenacaoProdutos.Caption = "Ordenação de Produtos"
        Me.btnMenuOrdenacaoProdutos.Id = 64
        Me.btnMenuOrdenacaoProdutos.Name = "btnMenuOrdenacaoProdutos"
        '
        'btnMenuCadastroComposicoes
        '
        Me.btnMenuCadastroComposicoes.Caption = "Composições de Produtos"
        Me.btnMenuCadastroComposicoes.Id = 39
        Me.btnMenuCadastroComposicoes.Name = "btnMenuCadastroComposicoes"
        '
        'btnMenuCadastroGrupoSubgrupo
        '
        Me.btnMenuCadastroGrupoSubgrupo.Caption = "Grupos e Subgrupos"
        Me.btnMenuCadastroGrupoSubgrupo.Id = 48
        Me.btnMenuCadastroGrupoSubgrupo.ImageIndex = 11
        Me.btnMenuCadastroGrupoSubgrupo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys))
        Me.btnMenuCadastroGrupoSubgrupo.Name = "btnMenuCadastroGrupoSubgrupo"
        '
        'btnMenuCadastroUnidades
        '
        Me.btnMenuCadastroUnidades.Caption = "Unidades"
        Me.btnMenuCadastroUnidades.Id = 69
        Me.btnMenuCadastroUnidades.Name = "btnMenuCadastroUnidades"
        '
        'btnMenuIdentificadores
        '
        Me.btnMenuIdentificadores.Caption = "Identificadores"
        Me.btnMenuIdentificadores.Id = 144
        Me.btnMenuIdentificadores.Name = "btnMenuIdentificadores"
        '
        'btnCadastroFidelidadeWeb
        '
        Me.btnCadastroFidelidadeWeb.Caption = "Fidelidade Web"
        Me.btnCadastroFidelidadeWeb.Id = 146
        Me.btnCadastroFidelidadeWeb.Name = "btnCadastroFidelidadeWeb"
        '
        'btnMenuCadastroRegiao
        '
        Me.btnMenuCadastroRegiao.Caption = "Região"
        Me.btnMenuCadastroRegiao.Id = 65
        Me.btnMenuCadastroRegiao.Name = "btnMenuCadastroRegiao"
        '
        'btnMenuCadastroRuas
        '
        Me.btnMenuCadastroRuas.Caption = "Ruas e CEP"
        Me.btnMenuCadastroRuas.Id = 66
        Me.btnMenuCadastroRuas.Name = "btnMenuCadastroRuas"
        '
        'btnMenuCadastroTerminais_Estoque
        '
        Me.btnMenuCadastroTerminais_Estoque.Caption = "Terminais x Estoque"
        Me.btnMenuCadastroTerminais_Estoque.Id = 67
        Me.btnMenuCadastroTerminais_Estoque.Name = "btnMenuCadastroTerminais_Estoque"
        '
        'btnMenuCadastroTickets
        '
        Me.btnMenuCadastroTickets.Caption = "Tickets"
        Me.btnMenuCadastroTickets.Id = 68
        Me.btnMenuCadastroTickets.Name = "btnMenuCadastroTickets"
        '
        'btnMenuCadastroTipoNota
        '
        Me.btnMenuCadastroTipoNota.Caption = "Tipo de Nota"
        Me.btnMenuCadastroTipoNota.Id = 145
        Me.btnMenuCadastroTipoNota.Name = "btnMenuCadastroTipoNota"
        '
        'btnMenuCadastroTipoNotaCFOP
        '
        Me.btnMenuCadastroTipoNotaCFOP.Caption = "Tipo de Nota - Configurações"
        Me.btnMenuCadastroTipoNotaCFOP.Id = 70
        Me.btnMenuCadastroTipoNotaCFOP.Name = "btnMenuCadastroTipoNotaCFOP"
        '
        'cboVendas
        '
        Me.cboVendas.Caption = "&Vendas"
        Me.cboVendas.Id = 30
        Me.cboVendas.ImageIndex = 3
        Me.cboVendas.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSeletorVendas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaCupons), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMapa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMapaEntregas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaProdutosVendidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaCaixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaResumo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOrcamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFaturarPedido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetornoConsignacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnControleIdentificadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConsultaCancelaNFe)})
        Me.cboVendas.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboVendas.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboVendas.Name = "cboVendas"
        Me.cboVendas.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuSeletorVendas
        '
        Me.btnMenuSeletorVendas.Caption = "Seletor de Vendas"
        Me.btnMenuSeletorVendas.Id = 71
        Me.btnMenuSeletorVendas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnMenuSeletorVendas.Name = "btnMenuSeletorVendas"
        '
        'btnMenuVisualizaCupons
        '
        Me.btnMenuVisualizaCupons.Caption = "Visualiza Cupons"
        Me.btnMenuVisualizaCupons.Id = 72
        Me.btnMenuVisualizaCupons.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnMenuVisualizaCupons.Name = "btnMenuVisualizaCupons"
        '
        'btnMenuMapa
        '
        Me.btnMenuMapa.Caption = "Mapa de Vendas"
        Me.btnMenuMapa.Id = 73
        Me.btnMenuMapa.Name = "btnMenuMapa"
        '
        'btnMenuMapaEntregas
        '
        Me.btnMenuMapaEntregas.Caption = "Mapa de Entregas"
        Me.btnMenuMapaEntregas.Id = 74
        Me.btnMenuMapaEntregas.Name = "btnMenuMapaEntregas"
        '
        'btnMenuVisualizaProdutosVendidos
        '
        Me.btnMenuVisualizaProdutosVendidos.Caption = "Visualiza Produtos Vendidos nos Caixas"
        Me.btnMenuVisualizaProdutosVendidos.Id = 75
        Me.btnMenuVisualizaProdutosVendidos.Name = "btnMenuVisualizaProdutosVendidos"
        '
        'btnMenuVisualizaCaixas
        '
        Me.btnMenuVisualizaCaixas.Caption = "Visualiza Recebimentos nos Caixas"
        Me.btnMenuVisualizaCaixas.Id = 76
        Me.btnMenuVisualizaCaixas.Name = "btnMenuVisualizaCaixas"
        '
        'btnMenuVisualizaResumo
        '
        Me.btnMenuVisualizaResumo.Caption = "Visualiza Resumo de Movimento nos Caixas"
        Me.btnMenuVisualizaResumo.Id = 77
        Me.btnMenuVisualizaResumo.Name = "btnMenuVisualizaResumo"
        '
        'btnOrcamento
        '
        Me.btnOrcamento.Caption = "Orçamento"
        Me.btnOrcamento.Id = 78
        Me.btnOrcamento.Name = "btnOrcamento"
        '
        'btnMenuPedido
        '
        Me.btnMenuPedido.Caption = "Pedido"
        Me.btnMenuPedido.Id = 79
        Me.btnMenuPedido.Name = "btnMenuPedido"
        '
        'btnMenuFaturarPedido
        '
        Me.btnMenuFaturarPedido.Caption = "Faturar Pedido"
        Me.btnMenuFaturarPedido.Id = 80
        Me.btnMenuFaturarPedido.Name = "btnMenuFaturarPedido"
        '
        'btnMenuRetornoConsignacao
        '
        Me.btnMenuRetornoConsignacao.Caption = "Retorno de Consignação"
        Me.btnMenuRetornoConsignacao.Id = 81
        Me.btnMenuRetornoConsignacao.Name = "btnMenuRetornoConsignacao"
        '
        'btnControleIdentificadores
        '
        Me.btnControleIdentificadores.Caption = "Controle de Identificadores"
        Me.btnControleIdentificadores.Id = 82
        Me.btnControleIdentificadores.Name = "btnControleIdentificadores"
        '
        'btnConsultaCancelaNFe
        '
        Me.btnConsultaCancelaNFe.Caption = "Consulta / Cancelamento de NF-e"
        Me.btnConsultaCancelaNFe.Id = 141
        Me.btnConsultaCancelaNFe.Name = "btnConsultaCancelaNFe"
        '
        'cboRelatorios
        '
        Me.cboRelatorios.Caption = "&Relatorios"
        Me.cboRelatorios.Id = 32
        Me.cboRelatorios.ImageIndex = 5
        Me.cboRelatorios.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRelatoriosDescritivos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRelatoriosCalendarioAniversarios), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGraficos_Geral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRelatoriosMalaDireta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMeusRelatoriosGerador), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMeusRelatoriosEP)})
        Me.cboRelatorios.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboRelatorios.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboRelatorios.Name = "cboRelatorios"
        Me.cboRelatorios.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuRelatoriosDescritivos
        '
        Me.btnMenuRelatoriosDescritivos.Caption = "Relatorios Descritivos"
        Me.btnMenuRelatoriosDescritivos.Id = 83
        Me.btnMenuRelatoriosDescritivos.ImageIndex = 14
        Me.btnMenuRelatoriosDescritivos.Name = "btnMenuRelatoriosDescritivos"
        '
        'btnMenuRelatoriosCalendarioAniversarios
        '
        Me.btnMenuRelatoriosCalendarioAniversarios.Caption = "Calendario de Aniversarios"
        Me.btnMenuRelatoriosCalendarioAniversarios.Id = 84
        Me.btnMenuRelatoriosCalendarioAniversarios.Name = "btnMenuRelatoriosCalendarioAniversarios"
        '
        'btnMenuGraficos_Geral
        '
        Me.btnMenuGraficos_Geral.Caption = "Graficos"
        Me.btnMenuGraficos_Geral.Id = 85
        Me.btnMenuGraficos_Geral.ImageIndex = 15
        Me.btnMenuGraficos_Geral.Name = "btnMenuGraficos_Geral"
        '
        'btnMenuRelatoriosMalaDireta
        '
        Me.btnMenuRelatoriosMalaDireta.Caption = "Mala Direta"
        Me.btnMenuRelatoriosMalaDireta.Id = 86
        Me.btnMenuRelatoriosMalaDireta.Name = "btnMenuRelatoriosMalaDireta"
        '
        'btnMenuMeusRelatoriosGerador
        '
        Me.btnMenuMeusRelatoriosGerador.Caption = "Meus Relatórios"
        Me.btnMenuMeusRelatoriosGerador.Id = 87
        Me.btnMenuMeusRelatoriosGerador.Name = "btnMenuMeusRelatoriosGerador"
        '
        'btnMenuMeusRelatoriosEP
        '
        Me.btnMenuMeusRelatoriosEP.Caption = "Entrega Programada"
        Me.btnMenuMeusRelatoriosEP.Id = 88
        Me.btnMenuMeusRelatoriosEP.Name = "btnMenuMeusRelatoriosEP"
        '
        'cboFinanceiro
        '
        Me.cboFinanceiro.Caption = "Financeir&o"
        Me.cboFinanceiro.Id = 33
        Me.cboFinanceiro.ImageIndex = 8
        Me.cboFinanceiro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCalendarioContas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCalendarioRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConciliacaoCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLivroCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDebitoAutomatico)})
        Me.cboFinanceiro.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboFinanceiro.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboFinanceiro.Name = "cboFinanceiro"
        Me.cboFinanceiro.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCalendarioContas
        '
        Me.btnMenuCalendarioContas.Caption = "Calendario de Contas a Pagar"
        Me.btnMenuCalendarioContas.Id = 91
        Me.btnMenuCalendarioContas.Name = "btnMenuCalendarioContas"
        '
        'btnMenuCalendarioRecebimentos
        '
        Me.btnMenuCalendarioRecebimentos.Caption = "Calendario de Recebimentos"
        Me.btnMenuCalendarioRecebimentos.Id = 92
        Me.btnMenuCalendarioRecebimentos.Name = "btnMenuCalendarioRecebimentos"
        '
        'btnMenuConciliacaoCaixa
        '
        Me.btnMenuConciliacaoCaixa.Caption = "Conciliação de Caixa"
        Me.btnMenuConciliacaoCaixa.Id = 93
        Me.btnMenuConciliacaoCaixa.Name = "btnMenuConciliacaoCaixa"
        '
        'btnMenuLivroCaixa
        '
        Me.btnMenuLivroCaixa.Caption = "Livro Caixa"
        Me.btnMenuLivroCaixa.Id = 94
        Me.btnMenuLivroCaixa.Name = "btnMenuLivroCaixa"
        '
        'btnMenuDebitoAutomatico
        '
        Me.btnMenuDebitoAutomatico.Caption = "Débito Automático"
        Me.btnMenuDebitoAutomatico.Id = 147
        Me.btnMenuDebitoAutomatico.Name = "btnMenuDebitoAutomatico"
        '
        'cboProdutos
        '
        Me.cboProdutos.Caption = "Produ&tos"
        Me.cboProdutos.Id = 136
        Me.cboProdutos.ImageIndex = 6
        Me.cboProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoCotacaoCompras), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoCotacaoComprasSimples), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoEntradaMercadoria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoProducao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoInventario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoAlmoxarifado), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoTransferenciaEstoques), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoTransferenciaEstoqueLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuProdutoEtiquetasCodigoBarras)})
        Me.cboProdutos.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboProdutos.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboProdutos.Name = "cboProdutos"
        Me.cboProdutos.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuProdutoCotacaoCompras
        '
        Me.btnMenuProdutoCotacaoCompras.Caption = "Cotação e Pedidos de Compra"
        Me.btnMenuProdutoCotacaoCompras.Id = 95
        Me.btnMenuProdutoCotacaoCompras.Name = "btnMenuProdutoCotacaoCompras"
        '
        'btnMenuProdutoCotacaoComprasSimples
        '
        Me.btnMenuProdutoCotacaoComprasSimples.Caption = "Pedidos de Compra Simples"
        Me.btnMenuProdutoCotacaoComprasSimples.Id = 96
        Me.btnMenuProdutoCotacaoComprasSimples.Name = "btnMenuProdutoCotacaoComprasSimples"
        '
        'btnMenuProdutoEntradaMercadoria
        '
        Me.btnMenuProdutoEntradaMercadoria.AccessibleDescription = ""
        Me.btnMenuProdutoEntradaMercadoria.Caption = "Entrada de Mercadoria"
        Me.btnMenuProdutoEntradaMercadoria.Id = 97
        Me.btnMenuProdutoEntradaMercadoria.Name = "btnMenuProdutoEntradaMercadoria"
        '
        'btnMenuProdutoProducao
        '
        Me.btnMenuProdutoProducao.Caption = "Produção"
        Me.btnMenuProdutoProducao.Id = 98
        Me.btnMenuProdutoProducao.Name = "btnMenuProdutoProducao"
        '
        'btnMenuProdutoInventario
        '
        Me.btnMenuProdutoInventario.Caption = "Inventário"
        Me.btnMenuProdutoInventario.Id = 99
        Me.btnMenuProdutoInventario.Name = "btnMenuProdutoInventario"
        '
        'btnMenuProdutoAlmoxarifado
        '
        Me.btnMenuProdutoAlmoxarifado.Caption = "Almoxarifado"
        Me.btnMenuProdutoAlmoxarifado.Id = 100
        Me.btnMenuProdutoAlmoxarifado.Name = "btnMenuProdutoAlmoxarifado"
        '
        'btnMenuProdutoTransferenciaEstoques
        '
        Me.btnMenuProdutoTransferenciaEstoques.Caption = "Transferencia entre Estoques"
        Me.btnMenuProdutoTransferenciaEstoques.Id = 101
        Me.btnMenuProdutoTransferenciaEstoques.Name = "btnMenuProdutoTransferenciaEstoques"
        '
        'btnMenuProdutoTransferenciaEstoqueLojas
        '
        Me.btnMenuProdutoTransferenciaEstoqueLojas.Caption = "Transferencia de Estoque entre Lojas"
        Me.btnMenuProdutoTransferenciaEstoqueLojas.Id = 102
        Me.btnMenuProdutoTransferenciaEstoqueLojas.Name = "btnMenuProdutoTransferenciaEstoqueLojas"
        '
        'btnMenuProdutoEtiquetasCodigoBarras
        '
        Me.btnMenuProdutoEtiquetasCodigoBarras.Caption = "Etiquetas de Codigo Barras"
        Me.btnMenuProdutoEtiquetasCodigoBarras.Id = 103
        Me.btnMenuProdutoEtiquetasCodigoBarras.Name = "btnMenuProdutoEtiquetasCodigoBarras"
        '
        'cboManutencao
        '
        Me.cboManutencao.Caption = "&Manutenção"
        Me.cboManutencao.Id = 35
        Me.cboManutencao.ImageIndex = 7
        Me.cboManutencao.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMelneLix), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuConfiguracoes), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuReceberArquivos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuEnviarArquivos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLiberar_Mesa_Cartao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLicencas), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuVendasOnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBackupRapido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAtualizaLeiOlhoNoImposto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoReenvioXML), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTrocaOperador), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSobre)})
        Me.cboManutencao.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboManutencao.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboManutencao.Name = "cboManutencao"
        Me.cboManutencao.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuMelneLix
        '
        Me.btnMenuMelneLix.Caption = "Pririro Conecta"
        Me.btnMenuMelneLix.Id = 104
        Me.btnMenuMelneLix.Name = "btnMenuMelneLix"
        Me.btnMenuMelneLix.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'cboMenuConfiguracoes
        '
        Me.cboMenuConfiguracoes.Caption = "Configurações"
        Me.cboMenuConfiguracoes.Id = 108
        Me.cboMenuConfiguracoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracoes_Geral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracoes_Lojas)})
        Me.cboMenuConfiguracoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuConfiguracoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuConfiguracoes.Name = "cboMenuConfiguracoes"
        '
        'btnMenuConfiguracoes_Geral
        '
        Me.btnMenuConfiguracoes_Geral.Caption = "Geral"
        Me.btnMenuConfiguracoes_Geral.Id = 109
        Me.btnMenuConfiguracoes_Geral.Name = "btnMenuConfiguracoes_Geral"
        Me.btnMenuConfiguracoes_Geral.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuConfiguracoes_Lojas
        '
        Me.btnMenuConfiguracoes_Lojas.Caption = "Lojas"
        Me.btnMenuConfiguracoes_Lojas.Id = 110
        Me.btnMenuConfiguracoes_Lojas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys))
        Me.btnMenuConfiguracoes_Lojas.Name = "btnMenuConfiguracoes_Lojas"
        '
        'cboMenuReceberArquivos
        '
        Me.cboMenuReceberArquivos.Caption = "Importação"
        Me.cboMenuReceberArquivos.Id = 112
        Me.cboMenuReceberArquivos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReceberImportarCaixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReceberImportarTabelaPreco), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReceberImportarClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReceberFuncionario)})
        Me.cboMenuReceberArquivos.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuReceberArquivos.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuReceberArquivos.Name = "cboMenuReceberArquivos"
        '
        'btnMenuReceberImportarCaixas
        '
        Me.btnMenuReceberImportarCaixas.Caption = "Fechamentos de Caixa"
        Me.btnMenuReceberImportarCaixas.Id = 113
        Me.btnMenuReceberImportarCaixas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.btnMenuReceberImportarCaixas.Name = "btnMenuReceberImportarCaixas"
        '
        'btnMenuReceberImportarTabelaPreco
        '
        Me.btnMenuReceberImportarTabelaPreco.Caption = "Cadastro de Produtos e Composições"
        Me.btnMenuReceberImportarTabelaPreco.Id = 114
        Me.btnMenuReceberImportarTabelaPreco.Name = "btnMenuReceberImportarTabelaPreco"
        '
        'btnMenuReceberImportarClientes
        '
        Me.btnMenuReceberImportarClientes.Caption = "Cadastro de Clientes"
        Me.btnMenuReceberImportarClientes.Id = 115
        Me.btnMenuReceberImportarClientes.Name = "btnMenuReceberImportarClientes"
        '
        'btnMenuReceberFuncionario
        '
        Me.btnMenuReceberFuncionario.Caption = "Cadastro de Funcionarios"
        Me.btnMenuReceberFuncionario.Id = 116
        Me.btnMenuReceberFuncionario.Name = "btnMenuReceberFuncionario"
        '
        'cboMenuEnviarArquivos
        '
        Me.cboMenuEnviarArquivos.Caption = "Exportação"
        Me.cboMenuEnviarArquivos.Id = 117
        Me.cboMenuEnviarArquivos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarCadastroProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarCadastroClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarCadastroFuncionario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarDigitot), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarMicrosiga)})
        Me.cboMenuEnviarArquivos.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuEnviarArquivos.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuEnviarArquivos.Name = "cboMenuEnviarArquivos"
        '
        'btnMenuEnviarCadastroProdutos
        '
        Me.btnMenuEnviarCadastroProdutos.Caption = "Cadastro de Produtos e Composições"
        Me.btnMenuEnviarCadastroProdutos.Id = 118
        Me.btnMenuEnviarCadastroProdutos.ImageIndex = 16
        Me.btnMenuEnviarCadastroProdutos.Name = "btnMenuEnviarCadastroProdutos"
        '
        'btnMenuEnviarCadastroClientes
        '
        Me.btnMenuEnviarCadastroClientes.Caption = "Cadastro de Clientes"
        Me.btnMenuEnviarCadastroClientes.Id = 119
        Me.btnMenuEnviarCadastroClientes.Name = "btnMenuEnviarCadastroClientes"
        '
        'btnMenuEnviarCadastroFuncionario
        '
        Me.btnMenuEnviarCadastroFuncionario.Caption = "Cadastro de Funcionarios"
        Me.btnMenuEnviarCadastroFuncionario.Id = 120
        Me.btnMenuEnviarCadastroFuncionario.Name = "btnMenuEnviarCadastroFuncionario"
        '
        'btnMenuEnviarDigitot
        '
        Me.btnMenuEnviarDigitot.Caption = "Digitot"
        Me.btnMenuEnviarDigitot.Id = 124
        Me.btnMenuEnviarDigitot.Name = "btnMenuEnviarDigitot"
        '
        'btnMenuEnviarMicrosiga
        '
        Me.btnMenuEnviarMicrosiga.Caption = "Microsiga"
        Me.btnMenuEnviarMicrosiga.Id = 125
        Me.btnMenuEnviarMicrosiga.Name = "btnMenuEnviarMicrosiga"
        '
        'btnMenuLiberar_Mesa_Cartao
        '
        Me.btnMenuLiberar_Mesa_Cartao.Caption = "Liberar Mesa e Cartao Travado"
        Me.btnMenuLiberar_Mesa_Cartao.Id = 126
        Me.btnMenuLiberar_Mesa_Cartao.Name = "btnMenuLiberar_Mesa_Cartao"
        '
        'btnMenuLicencas
        '
        Me.btnMenuLicencas.Caption = "Licenças"
        Me.btnMenuLicencas.Id = 127
        Me.btnMenuLicencas.Name = "btnMenuLicencas"
        '
        'cboMenuVendasOnLine
        '
        Me.cboMenuVendasOnLine.Caption = "Vendas On Line"
        Me.cboMenuVendasOnLine.Id = 128
        Me.cboMenuVendasOnLine.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVendasOnLineBalcao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVendasOnLineMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVendasOnLineCartao)})
        Me.cboMenuVendasOnLine.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuVendasOnLine.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuVendasOnLine.Name = "cboMenuVendasOnLine"
        '
        'btnMenuVendasOnLineBalcao
        '
        Me.btnMenuVendasOnLineBalcao.Caption = "Balcão"
        Me.btnMenuVendasOnLineBalcao.Id = 129
        Me.btnMenuVendasOnLineBalcao.Name = "btnMenuVendasOnLineBalcao"
        '
        'btnMenuVendasOnLineMesa
        '
        Me.btnMenuVendasOnLineMesa.Caption = "Mesa"
        Me.btnMenuVendasOnLineMesa.Id = 130
        Me.btnMenuVendasOnLineMesa.Name = "btnMenuVendasOnLineMesa"
        '
        'btnMenuVendasOnLineCartao
        '
        Me.btnMenuVendasOnLineCartao.Caption = "Cartão"
        Me.btnMenuVendasOnLineCartao.Id = 131
        Me.btnMenuVendasOnLineCartao.Name = "btnMenuVendasOnLineCartao"
        '
        'btnMenuBackupRapido
        '
        Me.btnMenuBackupRapido.Caption = "Backup"
        Me.btnMenuBackupRapido.Id = 132
        Me.btnMenuBackupRapido.Name = "btnMenuBackupRapido"
        '
        'btnAtualizaLeiOlhoNoImposto
        '
        Me.btnAtualizaLeiOlhoNoImposto.Caption = "Atualizar Lei De Olho No Imposto"
        Me.btnAtualizaLeiOlhoNoImposto.Id = 148
        Me.btnAtualizaLeiOlhoNoImposto.Name = "btnAtualizaLeiOlhoNoImposto"
        '
        'btnMenuManutencaoReenvioXML
        '
        Me.btnMenuManutencaoReenvioXML.Caption = "Reenvio de Arquivo XML"
        Me.btnMenuManutencaoReenvioXML.Id = 133
        Me.btnMenuManutencaoReenvioXML.Name = "btnMenuManutencaoReenvioXML"
        '
        'btnMenuTrocaOperador
        '
        Me.btnMenuTrocaOperador.Caption = "Trocar Operador"
        Me.btnMenuTrocaOperador.Id = 134
        Me.btnMenuTrocaOperador.Name = "btnMenuTrocaOperador"
        '
        'btnMenuSobre
        '
        Me.btnMenuSobre.Caption = "Sobre"
        Me.btnMenuSobre.Id = 135
        Me.btnMenuSobre.Name = "btnMenuSobre"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(796, 35)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 566)
        Me.barDockControlBottom.Size = New System.Drawing.Size(796, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 35)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(796, 35)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "teste"
        Me.BarSubItem1.Id = 139
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'FRM_Abertura_Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(796, 566)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.lblBarraLojaEscolhida)
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.cbLoja)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnTeste)
        Me.Controls.Add(Me.pbxLogoPririro)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Abertura_Principal"
        Me.Text = "Pririro MisterChef"
        CType(Me.pbxLogoPririro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
