Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Abertura_Principal))
        Me.PbMenuRelatorios = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuRelatoriosDescritivos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRelatoriosCalendarioAniversarios = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGraficos_Geral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRelatoriosMalaDireta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtVendas = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuSeletorVendas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaCupons = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMapa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMapaEntregas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaProdutosVendidos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaCaixas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVisualizaResumo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroBairros = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroCartoesCredito = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroCFOP = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroClientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroComposicoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroContasPagar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroContasFinanceiras = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroCST = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroMapaResumo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroDescontos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroFornecedores = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroFuncionarios = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroGrupoSubgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroLojaCadastrar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroLojaPontosFranquia = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroLojaLancamentoPontosFranquia = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroMotivosCancelamento = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroObservacoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroPlanoContas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwbMenuCadastroAdicional = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOrdenacaoProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroRuas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroTerminais_Estoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroTickets = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Barra_Menu = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.btnTeste = New System.Windows.Forms.Button
        Me.pbxLogoSelleRio = New System.Windows.Forms.PictureBox
        Me.PwBtManutencao = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuConfiguracoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracoes_Geral = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracoes_Impressoras = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConfiguracoes_Lojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReceberArquivos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReceberImportarCaixas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReceberImportarTabelaPreco = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReceberImportarClientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuReceberFuncionario = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarArquivos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroProdutos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroClientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroFuncionario = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroFilizola = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroToledo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarCadastroUrano = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarDigitot = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarMicrosiga = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLiberar_Mesa_Cartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLicencas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVendasOnLine = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVendasOnLineBalcao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVendasOnLineMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuVendasOnLineCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuBackupRapido = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuManutencaoReenvioXML = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTrocaOperador = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSobre = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFinanceiro = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCalendarioContas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCalendarioRecebimentos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConciliacaoCaixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLivroCaixa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbBarraNomeProprietario = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PbMenuProdutos = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuProdutoCotacaoCompras = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoEntradaMercadoria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoProducao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoInventario = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoAlmoxarifado = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoTransferenciaEstoques = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoTransferenciaEstoqueLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProdutoEtiquetasCodigoBarras = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraLojaEscolhida = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.pbxLogoBematech = New System.Windows.Forms.PictureBox
        Me.PwBtFiscal = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroUnidades = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.SuspendLayout()
        '
        'PbMenuRelatorios
        '
        Me.PbMenuRelatorios.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbMenuRelatorios.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuRelatorios.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuRelatorios.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuRelatorios.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuRelatorios.DisabledGradient = True
        Me.PbMenuRelatorios.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuRelatorios.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuRelatorios.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuRelatorios.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuRelatorios.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuRelatorios.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.DownGradient = True
        Me.PbMenuRelatorios.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuRelatorios.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuRelatorios.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbMenuRelatorios.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbMenuRelatorios.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuRelatorios.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.Gradient = True
        Me.PbMenuRelatorios.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuRelatorios.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuRelatorios.Image = CType(resources.GetObject("PbMenuRelatorios.Image"), System.Drawing.Image)
        Me.PbMenuRelatorios.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuRelatorios.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbMenuRelatorios.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbMenuRelatorios.ImageMargins = "4;3;5;5"
        Me.PbMenuRelatorios.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuRelatorios.Location = New System.Drawing.Point(296, 0)
        Me.PbMenuRelatorios.Menu = True
        Me.PbMenuRelatorios.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbMenuRelatorios.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuRelatoriosDescritivos, Me.PbMenuRelatoriosCalendarioAniversarios, Me.PbMenuGraficos_Geral, Me.PbMenuRelatoriosMalaDireta})
        Me.PbMenuRelatorios.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuRelatorios.MenuSidebar = True
        Me.PbMenuRelatorios.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuRelatorios.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuRelatorios.MouseInGradient = True
        Me.PbMenuRelatorios.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuRelatorios.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuRelatorios.Name = "PbMenuRelatorios"
        Me.PbMenuRelatorios.ShowDefaultBorder = False
        Me.PbMenuRelatorios.Size = New System.Drawing.Size(104, 32)
        Me.PbMenuRelatorios.TabIndex = 3
        Me.PbMenuRelatorios.Text = "&Relatorios"
        Me.PbMenuRelatorios.TextMargins = "0;0;-15;0"
        Me.PbMenuRelatorios.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuRelatoriosDescritivos
        '
        Me.PbMenuRelatoriosDescritivos.Index = 0
        Me.PbMenuRelatoriosDescritivos.SidebarImage = CType(resources.GetObject("PbMenuRelatoriosDescritivos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuRelatoriosDescritivos.Text = "Relatorios Descritivos"
        '
        'PbMenuRelatoriosCalendarioAniversarios
        '
        Me.PbMenuRelatoriosCalendarioAniversarios.Index = 1
        Me.PbMenuRelatoriosCalendarioAniversarios.Text = "Calendario de Aniversarios"
        '
        'PbMenuGraficos_Geral
        '
        Me.PbMenuGraficos_Geral.Index = 2
        Me.PbMenuGraficos_Geral.SidebarImage = CType(resources.GetObject("PbMenuGraficos_Geral.SidebarImage"), System.Drawing.Image)
        Me.PbMenuGraficos_Geral.Text = "Graficos"
        '
        'PbMenuRelatoriosMalaDireta
        '
        Me.PbMenuRelatoriosMalaDireta.Index = 3
        Me.PbMenuRelatoriosMalaDireta.Text = "Mala Direta"
        '
        'PwBtVendas
        '
        Me.PwBtVendas.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PwBtVendas.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtVendas.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwBtVendas.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtVendas.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtVendas.DisabledGradient = True
        Me.PwBtVendas.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtVendas.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtVendas.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtVendas.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtVendas.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtVendas.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtVendas.DownGradient = True
        Me.PwBtVendas.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwBtVendas.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwBtVendas.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PwBtVendas.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwBtVendas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtVendas.ForeColor = System.Drawing.Color.Navy
        Me.PwBtVendas.Gradient = True
        Me.PwBtVendas.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtVendas.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtVendas.Image = CType(resources.GetObject("PwBtVendas.Image"), System.Drawing.Image)
        Me.PwBtVendas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtVendas.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PwBtVendas.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PwBtVendas.ImageMargins = "2;2;5;5"
        Me.PwBtVendas.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtVendas.Location = New System.Drawing.Point(112, 0)
        Me.PwBtVendas.Menu = True
        Me.PwBtVendas.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PwBtVendas.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtVendas.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtVendas.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuSeletorVendas, Me.PbMenuVisualizaCupons, Me.PbMenuMapa, Me.PbMenuMapaEntregas, Me.PbMenuVisualizaProdutosVendidos, Me.PbMenuVisualizaCaixas, Me.PbMenuVisualizaResumo})
        Me.PwBtVendas.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtVendas.MenuSidebar = True
        Me.PwBtVendas.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtVendas.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtVendas.MouseInGradient = True
        Me.PwBtVendas.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PwBtVendas.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PwBtVendas.Name = "PwBtVendas"
        Me.PwBtVendas.ShowDefaultBorder = False
        Me.PwBtVendas.Size = New System.Drawing.Size(104, 32)
        Me.PwBtVendas.TabIndex = 1
        Me.PwBtVendas.Text = "&Vendas"
        Me.PwBtVendas.TextMargins = "0;0;-15;0"
        Me.PwBtVendas.TooltipText = "Seleciona um módulo de vendas"
        Me.PwBtVendas.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuSeletorVendas
        '
        Me.PbMenuSeletorVendas.Index = 0
        Me.PbMenuSeletorVendas.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.PbMenuSeletorVendas.Text = "Seletor de Vendas"
        '
        'PbMenuVisualizaCupons
        '
        Me.PbMenuVisualizaCupons.Index = 1
        Me.PbMenuVisualizaCupons.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuVisualizaCupons.Text = "Visualiza Cupons"
        '
        'PbMenuMapa
        '
        Me.PbMenuMapa.Index = 2
        Me.PbMenuMapa.Text = "Mapa de Vendas"
        '
        'PbMenuMapaEntregas
        '
        Me.PbMenuMapaEntregas.Index = 3
        Me.PbMenuMapaEntregas.Text = "Mapa de Entregas"
        '
        'PbMenuVisualizaProdutosVendidos
        '
        Me.PbMenuVisualizaProdutosVendidos.Index = 4
        Me.PbMenuVisualizaProdutosVendidos.Text = "Visualiza Produtos Vendidos nos Caixas"
        '
        'PbMenuVisualizaCaixas
        '
        Me.PbMenuVisualizaCaixas.Index = 5
        Me.PbMenuVisualizaCaixas.Text = "Visualiza Recebimentos nos Caixas"
        '
        'PbMenuVisualizaResumo
        '
        Me.PbMenuVisualizaResumo.Index = 6
        Me.PbMenuVisualizaResumo.Text = "Visualiza Resumo de Movimento nos Caixas"
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtCadastros.Location = New System.Drawing.Point(0, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PwBtCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroBairros, Me.PbMenuCadastroCartoesCredito, Me.PbMenuCadastroCFOP, Me.PbMenuCadastroClientes, Me.PbMenuCadastroComposicoes, Me.PbMenuCadastroContasPagar, Me.PbMenuCadastroContasFinanceiras, Me.PbMenuCadastroCST, Me.PbMenuCadastroMapaResumo, Me.PbMenuCadastroDescontos, Me.PbMenuCadastroEstoque, Me.PbMenuCadastroFornecedores, Me.PbMenuCadastroFuncionarios, Me.PbMenuCadastroGrupoSubgrupo, Me.PbMenuCadastroLojas, Me.PbMenuCadastroMotivosCancelamento, Me.PbMenuCadastroObservacoes, Me.PbMenuCadastroPlanoContas, Me.PbMenuCadastroProdutos, Me.PwbMenuCadastroAdicional, Me.PbMenuOrdenacaoProdutos, Me.PbMenuCadastroRuas, Me.PbMenuCadastroTerminais_Estoque, Me.PbMenuCadastroTickets, Me.PbMenuCadastroUnidades})
        Me.PwBtCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtCadastros.MenuSidebar = True
        Me.PwBtCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtCadastros.MouseInGradient = True
        Me.PwBtCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PwBtCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PwBtCadastros.Name = "PwBtCadastros"
        Me.PwBtCadastros.ShowDefaultBorder = False
        Me.PwBtCadastros.Size = New System.Drawing.Size(112, 32)
        Me.PwBtCadastros.TabIndex = 0
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuCadastroBairros
        '
        Me.PbMenuCadastroBairros.Index = 0
        Me.PbMenuCadastroBairros.Text = "Bairros"
        '
        'PbMenuCadastroCartoesCredito
        '
        Me.PbMenuCadastroCartoesCredito.Index = 1
        Me.PbMenuCadastroCartoesCredito.Text = "Cartões de Crédito"
        '
        'PbMenuCadastroCFOP
        '
        Me.PbMenuCadastroCFOP.Index = 2
        Me.PbMenuCadastroCFOP.Text = "CFOP"
        '
        'PbMenuCadastroClientes
        '
        Me.PbMenuCadastroClientes.Index = 3
        Me.PbMenuCadastroClientes.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.PbMenuCadastroClientes.SidebarImage = CType(resources.GetObject("PbMenuCadastroClientes.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroClientes.Text = "Clientes"
        '
        'PbMenuCadastroComposicoes
        '
        Me.PbMenuCadastroComposicoes.Index = 4
        Me.PbMenuCadastroComposicoes.Text = "Composições de Produtos"
        '
        'PbMenuCadastroContasPagar
        '
        Me.PbMenuCadastroContasPagar.Index = 5
        Me.PbMenuCadastroContasPagar.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.PbMenuCadastroContasPagar.SidebarImage = CType(resources.GetObject("PbMenuCadastroContasPagar.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroContasPagar.Text = "Contas a Pagar"
        '
        'PbMenuCadastroContasFinanceiras
        '
        Me.PbMenuCadastroContasFinanceiras.Index = 6
        Me.PbMenuCadastroContasFinanceiras.Text = "Contas Financeiras"
        '
        'PbMenuCadastroCST
        '
        Me.PbMenuCadastroCST.Index = 7
        Me.PbMenuCadastroCST.Text = "CST"
        '
        'PbMenuCadastroMapaResumo
        '
        Me.PbMenuCadastroMapaResumo.Index = 8
        Me.PbMenuCadastroMapaResumo.Text = "Dados de Redução Z"
        '
        'PbMenuCadastroDescontos
        '
        Me.PbMenuCadastroDescontos.Index = 9
        Me.PbMenuCadastroDescontos.Text = "Descontos"
        '
        'PbMenuCadastroEstoque
        '
        Me.PbMenuCadastroEstoque.Index = 10
        Me.PbMenuCadastroEstoque.Text = "Estoque Auxiliar"
        '
        'PbMenuCadastroFornecedores
        '
        Me.PbMenuCadastroFornecedores.Index = 11
        Me.PbMenuCadastroFornecedores.Text = "Fornecedores"
        '
        'PbMenuCadastroFuncionarios
        '
        Me.PbMenuCadastroFuncionarios.Index = 12
        Me.PbMenuCadastroFuncionarios.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.PbMenuCadastroFuncionarios.SidebarImage = CType(resources.GetObject("PbMenuCadastroFuncionarios.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroFuncionarios.Text = "Funcionários"
        '
        'PbMenuCadastroGrupoSubgrupo
        '
        Me.PbMenuCadastroGrupoSubgrupo.Index = 13
        Me.PbMenuCadastroGrupoSubgrupo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.PbMenuCadastroGrupoSubgrupo.SidebarImage = CType(resources.GetObject("PbMenuCadastroGrupoSubgrupo.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroGrupoSubgrupo.Text = "Grupos e Subgrupos"
        '
        'PbMenuCadastroLojas
        '
        Me.PbMenuCadastroLojas.Index = 14
        Me.PbMenuCadastroLojas.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroLojaCadastrar, Me.PbMenuCadastroLojaPontosFranquia, Me.PbMenuCadastroLojaLancamentoPontosFranquia})
        Me.PbMenuCadastroLojas.SidebarImage = CType(resources.GetObject("PbMenuCadastroLojas.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroLojas.Text = "Lojas"
        '
        'PbMenuCadastroLojaCadastrar
        '
        Me.PbMenuCadastroLojaCadastrar.Index = 0
        Me.PbMenuCadastroLojaCadastrar.Text = "Lojas"
        '
        'PbMenuCadastroLojaPontosFranquia
        '
        Me.PbMenuCadastroLojaPontosFranquia.Index = 1
        Me.PbMenuCadastroLojaPontosFranquia.Text = "Pontos de Franquia"
        '
        'PbMenuCadastroLojaLancamentoPontosFranquia
        '
        Me.PbMenuCadastroLojaLancamentoPontosFranquia.Index = 2
        Me.PbMenuCadastroLojaLancamentoPontosFranquia.Text = "Lançamento de Pontos de Franquia"
        '
        'PbMenuCadastroMotivosCancelamento
        '
        Me.PbMenuCadastroMotivosCancelamento.Index = 15
        Me.PbMenuCadastroMotivosCancelamento.Text = "Motivos de Cancelamento"
        '
        'PbMenuCadastroObservacoes
        '
        Me.PbMenuCadastroObservacoes.Index = 16
        Me.PbMenuCadastroObservacoes.SidebarImage = CType(resources.GetObject("PbMenuCadastroObservacoes.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroObservacoes.Text = "Observações de Pedido"
        '
        'PbMenuCadastroPlanoContas
        '
        Me.PbMenuCadastroPlanoContas.Index = 17
        Me.PbMenuCadastroPlanoContas.Text = "Plano de Contas"
        '
        'PbMenuCadastroProdutos
        '
        Me.PbMenuCadastroProdutos.Index = 18
        Me.PbMenuCadastroProdutos.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuCadastroProdutos.SidebarImage = CType(resources.GetObject("PbMenuCadastroProdutos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroProdutos.Text = "Produtos"
        '
        'PwbMenuCadastroAdicional
        '
        Me.PwbMenuCadastroAdicional.Index = 19
        Me.PwbMenuCadastroAdicional.Text = "Produtos Especiais"
        '
        'PbMenuOrdenacaoProdutos
        '
        Me.PbMenuOrdenacaoProdutos.Index = 20
        Me.PbMenuOrdenacaoProdutos.Text = "Ordenação de Produtos"
        '
        'PbMenuCadastroRuas
        '
        Me.PbMenuCadastroRuas.Index = 21
        Me.PbMenuCadastroRuas.Text = "Ruas e CEP"
        '
        'PbMenuCadastroTerminais_Estoque
        '
        Me.PbMenuCadastroTerminais_Estoque.Index = 22
        Me.PbMenuCadastroTerminais_Estoque.Text = "Terminais x Estoque"
        '
        'PbMenuCadastroTickets
        '
        Me.PbMenuCadastroTickets.Index = 23
        Me.PbMenuCadastroTickets.Text = "Tickets"
        '
        'Barra_Menu
        '
        Me.Barra_Menu.Active = False
        Me.Barra_Menu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Barra_Menu.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.Barra_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.Barra_Menu.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.Barra_Menu.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.Barra_Menu.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.Barra_Menu.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Barra_Menu.DisabledGradient = True
        Me.Barra_Menu.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.Barra_Menu.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.Barra_Menu.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.Barra_Menu.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.Barra_Menu.DownGradient = True
        Me.Barra_Menu.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.Barra_Menu.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.Barra_Menu.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.Barra_Menu.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.Barra_Menu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barra_Menu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Barra_Menu.Gradient = True
        Me.Barra_Menu.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.Barra_Menu.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.Barra_Menu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Barra_Menu.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.Barra_Menu.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.Barra_Menu.ImageMargins = "3;0;0;0"
        Me.Barra_Menu.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.Barra_Menu.Location = New System.Drawing.Point(712, 0)
        Me.Barra_Menu.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.Barra_Menu.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.Barra_Menu.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.Barra_Menu.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Barra_Menu.MouseInGradient = True
        Me.Barra_Menu.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.Barra_Menu.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.Barra_Menu.Name = "Barra_Menu"
        Me.Barra_Menu.ShowDefaultBorder = False
        Me.Barra_Menu.ShowMenuButtonTriangle = False
        Me.Barra_Menu.Size = New System.Drawing.Size(16, 32)
        Me.Barra_Menu.TabIndex = 77
        Me.Barra_Menu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Barra_Menu.TextMargins = "0;0;0;0"
        Me.Barra_Menu.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'PbMenuFim
        '
        Me.PbMenuFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(728, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 32)
        Me.PbMenuFim.TabIndex = 7
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'btnTeste
        '
        Me.btnTeste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTeste.Location = New System.Drawing.Point(688, 432)
        Me.btnTeste.Name = "btnTeste"
        Me.btnTeste.TabIndex = 84
        Me.btnTeste.Text = "Button1"
        Me.btnTeste.Visible = False
        '
        'pbxLogoSelleRio
        '
        Me.pbxLogoSelleRio.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbxLogoSelleRio.Image = CType(resources.GetObject("pbxLogoSelleRio.Image"), System.Drawing.Image)
        Me.pbxLogoSelleRio.Location = New System.Drawing.Point(72, 224)
        Me.pbxLogoSelleRio.Name = "pbxLogoSelleRio"
        Me.pbxLogoSelleRio.Size = New System.Drawing.Size(640, 112)
        Me.pbxLogoSelleRio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxLogoSelleRio.TabIndex = 88
        Me.pbxLogoSelleRio.TabStop = False
        Me.pbxLogoSelleRio.Visible = False
        '
        'PwBtManutencao
        '
        Me.PwBtManutencao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PwBtManutencao.BackColor = System.Drawing.Color.IndianRed
        Me.PwBtManutencao.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwBtManutencao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtManutencao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtManutencao.DisabledGradient = True
        Me.PwBtManutencao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtManutencao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtManutencao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtManutencao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtManutencao.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtManutencao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtManutencao.DownGradient = True
        Me.PwBtManutencao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwBtManutencao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwBtManutencao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PwBtManutencao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwBtManutencao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtManutencao.ForeColor = System.Drawing.Color.Navy
        Me.PwBtManutencao.Gradient = True
        Me.PwBtManutencao.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtManutencao.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtManutencao.Image = CType(resources.GetObject("PwBtManutencao.Image"), System.Drawing.Image)
        Me.PwBtManutencao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtManutencao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PwBtManutencao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PwBtManutencao.ImageIndex = 0
        Me.PwBtManutencao.ImageMargins = "3"
        Me.PwBtManutencao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtManutencao.Location = New System.Drawing.Point(610, 0)
        Me.PwBtManutencao.Menu = True
        Me.PwBtManutencao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PwBtManutencao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtManutencao.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtManutencao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracoes, Me.PbMenuReceberArquivos, Me.PbMenuEnviarArquivos, Me.PbMenuLiberar_Mesa_Cartao, Me.PbMenuLicencas, Me.PbMenuVendasOnLine, Me.PbMenuBackupRapido, Me.PbMenuManutencaoReenvioXML, Me.PbMenuTrocaOperador, Me.PbMenuSobre})
        Me.PwBtManutencao.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtManutencao.MenuSidebar = True
        Me.PwBtManutencao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtManutencao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtManutencao.MouseInGradient = True
        Me.PwBtManutencao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PwBtManutencao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PwBtManutencao.Name = "PwBtManutencao"
        Me.PwBtManutencao.ShowDefaultBorder = False
        Me.PwBtManutencao.Size = New System.Drawing.Size(109, 32)
        Me.PwBtManutencao.TabIndex = 6
        Me.PwBtManutencao.Text = "&Manutenção"
        Me.PwBtManutencao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtManutencao.TextMargins = "0;0;20;0"
        Me.PwBtManutencao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuConfiguracoes
        '
        Me.PbMenuConfiguracoes.Index = 0
        Me.PbMenuConfiguracoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracoes_Geral, Me.PbMenuConfiguracoes_Impressoras, Me.PbMenuConfiguracoes_Lojas})
        Me.PbMenuConfiguracoes.Text = "Configurações"
        '
        'PbMenuConfiguracoes_Geral
        '
        Me.PbMenuConfiguracoes_Geral.Index = 0
        Me.PbMenuConfiguracoes_Geral.Text = "Geral"
        '
        'PbMenuConfiguracoes_Impressoras
        '
        Me.PbMenuConfiguracoes_Impressoras.Index = 1
        Me.PbMenuConfiguracoes_Impressoras.Text = "Impressoras"
        Me.PbMenuConfiguracoes_Impressoras.Visible = False
        '
        'PbMenuConfiguracoes_Lojas
        '
        Me.PbMenuConfiguracoes_Lojas.Index = 2
        Me.PbMenuConfiguracoes_Lojas.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.PbMenuConfiguracoes_Lojas.Text = "Lojas"
        '
        'PbMenuReceberArquivos
        '
        Me.PbMenuReceberArquivos.Index = 1
        Me.PbMenuReceberArquivos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuReceberImportarCaixas, Me.PbMenuReceberImportarTabelaPreco, Me.PbMenuReceberImportarClientes, Me.PbMenuReceberFuncionario})
        Me.PbMenuReceberArquivos.Text = "Importação"
        '
        'PbMenuReceberImportarCaixas
        '
        Me.PbMenuReceberImportarCaixas.Index = 0
        Me.PbMenuReceberImportarCaixas.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.PbMenuReceberImportarCaixas.Text = "Fechamentos de Caixa"
        '
        'PbMenuReceberImportarTabelaPreco
        '
        Me.PbMenuReceberImportarTabelaPreco.Index = 1
        Me.PbMenuReceberImportarTabelaPreco.Text = "Cadastro de Produtos e Composições"
        '
        'PbMenuReceberImportarClientes
        '
        Me.PbMenuReceberImportarClientes.Index = 2
        Me.PbMenuReceberImportarClientes.Text = "Cadastro de Clientes"
        '
        'PbMenuReceberFuncionario
        '
        Me.PbMenuReceberFuncionario.Index = 3
        Me.PbMenuReceberFuncionario.Text = "Cadastro de Funcionarios"
        '
        'PbMenuEnviarArquivos
        '
        Me.PbMenuEnviarArquivos.Index = 2
        Me.PbMenuEnviarArquivos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuEnviarCadastroProdutos, Me.PbMenuEnviarCadastroClientes, Me.PbMenuEnviarCadastroFuncionario, Me.PbMenuEnviarCadastroFilizola, Me.PbMenuEnviarCadastroToledo, Me.PbMenuEnviarCadastroUrano, Me.PbMenuEnviarDigitot, Me.PbMenuEnviarMicrosiga})
        Me.PbMenuEnviarArquivos.SidebarImage = CType(resources.GetObject("PbMenuEnviarArquivos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuEnviarArquivos.Text = "Exportação"
        '
        'PbMenuEnviarCadastroProdutos
        '
        Me.PbMenuEnviarCadastroProdutos.Index = 0
        Me.PbMenuEnviarCadastroProdutos.SidebarImage = CType(resources.GetObject("PbMenuEnviarCadastroProdutos.SidebarImage"), System.Drawing.Image)
        Me.PbMenuEnviarCadastroProdutos.Text = "Cadastro de Produtos e Composições"
        '
        'PbMenuEnviarCadastroClientes
        '
        Me.PbMenuEnviarCadastroClientes.Index = 1
        Me.PbMenuEnviarCadastroClientes.Text = "Cadastro de Clientes"
        '
        'PbMenuEnviarCadastroFuncionario
        '
        Me.PbMenuEnviarCadastroFuncionario.Index = 2
        Me.PbMenuEnviarCadastroFuncionario.Text = "Cadastro de Funcionarios"
        '
        'PbMenuEnviarCadastroFilizola
        '
        Me.PbMenuEnviarCadastroFilizola.Index = 3
        Me.PbMenuEnviarCadastroFilizola.Text = "Cadastro para Filizola"
        Me.PbMenuEnviarCadastroFilizola.Visible = False
        '
        'PbMenuEnviarCadastroToledo
        '
        Me.PbMenuEnviarCadastroToledo.Index = 4
        Me.PbMenuEnviarCadastroToledo.Text = "Cadastro para Toledo"
        Me.PbMenuEnviarCadastroToledo.Visible = False
        '
        'PbMenuEnviarCadastroUrano
        '
        Me.PbMenuEnviarCadastroUrano.Index = 5
        Me.PbMenuEnviarCadastroUrano.Text = "Cadastro para Urano"
        Me.PbMenuEnviarCadastroUrano.Visible = False
        '
        'PbMenuEnviarDigitot
        '
        Me.PbMenuEnviarDigitot.Index = 6
        Me.PbMenuEnviarDigitot.Text = "Digitot"
        '
        'PbMenuEnviarMicrosiga
        '
        Me.PbMenuEnviarMicrosiga.Index = 7
        Me.PbMenuEnviarMicrosiga.Text = "Microsiga"
        '
        'PbMenuLiberar_Mesa_Cartao
        '
        Me.PbMenuLiberar_Mesa_Cartao.Index = 3
        Me.PbMenuLiberar_Mesa_Cartao.Text = "Liberar Mesa e Cartao Travado"
        '
        'PbMenuLicencas
        '
        Me.PbMenuLicencas.Index = 4
        Me.PbMenuLicencas.Text = "Licenças"
        '
        'PbMenuVendasOnLine
        '
        Me.PbMenuVendasOnLine.Index = 5
        Me.PbMenuVendasOnLine.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuVendasOnLineBalcao, Me.PbMenuVendasOnLineMesa, Me.PbMenuVendasOnLineCartao})
        Me.PbMenuVendasOnLine.Text = "Vendas On Line"
        '
        'PbMenuVendasOnLineBalcao
        '
        Me.PbMenuVendasOnLineBalcao.Index = 0
        Me.PbMenuVendasOnLineBalcao.Text = "Balcão"
        '
        'PbMenuVendasOnLineMesa
        '
        Me.PbMenuVendasOnLineMesa.Index = 1
        Me.PbMenuVendasOnLineMesa.Text = "Mesa"
        '
        'PbMenuVendasOnLineCartao
        '
        Me.PbMenuVendasOnLineCartao.Index = 2
        Me.PbMenuVendasOnLineCartao.Text = "Cartão"
        '
        'PbMenuBackupRapido
        '
        Me.PbMenuBackupRapido.Index = 6
        Me.PbMenuBackupRapido.Text = "Backup"
        '
        'PbMenuManutencaoReenvioXML
        '
        Me.PbMenuManutencaoReenvioXML.Index = 7
        Me.PbMenuManutencaoReenvioXML.Text = "Reenvio de Arquivo XML"
        '
        'PbMenuTrocaOperador
        '
        Me.PbMenuTrocaOperador.Index = 8
        Me.PbMenuTrocaOperador.Text = "Trocar Operador"
        '
        'PbMenuSobre
        '
        Me.PbMenuSobre.Index = 9
        Me.PbMenuSobre.Text = "Sobre"
        '
        'PbMenuFinanceiro
        '
        Me.PbMenuFinanceiro.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbMenuFinanceiro.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFinanceiro.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFinanceiro.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuFinanceiro.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFinanceiro.DisabledGradient = True
        Me.PbMenuFinanceiro.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFinanceiro.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFinanceiro.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFinanceiro.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFinanceiro.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFinanceiro.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFinanceiro.DownGradient = True
        Me.PbMenuFinanceiro.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFinanceiro.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFinanceiro.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbMenuFinanceiro.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbMenuFinanceiro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFinanceiro.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFinanceiro.Gradient = True
        Me.PbMenuFinanceiro.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFinanceiro.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFinanceiro.Image = CType(resources.GetObject("PbMenuFinanceiro.Image"), System.Drawing.Image)
        Me.PbMenuFinanceiro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFinanceiro.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbMenuFinanceiro.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbMenuFinanceiro.ImageMargins = "7;4;5;5"
        Me.PbMenuFinanceiro.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFinanceiro.Location = New System.Drawing.Point(394, 0)
        Me.PbMenuFinanceiro.Menu = True
        Me.PbMenuFinanceiro.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbMenuFinanceiro.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFinanceiro.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFinanceiro.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCalendarioContas, Me.PbMenuCalendarioRecebimentos, Me.PbMenuConciliacaoCaixa, Me.PbMenuLivroCaixa})
        Me.PbMenuFinanceiro.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuFinanceiro.MenuSidebar = True
        Me.PbMenuFinanceiro.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFinanceiro.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFinanceiro.MouseInGradient = True
        Me.PbMenuFinanceiro.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFinanceiro.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFinanceiro.Name = "PbMenuFinanceiro"
        Me.PbMenuFinanceiro.ShowDefaultBorder = False
        Me.PbMenuFinanceiro.Size = New System.Drawing.Size(112, 32)
        Me.PbMenuFinanceiro.TabIndex = 4
        Me.PbMenuFinanceiro.Text = "Financeir&o"
        Me.PbMenuFinanceiro.TextMargins = "17;0;0;0"
        Me.PbMenuFinanceiro.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuCalendarioContas
        '
        Me.PbMenuCalendarioContas.Index = 0
        Me.PbMenuCalendarioContas.Text = "Calendario de Contas a Pagar"
        '
        'PbMenuCalendarioRecebimentos
        '
        Me.PbMenuCalendarioRecebimentos.Index = 1
        Me.PbMenuCalendarioRecebimentos.Text = "Calendario de Recebimentos"
        '
        'PbMenuConciliacaoCaixa
        '
        Me.PbMenuConciliacaoCaixa.Index = 2
        Me.PbMenuConciliacaoCaixa.Text = "Conciliação de Caixa"
        '
        'PbMenuLivroCaixa
        '
        Me.PbMenuLivroCaixa.Index = 3
        Me.PbMenuLivroCaixa.Text = "Livro Caixa"
        '
        'PbBarraNomeProprietario
        '
        Me.PbBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraNomeProprietario.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbBarraNomeProprietario.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraNomeProprietario.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraNomeProprietario.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraNomeProprietario.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbBarraNomeProprietario.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraNomeProprietario.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbBarraNomeProprietario.DisabledGradient = True
        Me.PbBarraNomeProprietario.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraNomeProprietario.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraNomeProprietario.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraNomeProprietario.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraNomeProprietario.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraNomeProprietario.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraNomeProprietario.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraNomeProprietario.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraNomeProprietario.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbBarraNomeProprietario.EnableDownProperties = False
        Me.PbBarraNomeProprietario.EnableMouseInProperties = False
        Me.PbBarraNomeProprietario.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbBarraNomeProprietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraNomeProprietario.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraNomeProprietario.Gradient = True
        Me.PbBarraNomeProprietario.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraNomeProprietario.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraNomeProprietario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraNomeProprietario.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbBarraNomeProprietario.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbBarraNomeProprietario.ImageMargins = "5;5;5;5"
        Me.PbBarraNomeProprietario.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        Me.PbBarraNomeProprietario.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbBarraNomeProprietario.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraNomeProprietario.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PbBarraNomeProprietario.MenuSidebar = True
        Me.PbBarraNomeProprietario.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraNomeProprietario.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraNomeProprietario.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraNomeProprietario.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraNomeProprietario.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbBarraNomeProprietario.Name = "PbBarraNomeProprietario"
        Me.PbBarraNomeProprietario.ShowDefaultBorder = False
        Me.PbBarraNomeProprietario.ShowFocusBorder = False
        Me.PbBarraNomeProprietario.Size = New System.Drawing.Size(792, 36)
        Me.PbBarraNomeProprietario.TabIndex = 190
        Me.PbBarraNomeProprietario.TabStop = False
        Me.PbBarraNomeProprietario.Text = "SELLERIO GRILL"
        Me.PbBarraNomeProprietario.TextMargins = "10;5;0;0"
        Me.PbBarraNomeProprietario.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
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
        Me.cbLoja.TabIndex = 0
        Me.cbLoja.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(32, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 196
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "nao deletar para nao desalinhar"
        Me.GroupBox1.Visible = False
        '
        'PbMenuProdutos
        '
        Me.PbMenuProdutos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbMenuProdutos.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuProdutos.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuProdutos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenuProdutos.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuProdutos.DisabledGradient = True
        Me.PbMenuProdutos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuProdutos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuProdutos.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuProdutos.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuProdutos.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuProdutos.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuProdutos.DownGradient = True
        Me.PbMenuProdutos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuProdutos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuProdutos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbMenuProdutos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbMenuProdutos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuProdutos.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuProdutos.Gradient = True
        Me.PbMenuProdutos.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuProdutos.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuProdutos.Image = CType(resources.GetObject("PbMenuProdutos.Image"), System.Drawing.Image)
        Me.PbMenuProdutos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuProdutos.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbMenuProdutos.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbMenuProdutos.ImageMargins = "7;4;5;5"
        Me.PbMenuProdutos.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(243, Byte), CType(207, Byte))
        Me.PbMenuProdutos.Location = New System.Drawing.Point(506, 0)
        Me.PbMenuProdutos.Menu = True
        Me.PbMenuProdutos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbMenuProdutos.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuProdutos.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuProdutos.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuProdutoCotacaoCompras, Me.PbMenuProdutoEntradaMercadoria, Me.PbMenuProdutoProducao, Me.PbMenuProdutoInventario, Me.PbMenuProdutoAlmoxarifado, Me.PbMenuProdutoTransferenciaEstoques, Me.PbMenuProdutoTransferenciaEstoqueLojas, Me.PbMenuProdutoEtiquetasCodigoBarras})
        Me.PbMenuProdutos.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuProdutos.MenuSidebar = True
        Me.PbMenuProdutos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuProdutos.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuProdutos.MouseInGradient = True
        Me.PbMenuProdutos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuProdutos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuProdutos.Name = "PbMenuProdutos"
        Me.PbMenuProdutos.ShowDefaultBorder = False
        Me.PbMenuProdutos.Size = New System.Drawing.Size(104, 32)
        Me.PbMenuProdutos.TabIndex = 5
        Me.PbMenuProdutos.Text = "Produ&tos"
        Me.PbMenuProdutos.TextMargins = "17;0;0;0"
        Me.PbMenuProdutos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuProdutoCotacaoCompras
        '
        Me.PbMenuProdutoCotacaoCompras.Index = 0
        Me.PbMenuProdutoCotacaoCompras.Text = "Cotação e Pedidos de Compra"
        '
        'PbMenuProdutoEntradaMercadoria
        '
        Me.PbMenuProdutoEntradaMercadoria.Index = 1
        Me.PbMenuProdutoEntradaMercadoria.Text = "Entrada de Mercadoria"
        '
        'PbMenuProdutoProducao
        '
        Me.PbMenuProdutoProducao.Index = 2
        Me.PbMenuProdutoProducao.Text = "Produção"
        '
        'PbMenuProdutoInventario
        '
        Me.PbMenuProdutoInventario.Index = 3
        Me.PbMenuProdutoInventario.Text = "Inventário"
        '
        'PbMenuProdutoAlmoxarifado
        '
        Me.PbMenuProdutoAlmoxarifado.Index = 4
        Me.PbMenuProdutoAlmoxarifado.Text = "Almoxarifado"
        '
        'PbMenuProdutoTransferenciaEstoques
        '
        Me.PbMenuProdutoTransferenciaEstoques.Index = 5
        Me.PbMenuProdutoTransferenciaEstoques.Text = "Transferência entre Estoques"
        '
        'PbMenuProdutoTransferenciaEstoqueLojas
        '
        Me.PbMenuProdutoTransferenciaEstoqueLojas.Index = 6
        Me.PbMenuProdutoTransferenciaEstoqueLojas.Text = "Transferência de Estoque entre Lojas"
        '
        'PbMenuProdutoEtiquetasCodigoBarras
        '
        Me.PbMenuProdutoEtiquetasCodigoBarras.Index = 7
        Me.PbMenuProdutoEtiquetasCodigoBarras.Text = "Etiquetas de Código de Barras"
        '
        'PbRodape
        '
        Me.PbRodape.Active = False
        Me.PbRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbRodape.Bevel = 0
        Me.PbRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DisabledGradient = True
        Me.PbRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PbRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.DownGradient = True
        Me.PbRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbRodape.ForeColor = System.Drawing.SystemColors.Desktop
        Me.PbRodape.Gradient = True
        Me.PbRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbRodape.Location = New System.Drawing.Point(0, 548)
        Me.PbRodape.Menu = True
        Me.PbRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbRodape.MouseInGradient = True
        Me.PbRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PbRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbRodape.Name = "PbRodape"
        Me.PbRodape.ShowDefaultBorder = False
        Me.PbRodape.ShowMenuButtonTriangle = False
        Me.PbRodape.Size = New System.Drawing.Size(792, 18)
        Me.PbRodape.TabIndex = 307
        Me.PbRodape.TabStop = False
        Me.PbRodape.Text = "Operador:"
        Me.PbRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbRodape.TextMargins = "2;0;0;0"
        Me.PbRodape.TextWrap = True
        Me.PbRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbBarraLojaEscolhida
        '
        Me.PbBarraLojaEscolhida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraLojaEscolhida.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbBarraLojaEscolhida.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraLojaEscolhida.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraLojaEscolhida.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraLojaEscolhida.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbBarraLojaEscolhida.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraLojaEscolhida.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbBarraLojaEscolhida.DisabledGradient = True
        Me.PbBarraLojaEscolhida.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraLojaEscolhida.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraLojaEscolhida.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraLojaEscolhida.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraLojaEscolhida.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraLojaEscolhida.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraLojaEscolhida.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraLojaEscolhida.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraLojaEscolhida.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbBarraLojaEscolhida.EnableDownProperties = False
        Me.PbBarraLojaEscolhida.EnableMouseInProperties = False
        Me.PbBarraLojaEscolhida.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbBarraLojaEscolhida.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraLojaEscolhida.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraLojaEscolhida.Gradient = True
        Me.PbBarraLojaEscolhida.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraLojaEscolhida.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraLojaEscolhida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraLojaEscolhida.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PbBarraLojaEscolhida.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbBarraLojaEscolhida.ImageMargins = "5;5;5;5"
        Me.PbBarraLojaEscolhida.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraLojaEscolhida.Location = New System.Drawing.Point(0, 69)
        Me.PbBarraLojaEscolhida.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbBarraLojaEscolhida.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraLojaEscolhida.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PbBarraLojaEscolhida.MenuSidebar = True
        Me.PbBarraLojaEscolhida.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraLojaEscolhida.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraLojaEscolhida.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraLojaEscolhida.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraLojaEscolhida.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbBarraLojaEscolhida.Name = "PbBarraLojaEscolhida"
        Me.PbBarraLojaEscolhida.ShowDefaultBorder = False
        Me.PbBarraLojaEscolhida.ShowFocusBorder = False
        Me.PbBarraLojaEscolhida.Size = New System.Drawing.Size(792, 36)
        Me.PbBarraLojaEscolhida.TabIndex = 310
        Me.PbBarraLojaEscolhida.TabStop = False
        Me.PbBarraLojaEscolhida.Text = "Loja Escolhida: SELLERIO FODD"
        Me.PbBarraLojaEscolhida.TextMargins = "10;5;0;0"
        Me.PbBarraLojaEscolhida.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(256, 480)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Menu_Item_Selected
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(532, 62)
        Me.PbAguarde.TabIndex = 453
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Executando processo, aguarde..."
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'pbxLogoBematech
        '
        Me.pbxLogoBematech.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbxLogoBematech.Image = CType(resources.GetObject("pbxLogoBematech.Image"), System.Drawing.Image)
        Me.pbxLogoBematech.Location = New System.Drawing.Point(200, 144)
        Me.pbxLogoBematech.Name = "pbxLogoBematech"
        Me.pbxLogoBematech.Size = New System.Drawing.Size(392, 288)
        Me.pbxLogoBematech.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxLogoBematech.TabIndex = 454
        Me.pbxLogoBematech.TabStop = False
        '
        'PwBtFiscal
        '
        Me.PwBtFiscal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Standard
        Me.PwBtFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFiscal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwBtFiscal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwBtFiscal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFiscal.DisabledGradient = True
        Me.PwBtFiscal.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtFiscal.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtFiscal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtFiscal.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFiscal.DownGradient = True
        Me.PwBtFiscal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwBtFiscal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwBtFiscal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FromBottom
        Me.PwBtFiscal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwBtFiscal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFiscal.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFiscal.Gradient = True
        Me.PwBtFiscal.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwBtFiscal.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwBtFiscal.Image = CType(resources.GetObject("PwBtFiscal.Image"), System.Drawing.Image)
        Me.PwBtFiscal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFiscal.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Grayscale
        Me.PwBtFiscal.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PwBtFiscal.ImageMargins = "3;0;0;0"
        Me.PwBtFiscal.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwBtFiscal.Location = New System.Drawing.Point(216, 0)
        Me.PwBtFiscal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropDown
        Me.PwBtFiscal.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFiscal.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtFiscal.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtFiscal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwBtFiscal.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtFiscal.MouseInGradient = True
        Me.PwBtFiscal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PwBtFiscal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PwBtFiscal.Name = "PwBtFiscal"
        Me.PwBtFiscal.ShowDefaultBorder = False
        Me.PwBtFiscal.ShowMenuButtonTriangle = False
        Me.PwBtFiscal.Size = New System.Drawing.Size(80, 32)
        Me.PwBtFiscal.TabIndex = 2
        Me.PwBtFiscal.Text = "Fiscal"
        Me.PwBtFiscal.TextMargins = "0;0;-15;0"
        Me.PwBtFiscal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuCadastroUnidades
        '
        Me.PbMenuCadastroUnidades.Index = 24
        Me.PbMenuCadastroUnidades.Text = "Unidades"
        '
        'FRM_Abertura_Principal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(172, Byte), CType(204, Byte), CType(247, Byte))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.PbMenuRelatorios)
        Me.Controls.Add(Me.PwBtFiscal)
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PbBarraLojaEscolhida)
        Me.Controls.Add(Me.PbRodape)
        Me.Controls.Add(Me.PbMenuProdutos)
        Me.Controls.Add(Me.PbBarraNomeProprietario)
        Me.Controls.Add(Me.PbMenuFinanceiro)
        Me.Controls.Add(Me.PwBtManutencao)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PwBtVendas)
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.Barra_Menu)
        Me.Controls.Add(Me.cbLoja)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnTeste)
        Me.Controls.Add(Me.pbxLogoBematech)
        Me.Controls.Add(Me.pbxLogoSelleRio)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Abertura_Principal"
        Me.Text = "Sistema SelleRio.net"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
