Partial Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Livro_Caixa))
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCompensar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCompensaUm = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCompensaTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDescompensar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.GBoxCadastro = New System.Windows.Forms.GroupBox
        Me.txtDataEmissaoNovo = New DevExpress.XtraEditors.DateEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtControleRecebimento = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtControlePagamento = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDataEmissao = New DevExpress.XtraEditors.DateEdit
        Me.txtDataLancamento = New DevExpress.XtraEditors.DateEdit
        Me.txtValorOriginal = New Controles.TextoNumerico
        Me.lblValorOriginal = New System.Windows.Forms.Label
        Me.txtnControle = New System.Windows.Forms.Label
        Me.lblNControle = New System.Windows.Forms.Label
        Me.chkCompensado = New Stimulsoft.Controls.StiCheckBox
        Me.chkTransferencia = New Stimulsoft.Controls.StiCheckBox
        Me.txtCodigoBarras = New Controles.TextoNumerico
        Me.lblCodigoBarras = New System.Windows.Forms.Label
        Me.txtSaida = New Controles.TextoNumerico
        Me.lblSaida = New System.Windows.Forms.Label
        Me.txtDocumento = New Controles.TextoNumerico
        Me.lblDocumento = New System.Windows.Forms.Label
        Me.txtCheque = New Controles.TextoNumerico
        Me.lblCheque = New System.Windows.Forms.Label
        Me.txtHistorico3 = New Controles.TextoNumerico
        Me.lblHistorico3 = New System.Windows.Forms.Label
        Me.txtHistorico2 = New Controles.TextoNumerico
        Me.lblHistorico2 = New System.Windows.Forms.Label
        Me.txtHistorico1 = New Controles.TextoNumerico
        Me.lblHistorico1 = New System.Windows.Forms.Label
        Me.txtFornecedor_Credor = New Controles.TextoNumerico
        Me.lblFornecedor_Credor = New System.Windows.Forms.Label
        Me.txtPlanoContas2 = New Controles.TextoNumerico
        Me.lblPlanoContas2 = New System.Windows.Forms.Label
        Me.txtPlanoContas1 = New Controles.TextoNumerico
        Me.lblPlanoContas1 = New System.Windows.Forms.Label
        Me.txtEntrada = New Controles.TextoNumerico
        Me.lblDataEmissao = New System.Windows.Forms.Label
        Me.lblDataLancamento = New System.Windows.Forms.Label
        Me.lblEntrada = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col2_Controle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Compensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_DtLcto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_DtEmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Entrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Saida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Saldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_PL1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_PL2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Historico1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col2_Cheque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.lbla = New System.Windows.Forms.Label
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCompensado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataLancamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataEmissao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSaida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSaldo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPC1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPC2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHistorico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNCheque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox
        Me.txtContaCorrente = New Controles.TextoNumerico
        Me.lblConta = New System.Windows.Forms.Label
        Me.txtAgencia = New Controles.TextoNumerico
        Me.lblAgencia = New System.Windows.Forms.Label
        Me.lblNomeConta = New System.Windows.Forms.Label
        Me.cbNomeConta = New Stimulsoft.Controls.StiComboBox
        Me.GBoxLoja = New System.Windows.Forms.GroupBox
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.GBoxSaldo = New System.Windows.Forms.GroupBox
        Me.txtSaldo_Limite_Entadas_Saidas = New Controles.TextoNumerico
        Me.lblSaldo_Limite_Entadas_Saidas = New System.Windows.Forms.Label
        Me.txtSaidasAberto = New Controles.TextoNumerico
        Me.lblSaidasAberto = New System.Windows.Forms.Label
        Me.txtEntradasAberto = New Controles.TextoNumerico
        Me.lblEntradasAberto = New System.Windows.Forms.Label
        Me.lbligual = New System.Windows.Forms.Label
        Me.lblSoma = New System.Windows.Forms.Label
        Me.txtLimite = New Controles.TextoNumerico
        Me.lblLimite = New System.Windows.Forms.Label
        Me.txtSaldo_Limite = New Controles.TextoNumerico
        Me.txtSaldoAtual = New Controles.TextoNumerico
        Me.lblSaldoAtual = New System.Windows.Forms.Label
        Me.lblSaldo_Limite = New System.Windows.Forms.Label
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroFormasPgto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroPlanoContas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCadastroContasFinanceiras = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRelatorios = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprimirGrade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMovimentacaoConta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GBoxCadastro.SuspendLayout()
        CType(Me.txtDataEmissaoNovo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        Me.GBoxLoja.SuspendLayout()
        Me.GBoxSaldo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.IconeImagemCentralizados
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.AzulSolido
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.DiagonalTrasero
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat3D
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Escurecimento
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Iluminacao
        Me.PbMenuOperacoes.ImageMargins = "5;4;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SetaCentralizada
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa, Me.PbMenuCompensar, Me.PbMenuDescompensar})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Azul
        '
        'PbMenuNovo
        '
        Me.PbMenuNovo.Index = 0
        Me.PbMenuNovo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuNovo.Text = "Inserir Nova Ficha"
        '
        'PbMenuCancelar
        '
        Me.PbMenuCancelar.Index = 1
        Me.PbMenuCancelar.Text = "Cancelar Operação"
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Index = 2
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        '
        'PbMenuExcluir
        '
        Me.PbMenuExcluir.Index = 3
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.Text = "Eliminar Ficha"
        '
        'PbMenuFocoPesquisa
        '
        Me.PbMenuFocoPesquisa.Index = 4
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Pesquisa"
        '
        'PbMenuCompensar
        '
        Me.PbMenuCompensar.Index = 5
        Me.PbMenuCompensar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCompensaUm, Me.PbMenuCompensaTodos})
        Me.PbMenuCompensar.Text = "Compensar"
        '
        'PbMenuCompensaUm
        '
        Me.PbMenuCompensaUm.Index = 0
        Me.PbMenuCompensaUm.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuCompensaUm.Text = "Registro Selecionado"
        '
        'PbMenuCompensaTodos
        '
        Me.PbMenuCompensaTodos.Index = 1
        Me.PbMenuCompensaTodos.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.PbMenuCompensaTodos.Text = "Todos da Lista"
        '
        'PbMenuDescompensar
        '
        Me.PbMenuDescompensar.Index = 6
        Me.PbMenuDescompensar.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuDescompensar.Text = "Descompensar"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.IconeImagemCentralizados
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.AzulSolido
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickPowerTouch
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.DiagonalTrasero
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat3D
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Escurecimento
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Iluminacao
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(930, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickPowerTouch
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 8
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Azul
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.IconeImagemCentralizados
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.AzulSolido
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.DiagonalTrasero
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat3D
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Escurecimento
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Iluminacao
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(536, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(400, 32)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Azul
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.IconeImagemCentralizados
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.AzulSolido
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickPowerTouch
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.DiagonalTrasero
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat3D
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 712)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SetaCentralizada
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.AzulSolido
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ClickPowerTouch
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(992, 18)
        Me.PbBarraRodape.TabIndex = 307
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Pesquisa (Plano de Contas 1 e 2, Fornecedor)   |   F3 - Inserir   |   F5 - Gra" & _
            "var   |   F6 - Excluir   |   F7 - Foco Busca   |   F8 - Cancelar   "
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;-3;0;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Azul
        '
        'GBoxCadastro
        '
        Me.GBoxCadastro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxCadastro.Controls.Add(Me.txtDataEmissaoNovo)
        Me.GBoxCadastro.Controls.Add(Me.Label3)
        Me.GBoxCadastro.Controls.Add(Me.txtControleRecebimento)
        Me.GBoxCadastro.Controls.Add(Me.Label2)
        Me.GBoxCadastro.Controls.Add(Me.txtControlePagamento)
        Me.GBoxCadastro.Controls.Add(Me.Label1)
        Me.GBoxCadastro.Controls.Add(Me.txtDataEmissao)
        Me.GBoxCadastro.Controls.Add(Me.txtDataLancamento)
        Me.GBoxCadastro.Controls.Add(Me.txtValorOriginal)
        Me.GBoxCadastro.Controls.Add(Me.lblValorOriginal)
        Me.GBoxCadastro.Controls.Add(Me.txtnControle)
        Me.GBoxCadastro.Controls.Add(Me.lblNControle)
        Me.GBoxCadastro.Controls.Add(Me.chkCompensado)
        Me.GBoxCadastro.Controls.Add(Me.chkTransferencia)
        Me.GBoxCadastro.Controls.Add(Me.txtCodigoBarras)
        Me.GBoxCadastro.Controls.Add(Me.lblCodigoBarras)
        Me.GBoxCadastro.Controls.Add(Me.txtSaida)
        Me.GBoxCadastro.Controls.Add(Me.lblSaida)
        Me.GBoxCadastro.Controls.Add(Me.txtDocumento)
        Me.GBoxCadastro.Controls.Add(Me.lblDocumento)
        Me.GBoxCadastro.Controls.Add(Me.txtCheque)
        Me.GBoxCadastro.Controls.Add(Me.lblCheque)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico3)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico3)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico2)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico2)
        Me.GBoxCadastro.Controls.Add(Me.txtHistorico1)
        Me.GBoxCadastro.Controls.Add(Me.lblHistorico1)
        Me.GBoxCadastro.Controls.Add(Me.txtFornecedor_Credor)
        Me.GBoxCadastro.Controls.Add(Me.lblFornecedor_Credor)
        Me.GBoxCadastro.Controls.Add(Me.txtPlanoContas2)
        Me.GBoxCadastro.Controls.Add(Me.lblPlanoContas2)
        Me.GBoxCadastro.Controls.Add(Me.txtPlanoContas1)
        Me.GBoxCadastro.Controls.Add(Me.lblPlanoContas1)
        Me.GBoxCadastro.Controls.Add(Me.txtEntrada)
        Me.GBoxCadastro.Controls.Add(Me.lblDataEmissao)
        Me.GBoxCadastro.Controls.Add(Me.lblDataLancamento)
        Me.GBoxCadastro.Controls.Add(Me.lblEntrada)
        Me.GBoxCadastro.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxCadastro.Location = New System.Drawing.Point(8, 8)
        Me.GBoxCadastro.Name = "GBoxCadastro"
        Me.GBoxCadastro.Size = New System.Drawing.Size(720, 295)
        Me.GBoxCadastro.TabIndex = 0
        Me.GBoxCadastro.TabStop = False
        Me.GBoxCadastro.Text = " Cadastro"
        '
        'txtDataEmissaoNovo
        '
        Me.txtDataEmissaoNovo.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataEmissaoNovo.EnterMoveNextControl = True
        Me.txtDataEmissaoNovo.Location = New System.Drawing.Point(568, 224)
        Me.txtDataEmissaoNovo.Name = "txtDataEmissaoNovo"
        Me.txtDataEmissaoNovo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataEmissaoNovo.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataEmissaoNovo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissaoNovo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseFont = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataEmissaoNovo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataEmissaoNovo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataEmissaoNovo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataEmissaoNovo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEmissaoNovo.Properties.Mask.BeepOnError = True
        Me.txtDataEmissaoNovo.Properties.ValidateOnEnterKey = True
        Me.txtDataEmissaoNovo.Size = New System.Drawing.Size(136, 19)
        Me.txtDataEmissaoNovo.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(568, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 264
        Me.Label3.Text = "Data Emissão"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtControleRecebimento
        '
        Me.txtControleRecebimento.AutoCompletar = Controles.TextoNumerico.SimNao.[false]
        Me.txtControleRecebimento.BackColor = System.Drawing.Color.White
        Me.txtControleRecebimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.branco
        Me.txtControleRecebimento.EnterTab = Controles.TextoNumerico.SimNao.[false]
        Me.txtControleRecebimento.Foco = Controles.TextoNumerico.TipoGotFocus.automatico
        Me.txtControleRecebimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControleRecebimento.ForeColor = System.Drawing.Color.Navy
        Me.txtControleRecebimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.N0_4
        Me.txtControleRecebimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ingles
        Me.txtControleRecebimento.Location = New System.Drawing.Point(568, 264)
        Me.txtControleRecebimento.MaxLength = 10
        Me.txtControleRecebimento.Name = "txtControleRecebimento"
        Me.txtControleRecebimento.ReadOnly = True
        Me.txtControleRecebimento.Size = New System.Drawing.Size(136, 20)
        Me.txtControleRecebimento.TabIndex = 18
        Me.txtControleRecebimento.TabStop = False
        Me.txtControleRecebimento.Tag = "OBRIGATORIO"
        Me.txtControleRecebimento.Text = "30"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(568, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "Nº Contas a Receber"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtControlePagamento
        '
        Me.txtControlePagamento.AutoCompletar = Controles.TextoNumerico.SimNao.[false]
        Me.txtControlePagamento.BackColor = System.Drawing.Color.White
        Me.txtControlePagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.branco
        Me.txtControlePagamento.EnterTab = Controles.TextoNumerico.SimNao.[false]
        Me.txtControlePagamento.Foco = Controles.TextoNumerico.TipoGotFocus.automatico
        Me.txtControlePagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtControlePagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtControlePagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.N0_3
        Me.txtControlePagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ingles
        Me.txtControlePagamento.Location = New System.Drawing.Point(384, 264)
        Me.txtControlePagamento.MaxLength = 10
        Me.txtControlePagamento.Name = "txtControlePagamento"
        Me.txtControlePagamento.ReadOnly = True
        Me.txtControlePagamento.Size = New System.Drawing.Size(136, 20)
        Me.txtControlePagamento.TabIndex = 17
        Me.txtControlePagamento.TabStop = False
        Me.txtControlePagamento.Tag = "OBRIGATORIO"
        Me.txtControlePagamento.Text = "123"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(384, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 12)
        Me.Label1.TabIndex = 258
        Me.Label1.Text = "Nº Contas a Pagar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataEmissao.EnterMoveNextControl = True
        Me.txtDataEmissao.Location = New System.Drawing.Point(200, 64)
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataEmissao.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataEmissao.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseFont = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataEmissao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataEmissao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataEmissao.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataEmissao.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataEmissao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataEmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataEmissao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataEmissao.Properties.Mask.BeepOnError = True
        Me.txtDataEmissao.Properties.ValidateOnEnterKey = True
        Me.txtDataEmissao.Size = New System.Drawing.Size(136, 19)
        Me.txtDataEmissao.TabIndex = 2
        '
        'txtDataLancamento
        '
        Me.txtDataLancamento.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataLancamento.EnterMoveNextControl = True
        Me.txtDataLancamento.Location = New System.Drawing.Point(16, 64)
        Me.txtDataLancamento.Name = "txtDataLancamento"
        Me.txtDataLancamento.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataLancamento.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataLancamento.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseFont = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataLancamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDataLancamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDataLancamento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataLancamento.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataLancamento.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataLancamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataLancamento.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataLancamento.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataLancamento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataLancamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataLancamento.Properties.Enabled = False
        Me.txtDataLancamento.Properties.Mask.BeepOnError = True
        Me.txtDataLancamento.Properties.ValidateOnEnterKey = True
        Me.txtDataLancamento.Size = New System.Drawing.Size(136, 19)
        Me.txtDataLancamento.TabIndex = 1
        '
        'txtValorOriginal
        '
        Me.txtValorOriginal.AutoCompletar = Controles.TextoNumerico.SimNao.[false]
        Me.txtValorOriginal.BackColor = System.Drawing.Color.White
        Me.txtValorOriginal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.branco
        Me.txtValorOriginal.EnterTab = Controles.TextoNumerico.SimNao.[false]
        Me.txtValorOriginal.Foco = Controles.TextoNumerico.TipoGotFocus.automatico
        Me.txtValorOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorOriginal.ForeColor = System.Drawing.Color.Navy
        Me.txtValorOriginal.Formatacao = Controles.TextoNumerico.TipoFormatacao.N0_4
        Me.txtValorOriginal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ingles
        Me.txtValorOriginal.Location = New System.Drawing.Point(16, 264)
        Me.txtValorOriginal.MaxLength = 8
        Me.txtValorOriginal.Name = "txtValorOriginal"
        Me.txtValorOriginal.Size = New System.Drawing.Size(136, 20)
        Me.txtValorOriginal.TabIndex = 15
        Me.txtValorOriginal.Tag = "OBRIGATORIO"
        Me.txtValorOriginal.Text = "100,00"
        '
        'lblValorOriginal
        '
        Me.lblValorOriginal.BackColor = System.Drawing.Color.Transparent
        Me.lblValorOriginal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorOriginal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorOriginal.Location = New System.Drawing.Point(16, 248)
        Me.lblValorOriginal.Name = "lblValorOriginal"
        Me.lblValorOriginal.Size = New System.Drawing.Size(112, 12)
        Me.lblValorOriginal.TabIndex = 256
        Me.lblValorOriginal.Text = "Valor Original"
        Me.lblValorOriginal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnControle
        '
        Me.txtnControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnControle.ForeColor = System.Drawing.Color.Navy
        Me.txtnControle.Location = New System.Drawing.Point(80, 23)
        Me.txtnControle.Name = "txtnControle"
        Me.txtnControle.Size = New System.Drawing.Size(112, 12)
        Me.txtnControle.TabIndex = 254
        Me.txtnControle.Text = "123"
        Me.txtnControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNControle
        '
        Me.lblNControle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNControle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNControle.Location = New System.Drawing.Point(16, 23)
        Me.lblNControle.Name = "lblNControle"
        Me.lblNControle.Size = New System.Drawing.Size(72, 12)
        Me.lblNControle.TabIndex = 253
        Me.lblNControle.Text = "Nº Controle"
        Me.lblNControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCompensado
        '
        Me.chkCompensado.Enabled = False
        Me.chkCompensado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
