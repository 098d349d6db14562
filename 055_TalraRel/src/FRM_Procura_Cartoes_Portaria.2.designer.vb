Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Procura_Cartoes_Portaria))
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuElimina = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimirCadastrados = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuBloquear = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTirarConsumacao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMudarConsumacao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimite = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMudarSexo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGerarCartoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcurarCartoesPagos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCartaoPrePago = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConsultaSaldo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLancaCredito = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAbaterProdutoCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GbAguarde = New System.Windows.Forms.GroupBox
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_CartaoPg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_NomePg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_RGPg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_TelefonePg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_CaixaPg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_DataHoraPg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblMulheresSC = New System.Windows.Forms.Label
        Me.txtMulheresSC = New Controles.TextoNumerico
        Me.lblMulheres = New System.Windows.Forms.Label
        Me.txtMulheres = New Controles.TextoNumerico
        Me.lblTotal = New System.Windows.Forms.Label
        Me.txtTotalCartoes = New Controles.TextoNumerico
        Me.lblPagos = New System.Windows.Forms.Label
        Me.txtPagos = New Controles.TextoNumerico
        Me.lblHomensSC = New System.Windows.Forms.Label
        Me.txtHomensSC = New Controles.TextoNumerico
        Me.lblHomens = New System.Windows.Forms.Label
        Me.txtHomens = New Controles.TextoNumerico
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDigiteAqui = New Controles.TextoNumerico
        Me.lblCriterioBusca = New System.Windows.Forms.Label
        Me.btTodos = New Stimulsoft.Controls.StiButton
        Me.lblFiltrar = New Stimulsoft.Controls.StiButton
        Me.cbCriterioBusca = New Stimulsoft.Controls.StiComboBox
        Me.lblDigiteAqui = New System.Windows.Forms.Label
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCartao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCodigoCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaConsumacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaBloqueado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSexo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataNascimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaRG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValConsumacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaLimite = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEventoFesta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_HoraEntrada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_LjCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtTaxaEntrega = New System.Windows.Forms.Label
        Me.txtNumeroItens = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.Label
        Me.txtServico = New System.Windows.Forms.Label
        Me.txtDesconto = New System.Windows.Forms.Label
        Me.txtSubtotal = New System.Windows.Forms.Label
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PbarraOperador = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Timers.Timer
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GbAguarde.SuspendLayout()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbMenuOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuOperacoes.DisabledImage = CType(resources.GetObject("PbMenuOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbMenuOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuOperacoes.DownImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuElimina, Me.PbMenuImprimirCadastrados, Me.PbMenuBloquear, Me.PbMenuTirarConsumacao, Me.PbMenuMudarConsumacao, Me.PbMenuLimite, Me.PbMenuMudarSexo, Me.PbMenuGerarCartoes, Me.PbMenuProcurarCartoesPagos, Me.PbMenuCartaoPrePago})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(128, 30)
        Me.PbMenuOperacoes.TabIndex = 2
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuElimina
        '
        Me.PbMenuElimina.Index = 0
        Me.PbMenuElimina.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuElimina.Text = "Eliminar"
        '
        'PbMenuImprimirCadastrados
        '
        Me.PbMenuImprimirCadastrados.Index = 1
        Me.PbMenuImprimirCadastrados.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprimirCadastrados.Text = "Imprimir Cadastrados"
        '
        'PbMenuBloquear
        '
        Me.PbMenuBloquear.Index = 2
        Me.PbMenuBloquear.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuBloquear.Text = "Bloquear"
        '
        'PbMenuTirarConsumacao
        '
        Me.PbMenuTirarConsumacao.Index = 3
        Me.PbMenuTirarConsumacao.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuTirarConsumacao.Text = "Tirar Consumação"
        '
        'PbMenuMudarConsumacao
        '
        Me.PbMenuMudarConsumacao.Index = 4
        Me.PbMenuMudarConsumacao.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuMudarConsumacao.Text = "Mudar Consumação"
        '
        'PbMenuLimite
        '
        Me.PbMenuLimite.Index = 5
        Me.PbMenuLimite.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuLimite.Text = "Mudar Limite"
        '
        'PbMenuMudarSexo
        '
        Me.PbMenuMudarSexo.Index = 6
        Me.PbMenuMudarSexo.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuMudarSexo.Text = "Mudar Sexo"
        '
        'PbMenuGerarCartoes
        '
        Me.PbMenuGerarCartoes.Index = 7
        Me.PbMenuGerarCartoes.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuGerarCartoes.Text = "Gerar Cartões"
        '
        'PbMenuProcurarCartoesPagos
        '
        Me.PbMenuProcurarCartoesPagos.Index = 8
        Me.PbMenuProcurarCartoesPagos.Text = "Procurar Cartões Pagos"
        Me.PbMenuProcurarCartoesPagos.Visible = False
        '
        'PbMenuCartaoPrePago
        '
        Me.PbMenuCartaoPrePago.Index = 9
        Me.PbMenuCartaoPrePago.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConsultaSaldo, Me.PbMenuLancaCredito, Me.PbMenuAbaterProdutoCartao})
        Me.PbMenuCartaoPrePago.Text = "Cartão Pré-Pago"
        '
        'PbMenuConsultaSaldo
        '
        Me.PbMenuConsultaSaldo.Index = 0
        Me.PbMenuConsultaSaldo.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.PbMenuConsultaSaldo.Text = "Consulta Saldo"
        '
        'PbMenuLancaCredito
        '
        Me.PbMenuLancaCredito.Index = 1
        Me.PbMenuLancaCredito.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuLancaCredito.Text = "Adiciona Crédito"
        '
        'PbMenuAbaterProdutoCartao
        '
        Me.PbMenuAbaterProdutoCartao.Index = 2
        Me.PbMenuAbaterProdutoCartao.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.PbMenuAbaterProdutoCartao.Text = "Abate Produtos (Cartões que estão na Lista)"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbMenuFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DisabledForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbMenuFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbMenuFim.Location = New System.Drawing.Point(128, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbMenuFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 3
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GbAguarde)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.GroupBox3)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 508)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GbAguarde
        '
        Me.GbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GbAguarde.Controls.Add(Me.progressBarControl3)
        Me.GbAguarde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GbAguarde.ForeColor = System.Drawing.Color.Navy
        Me.GbAguarde.Location = New System.Drawing.Point(96, 203)
        Me.GbAguarde.Name = "GbAguarde"
        Me.GbAguarde.Size = New System.Drawing.Size(592, 64)
        Me.GbAguarde.TabIndex = 397
        Me.GbAguarde.TabStop = False
        Me.GbAguarde.Text = " Aguarde...Recebendo Cartao: 2"
        Me.GbAguarde.Visible = False
        '
        'progressBarControl3
        '
        Me.progressBarControl3.Location = New System.Drawing.Point(16, 23)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(172, 204, 247)
        Me.progressBarControl3.Properties.Appearance.Options.UseBackColor = True
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(560, 30)
        Me.progressBarControl3.TabIndex = 50
        Me.progressBarControl3.TabStop = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(11, 309)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(763, 104)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_CartaoPg, Me.Col_NomePg, Me.Col_RGPg, Me.Col_TelefonePg, Me.Col_CaixaPg, Me.Col_DataHoraPg})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_CartaoPg, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_CartaoPg
        '
        Me.Col_CartaoPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CartaoPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CartaoPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CartaoPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CartaoPg.Caption = "Cartão (Pg)"
        Me.Col_CartaoPg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_CartaoPg.FieldName = "Cartão"
        Me.Col_CartaoPg.Name = "Col_CartaoPg"
        Me.Col_CartaoPg.OptionsColumn.AllowEdit = False
        Me.Col_CartaoPg.OptionsColumn.AllowFocus = False
        Me.Col_CartaoPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CartaoPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CartaoPg.OptionsColumn.ReadOnly = True
        Me.Col_CartaoPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_CartaoPg.OptionsFilter.AllowFilter = False
        Me.Col_CartaoPg.Visible = True
        Me.Col_CartaoPg.VisibleIndex = 0
        Me.Col_CartaoPg.Width = 85
        '
        'Col_NomePg
        '
        Me.Col_NomePg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NomePg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NomePg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePg.Caption = "Nome Cliente"
        Me.Col_NomePg.FieldName = "Nome Cliente"
        Me.Col_NomePg.Name = "Col_NomePg"
        Me.Col_NomePg.OptionsColumn.AllowEdit = False
        Me.Col_NomePg.OptionsColumn.AllowFocus = False
        Me.Col_NomePg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePg.OptionsColumn.ReadOnly = True
        Me.Col_NomePg.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomePg.OptionsFilter.AllowFilter = False
        Me.Col_NomePg.Visible = True
        Me.Col_NomePg.VisibleIndex = 1
        Me.Col_NomePg.Width = 210
        '
        'Col_RGPg
        '
        Me.Col_RGPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_RGPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_RGPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_RGPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_RGPg.Caption = "Documento"
        Me.Col_RGPg.FieldName = "RG"
        Me.Col_RGPg.Name = "Col_RGPg"
        Me.Col_RGPg.OptionsColumn.AllowEdit = False
        Me.Col_RGPg.OptionsColumn.AllowFocus = False
        Me.Col_RGPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_RGPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_RGPg.OptionsColumn.ReadOnly = True
        Me.Col_RGPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_RGPg.OptionsFilter.AllowFilter = False
        Me.Col_RGPg.Visible = True
        Me.Col_RGPg.VisibleIndex = 2
        Me.Col_RGPg.Width = 144
        '
        'Col_TelefonePg
        '
        Me.Col_TelefonePg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TelefonePg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_TelefonePg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TelefonePg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_TelefonePg.Caption = "Telefone"
        Me.Col_TelefonePg.FieldName = "Telefone"
        Me.Col_TelefonePg.Name = "Col_TelefonePg"
        Me.Col_TelefonePg.OptionsColumn.AllowEdit = False
        Me.Col_TelefonePg.OptionsColumn.AllowFocus = False
        Me.Col_TelefonePg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_TelefonePg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_TelefonePg.OptionsColumn.ReadOnly = True
        Me.Col_TelefonePg.OptionsFilter.AllowAutoFilter = False
        Me.Col_TelefonePg.OptionsFilter.AllowFilter = False
        Me.Col_TelefonePg.Visible = True
        Me.Col_TelefonePg.VisibleIndex = 3
        Me.Col_TelefonePg.Width = 131
        '
        'Col_CaixaPg
        '
        Me.Col_CaixaPg.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CaixaPg.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CaixaPg.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CaixaPg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CaixaPg.Caption = "Caixa"
        Me.Col_CaixaPg.FieldName = "Nº Caixa"
        Me.Col_CaixaPg.Name = "Col_CaixaPg"
        Me.Col_CaixaPg.OptionsColumn.AllowEdit = False
        Me.Col_CaixaPg.OptionsColumn.AllowFocus = False
        Me.Col_CaixaPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CaixaPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CaixaPg.OptionsColumn.ReadOnly = True
        Me.Col_CaixaPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_CaixaPg.OptionsFilter.AllowFilter = False
        Me.Col_CaixaPg.Visible = True
        Me.Col_CaixaPg.VisibleIndex = 4
        Me.Col_CaixaPg.Width = 73
        '
        'Col_DataHoraPg
        '
        Me.Col_DataHoraPg.Caption = "Data/Hora"
        Me.Col_DataHoraPg.DisplayFormat.FormatString = "g"
        Me.Col_DataHoraPg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col_DataHoraPg.FieldName = "Data/Hora"
        Me.Col_DataHoraPg.Name = "Col_DataHoraPg"
        Me.Col_DataHoraPg.OptionsColumn.AllowEdit = False
        Me.Col_DataHoraPg.OptionsColumn.AllowFocus = False
        Me.Col_DataHoraPg.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataHoraPg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataHoraPg.OptionsColumn.ReadOnly = True
        Me.Col_DataHoraPg.OptionsFilter.AllowAutoFilter = False
        Me.Col_DataHoraPg.OptionsFilter.AllowFilter = False
        Me.Col_DataHoraPg.Visible = True
        Me.Col_DataHoraPg.VisibleIndex = 5
        Me.Col_DataHoraPg.Width = 112
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblMulheresSC)
        Me.GroupBox2.Controls.Add(Me.txtMulheresSC)
        Me.GroupBox2.Controls.Add(Me.lblMulheres)
        Me.GroupBox2.Controls.Add(Me.txtMulheres)
        Me.GroupBox2.Controls.Add(Me.lblTotal)
        Me.GroupBox2.Controls.Add(Me.txtTotalCartoes)
        Me.GroupBox2.Controls.Add(Me.lblPagos)
        Me.GroupBox2.Controls.Add(Me.txtPagos)
        Me.GroupBox2.Controls.Add(Me.lblHomensSC)
        Me.GroupBox2.Controls.Add(Me.txtHomensSC)
        Me.GroupBox2.Controls.Add(Me.lblHomens)
        Me.GroupBox2.Controls.Add(Me.txtHomens)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 429)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(761, 70)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'lblMulheresSC
        '
        Me.lblMulheresSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblMulheresSC.BackColor = System.Drawing.Color.Transparent
        Me.lblMulheresSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulheresSC.ForeColor = System.Drawing.Color.Magenta
        Me.lblMulheresSC.Location = New System.Drawing.Point(275, 19)
        Me.lblMulheresSC.Name = "lblMulheresSC"
        Me.lblMulheresSC.Size = New System.Drawing.Size(112, 16)
        Me.lblMulheresSC.TabIndex = 399
        Me.lblMulheresSC.Text = "S/ Consum."
        '
        'txtMulheresSC
        '
        Me.txtMulheresSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMulheresSC.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtMulheresSC.BackColor = System.Drawing.Color.Magenta
        Me.txtMulheresSC.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtMulheresSC.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtMulheresSC.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtMulheresSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMulheresSC.ForeColor = System.Drawing.Color.White
        Me.txtMulheresSC.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtMulheresSC.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtMulheresSC.Location = New System.Drawing.Point(275, 39)
        Me.txtMulheresSC.MaxLength = 50
        Me.txtMulheresSC.Name = "txtMulheresSC"
        Me.txtMulheresSC.ReadOnly = True
        Me.txtMulheresSC.Size = New System.Drawing.Size(88, 23)
        Me.txtMulheresSC.TabIndex = 2
        Me.txtMulheresSC.TabStop = False
        Me.txtMulheresSC.Text = "13"
        '
        'lblMulheres
        '
        Me.lblMulheres.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblMulheres.BackColor = System.Drawing.Color.Transparent
        Me.lblMulheres.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMulheres.ForeColor = System.Drawing.Color.Magenta
        Me.lblMulheres.Location = New System.Drawing.Point(163, 19)
        Me.lblMulheres.Name = "lblMulheres"
        Me.lblMulheres.Size = New System.Drawing.Size(96, 16)
        Me.lblMulheres.TabIndex = 397
        Me.lblMulheres.Text = "Mulheres"
        '
        'txtMulheres
        '
        Me.txtMulheres.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMulheres.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtMulheres.BackColor = System.Drawing.Color.Magenta
        Me.txtMulheres.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtMulheres.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtMulheres.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtMulheres.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMulheres.ForeColor = System.Drawing.Color.White
        Me.txtMulheres.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtMulheres.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtMulheres.Location = New System.Drawing.Point(163, 39)
        Me.txtMulheres.MaxLength = 50
        Me.txtMulheres.Name = "txtMulheres"
        Me.txtMulheres.ReadOnly = True
        Me.txtMulheres.Size = New System.Drawing.Size(88, 23)
        Me.txtMulheres.TabIndex = 1
        Me.txtMulheres.TabStop = False
        Me.txtMulheres.Text = "25"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(16, 15)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblTotal.TabIndex = 395
        Me.lblTotal.Text = "Total"
        '
        'txtTotalCartoes
        '
        Me.txtTotalCartoes.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtTotalCartoes.BackColor = System.Drawing.Color.White
        Me.txtTotalCartoes.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtTotalCartoes.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtTotalCartoes.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtTotalCartoes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCartoes.ForeColor = System.Drawing.Color.Navy
        Me.txtTotalCartoes.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtTotalCartoes.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtTotalCartoes.Location = New System.Drawing.Point(16, 35)
        Me.txtTotalCartoes.MaxLength = 50
        Me.txtTotalCartoes.Name = "txtTotalCartoes"
        Me.txtTotalCartoes.ReadOnly = True
        Me.txtTotalCartoes.Size = New System.Drawing.Size(104, 23)
        Me.txtTotalCartoes.TabIndex = 0
        Me.txtTotalCartoes.TabStop = False
        Me.txtTotalCartoes.Text = "100"
        '
        'lblPagos
        '
        Me.lblPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPagos.BackColor = System.Drawing.Color.Transparent
        Me.lblPagos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagos.ForeColor = System.Drawing.Color.Navy
        Me.lblPagos.Location = New System.Drawing.Point(635, 19)
        Me.lblPagos.Name = "lblPagos"
        Me.lblPagos.Size = New System.Drawing.Size(96, 16)
        Me.lblPagos.TabIndex = 405
        Me.lblPagos.Text = "Pagos"
        '
        'txtPagos
        '
        Me.txtPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPagos.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPagos.BackColor = System.Drawing.Color.White
        Me.txtPagos.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPagos.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPagos.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPagos.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagos.ForeColor = System.Drawing.Color.Navy
        Me.txtPagos.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPagos.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPagos.Location = New System.Drawing.Point(635, 39)
        Me.txtPagos.MaxLength = 50
        Me.txtPagos.Name = "txtPagos"
        Me.txtPagos.ReadOnly = True
        Me.txtPagos.Size = New System.Drawing.Size(104, 23)
        Me.txtPagos.TabIndex = 5
        Me.txtPagos.TabStop = False
        Me.txtPagos.Text = "32"
        '
        'lblHomensSC
        '
        Me.lblHomensSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblHomensSC.BackColor = System.Drawing.Color.Transparent
        Me.lblHomensSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomensSC.ForeColor = System.Drawing.Color.Navy
        Me.lblHomensSC.Location = New System.Drawing.Point(507, 19)
        Me.lblHomensSC.Name = "lblHomensSC"
        Me.lblHomensSC.Size = New System.Drawing.Size(96, 16)
        Me.lblHomensSC.TabIndex = 403
        Me.lblHomensSC.Text = "S/ Consum."
        '
        'txtHomensSC
        '
        Me.txtHomensSC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHomensSC.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtHomensSC.BackColor = System.Drawing.Color.Navy
        Me.txtHomensSC.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtHomensSC.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtHomensSC.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtHomensSC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomensSC.ForeColor = System.Drawing.Color.White
        Me.txtHomensSC.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtHomensSC.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtHomensSC.Location = New System.Drawing.Point(507, 39)
        Me.txtHomensSC.MaxLength = 50
        Me.txtHomensSC.Name = "txtHomensSC"
        Me.txtHomensSC.ReadOnly = True
        Me.txtHomensSC.Size = New System.Drawing.Size(88, 23)
        Me.txtHomensSC.TabIndex = 4
        Me.txtHomensSC.TabStop = False
        Me.txtHomensSC.Text = "10"
        '
        'lblHomens
        '
        Me.lblHomens.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblHomens.BackColor = System.Drawing.Color.Transparent
        Me.lblHomens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomens.ForeColor = System.Drawing.Color.Navy
        Me.lblHomens.Location = New System.Drawing.Point(395, 19)
        Me.lblHomens.Name = "lblHomens"
        Me.lblHomens.Size = New System.Drawing.Size(96, 16)
        Me.lblHomens.TabIndex = 401
        Me.lblHomens.Text = "Homens"
        '
        'txtHomens
        '
        Me.txtHomens.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtHomens.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtHomens.BackColor = System.Drawing.Color.Navy
        Me.txtHomens.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtHomens.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtHomens.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtHomens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomens.ForeColor = System.Drawing.Color.White
        Me.txtHomens.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtHomens.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtHomens.Location = New System.Drawing.Point(395, 39)
        Me.txtHomens.MaxLength = 50
        Me.txtHomens.Name = "txtHomens"
        Me.txtHomens.ReadOnly = True
        Me.txtHomens.Size = New System.Drawing.Size(88, 23)
        Me.txtHomens.TabIndex = 3
        Me.txtHomens.TabStop = False
        Me.txtHomens.Text = "45"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtDigiteAqui)
        Me.GroupBox1.Controls.Add(Me.lblCriterioBusca)
        Me.GroupBox1.Controls.Add(Me.btTodos)
        Me.GroupBox1.Controls.Add(Me.lblFiltrar)
        Me.GroupBox1.Controls.Add(Me.cbCriterioBusca)
        Me.GroupBox1.Controls.Add(Me.lblDigiteAqui)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(761, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtDigiteAqui
        '
        Me.txtDigiteAqui.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDigiteAqui.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtDigiteAqui.BackColor = System.Drawing.Color.White
        Me.txtDigiteAqui.CorDeFundo = CType(0, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtDigiteAqui.EnterTab = CType(1, Controles.TextoNumerico.SimNao)
        Me.txtDigiteAqui.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtDigiteAqui.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigiteAqui.ForeColor = System.Drawing.Color.Navy
        Me.txtDigiteAqui.Formatacao = CType(8, Controles.TextoNumerico.TipoFormatacao)
        Me.txtDigiteAqui.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtDigiteAqui.Location = New System.Drawing.Point(256, 40)
        Me.txtDigiteAqui.MaxLength = 50
        Me.txtDigiteAqui.Name = "txtDigiteAqui"
        Me.txtDigiteAqui.Size = New System.Drawing.Size(278, 23)
        Me.txtDigiteAqui.TabIndex = 0
        Me.txtDigiteAqui.Text = "11000"
        '
        'lblCriterioBusca
        '
        Me.lblCriterioBusca.BackColor = System.Drawing.Color.Transparent
        Me.lblCriterioBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriterioBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblCriterioBusca.Location = New System.Drawing.Point(16, 16)
        Me.lblCriterioBusca.Name = "lblCriterioBusca"
        Me.lblCriterioBusca.Size = New System.Drawing.Size(144, 16)
        Me.lblCriterioBusca.TabIndex = 394
        Me.lblCriterioBusca.Text = "Critério de Busca"
        '
        'btTodos
        '
        Me.btTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTodos.BackColor = System.Drawing.Color.Transparent
        Me.btTodos.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btTodos.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btTodos.Image = Nothing
        Me.btTodos.Location = New System.Drawing.Point(654, 38)
        Me.btTodos.Name = "btTodos"
        Me.btTodos.Size = New System.Drawing.Size(75, 24)
        Me.btTodos.TabIndex = 3
        Me.btTodos.Text = "Todos"
        '
        'lblFiltrar
        '
        Me.lblFiltrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.lblFiltrar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblFiltrar.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblFiltrar.Image = Nothing
        Me.lblFiltrar.Location = New System.Drawing.Point(558, 38)
        Me.lblFiltrar.Name = "lblFiltrar"
        Me.lblFiltrar.Size = New System.Drawing.Size(75, 24)
        Me.lblFiltrar.TabIndex = 2
        Me.lblFiltrar.Text = "Buscar"
        '
        'cbCriterioBusca
        '
        Me.cbCriterioBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCriterioBusca.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cbCriterioBusca.ForeColor = System.Drawing.Color.Navy
        Me.cbCriterioBusca.Items.AddRange(New Object() {"Nº Cartão", "Nome", "Telefone", "RG"})
        Me.cbCriterioBusca.Location = New System.Drawing.Point(16, 40)
        Me.cbCriterioBusca.Name = "cbCriterioBusca"
        Me.cbCriterioBusca.Size = New System.Drawing.Size(216, 24)
        Me.cbCriterioBusca.TabIndex = 1
        '
        'lblDigiteAqui
        '
        Me.lblDigiteAqui.BackColor = System.Drawing.Color.Transparent
        Me.lblDigiteAqui.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigiteAqui.ForeColor = System.Drawing.Color.Navy
        Me.lblDigiteAqui.Location = New System.Drawing.Point(256, 16)
        Me.lblDigiteAqui.Name = "lblDigiteAqui"
        Me.lblDigiteAqui.Size = New System.Drawing.Size(96, 16)
        Me.lblDigiteAqui.TabIndex = 395
        Me.lblDigiteAqui.Text = "Digite aqui"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(11, 91)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(761, 204)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCartao, Me.ColunaNomeCliente, Me.ColunaCodigoCliente, Me.ColunaConsumacao, Me.ColunaBloqueado, Me.ColunaSexo, Me.ColunaDataNascimento, Me.ColunaRG, Me.ColunaTelefone, Me.ColunaValConsumacao, Me.ColunaLimite, Me.ColunaEventoFesta, Me.Col_HoraEntrada, Me.Col_LjCliente})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCartao, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCartao
        '
        Me.ColunaCartao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCartao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCartao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCartao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCartao.Caption = "Cartão"
        Me.ColunaCartao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCartao.FieldName = "Cartão"
        Me.ColunaCartao.Name = "ColunaCartao"
        Me.ColunaCartao.OptionsColumn.AllowEdit = False
        Me.ColunaCartao.OptionsColumn.AllowFocus = False
        Me.ColunaCartao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCartao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCartao.OptionsColumn.ReadOnly = True
        Me.ColunaCartao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCartao.OptionsFilter.AllowFilter = False
        Me.ColunaCartao.Visible = True
        Me.ColunaCartao.VisibleIndex = 0
        Me.ColunaCartao.Width = 53
        '
        'ColunaNomeCliente
        '
        Me.ColunaNomeCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNomeCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNomeCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeCliente.Caption = "Nome"
        Me.ColunaNomeCliente.FieldName = "Nome Cliente"
        Me.ColunaNomeCliente.Name = "ColunaNomeCliente"
        Me.ColunaNomeCliente.OptionsColumn.AllowEdit = False
        Me.ColunaNomeCliente.OptionsColumn.AllowFocus = False
        Me.ColunaNomeCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeCliente.OptionsColumn.ReadOnly = True
        Me.ColunaNomeCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeCliente.OptionsFilter.AllowFilter = False
        Me.ColunaNomeCliente.Visible = True
        Me.ColunaNomeCliente.VisibleIndex = 1
        Me.ColunaNomeCliente.Width = 110
        '
        'ColunaCodigoCliente
        '
        Me.ColunaCodigoCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoCliente.Caption = "Fidelidade"
        Me.ColunaCodigoCliente.FieldName = "Código Cliente"
        Me.ColunaCodigoCliente.Name = "ColunaCodigoCliente"
        Me.ColunaCodigoCliente.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowFocus = False
        Me.ColunaCodigoCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoCliente.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoCliente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigoCliente.OptionsFilter.AllowFilter = False
        Me.ColunaCodigoCliente.Visible = True
        Me.ColunaCodigoCliente.VisibleIndex = 2
        Me.ColunaCodigoCliente.Width = 64
        '
        'ColunaConsumacao
        '
        Me.ColunaConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaConsumacao.Caption = "Cons."
        Me.ColunaConsumacao.FieldName = "Consumação"
        Me.ColunaConsumacao.Name = "ColunaConsumacao"
        Me.ColunaConsumacao.OptionsColumn.AllowEdit = False
        Me.ColunaConsumacao.OptionsColumn.AllowFocus = False
        Me.ColunaConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConsumacao.OptionsColumn.ReadOnly = True
        Me.ColunaConsumacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaConsumacao.OptionsFilter.AllowFilter = False
        Me.ColunaConsumacao.Visible = True
        Me.ColunaConsumacao.VisibleIndex = 3
        Me.ColunaConsumacao.Width = 38
        '
        'ColunaBloqueado
        '
        Me.ColunaBloqueado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaBloqueado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaBloqueado.Caption = "Bloq."
        Me.ColunaBloqueado.FieldName = "Bloqueado"
        Me.ColunaBloqueado.Name = "ColunaBloqueado"
        Me.ColunaBloqueado.OptionsColumn.AllowEdit = False
        Me.ColunaBloqueado.OptionsColumn.AllowFocus = False
        Me.ColunaBloqueado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueado.OptionsColumn.ReadOnly = True
        Me.ColunaBloqueado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaBloqueado.OptionsFilter.AllowFilter = False
        Me.ColunaBloqueado.Visible = True
        Me.ColunaBloqueado.VisibleIndex = 5
        Me.ColunaBloqueado.Width = 36
        '
        'ColunaSexo
        '
        Me.ColunaSexo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSexo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSexo.Caption = "Homem"
        Me.ColunaSexo.FieldName = "Homem"
        Me.ColunaSexo.Name = "ColunaSexo"
        Me.ColunaSexo.OptionsColumn.AllowEdit = False
        Me.ColunaSexo.OptionsColumn.AllowFocus = False
        Me.ColunaSexo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaSexo.OptionsColumn.ReadOnly = True
        Me.ColunaSexo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSexo.OptionsFilter.AllowFilter = False
        Me.ColunaSexo.Visible = True
        Me.ColunaSexo.VisibleIndex = 4
        Me.ColunaSexo.Width = 46
        '
        'ColunaDataNascimento
        '
        Me.ColunaDataNascimento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataNascimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataNascimento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataNascimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataNascimento.Caption = "Nascimento"
        Me.ColunaDataNascimento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ColunaDataNascimento.FieldName = "Nascimento"
        Me.ColunaDataNascimento.Name = "ColunaDataNascimento"
        Me.ColunaDataNascimento.OptionsColumn.AllowEdit = False
        Me.ColunaDataNascimento.OptionsColumn.AllowFocus = False
        Me.ColunaDataNascimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataNascimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataNascimento.OptionsColumn.ReadOnly = True
        Me.ColunaDataNascimento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDataNascimento.OptionsFilter.AllowFilter = False
        Me.ColunaDataNascimento.Visible = True
        Me.ColunaDataNascimento.VisibleIndex = 10
        Me.ColunaDataNascimento.Width = 67
        '
        'ColunaRG
        '
        Me.ColunaRG.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaRG.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaRG.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaRG.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaRG.Caption = "RG"
        Me.ColunaRG.FieldName = "RG"
        Me.ColunaRG.Name = "ColunaRG"
        Me.ColunaRG.OptionsColumn.AllowEdit = False
        Me.ColunaRG.OptionsColumn.AllowFocus = False
        Me.ColunaRG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.ReadOnly = True
        Me.ColunaRG.OptionsFilter.AllowAutoFilter = False
        Me.ColunaRG.OptionsFilter.AllowFilter = False
        Me.ColunaRG.Visible = True
        Me.ColunaRG.VisibleIndex = 6
        Me.ColunaRG.Width = 74
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.AllowFocus = False
        Me.ColunaTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 7
        Me.ColunaTelefone.Width = 71
        '
        'ColunaValConsumacao
        '
        Me.ColunaValConsumacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValConsumacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValConsumacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValConsumacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValConsumacao.Caption = "Val. Cons"
        Me.ColunaValConsumacao.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaValConsumacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValConsumacao.FieldName = "Valor Consumação"
        Me.ColunaValConsumacao.Name = "ColunaValConsumacao"
        Me.ColunaValConsumacao.OptionsColumn.AllowEdit = False
        Me.ColunaValConsumacao.OptionsColumn.AllowFocus = False
        Me.ColunaValConsumacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValConsumacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValConsumacao.OptionsColumn.ReadOnly = True
        Me.ColunaValConsumacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValConsumacao.OptionsFilter.AllowFilter = False
        Me.ColunaValConsumacao.Visible = True
        Me.ColunaValConsumacao.VisibleIndex = 8
        Me.ColunaValConsumacao.Width = 67
        '
        'ColunaLimite
        '
        Me.ColunaLimite.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLimite.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLimite.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLimite.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaLimite.Caption = "Limite"
        Me.ColunaLimite.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaLimite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaLimite.FieldName = "Limite"
        Me.ColunaLimite.Name = "ColunaLimite"
        Me.ColunaLimite.OptionsColumn.AllowEdit = False
        Me.ColunaLimite.OptionsColumn.AllowFocus = False
        Me.ColunaLimite.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLimite.OptionsColumn.ReadOnly = True
        Me.ColunaLimite.OptionsFilter.AllowAutoFilter = False
        Me.ColunaLimite.OptionsFilter.AllowFilter = False
        Me.ColunaLimite.Visible = True
        Me.ColunaLimite.VisibleIndex = 9
        Me.ColunaLimite.Width = 54
        '
        'ColunaEventoFesta
        '
        Me.ColunaEventoFesta.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEventoFesta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaEventoFesta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEventoFesta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaEventoFesta.Caption = "Evento/Festa"
        Me.ColunaEventoFesta.FieldName = "Evento"
        Me.ColunaEventoFesta.Name = "ColunaEventoFesta"
        Me.ColunaEventoFesta.OptionsColumn.AllowEdit = False
        Me.ColunaEventoFesta.OptionsColumn.AllowFocus = False
        Me.ColunaEventoFesta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEventoFesta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEventoFesta.OptionsColumn.ReadOnly = True
        Me.ColunaEventoFesta.OptionsFilter.AllowAutoFilter = False
        Me.ColunaEventoFesta.OptionsFilter.AllowFilter = False
        Me.ColunaEventoFesta.Width = 175
        '
        'Col_HoraEntrada
        '
        Me.Col_HoraEntrada.AppearanceCell.Options.UseTextOptions = True
        Me.Col_HoraEntrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_HoraEntrada.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_HoraEntrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_HoraEntrada.Caption = "Hr Entrada"
        Me.Col_HoraEntrada.DisplayFormat.FormatString = "t"
        Me.Col_HoraEntrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.Col_HoraEntrada.FieldName = "Hora Entrada"
        Me.Col_HoraEntrada.Name = "Col_HoraEntrada"
        Me.Col_HoraEntrada.OptionsColumn.AllowEdit = False
        Me.Col_HoraEntrada.OptionsColumn.AllowFocus = False
        Me.Col_HoraEntrada.OptionsColumn.ReadOnly = True
        Me.Col_HoraEntrada.OptionsFilter.AllowAutoFilter = False
        Me.Col_HoraEntrada.OptionsFilter.AllowFilter = False
        Me.Col_HoraEntrada.Visible = True
        Me.Col_HoraEntrada.VisibleIndex = 11
        Me.Col_HoraEntrada.Width = 73
        '
        'Col_LjCliente
        '
        Me.Col_LjCliente.Caption = "Lj Cliente"
        Me.Col_LjCliente.FieldName = "Loja Cliente"
        Me.Col_LjCliente.Name = "Col_LjCliente"
        Me.Col_LjCliente.OptionsColumn.AllowEdit = False
        Me.Col_LjCliente.OptionsColumn.AllowFocus = False
        Me.Col_LjCliente.OptionsColumn.ReadOnly = True
        Me.Col_LjCliente.OptionsFilter.AllowAutoFilter = False
        Me.Col_LjCliente.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTaxaEntrega)
        Me.GroupBox3.Controls.Add(Me.txtNumeroItens)
        Me.GroupBox3.Controls.Add(Me.txtTotal)
        Me.GroupBox3.Controls.Add(Me.txtServico)
        Me.GroupBox3.Controls.Add(Me.txtDesconto)
        Me.GroupBox3.Controls.Add(Me.txtSubtotal)
        Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox3.Location = New System.Drawing.Point(176, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 100)
        Me.GroupBox3.TabIndex = 396
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Totais"
        Me.GroupBox3.Visible = False
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(104, 72)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(80, 16)
        Me.txtTaxaEntrega.TabIndex = 5
        Me.txtTaxaEntrega.Text = "Label3"
        Me.txtTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroItens
        '
        Me.txtNumeroItens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumeroItens.Location = New System.Drawing.Point(104, 48)
        Me.txtNumeroItens.Name = "txtNumeroItens"
        Me.txtNumeroItens.Size = New System.Drawing.Size(80, 16)
        Me.txtNumeroItens.TabIndex = 4
        Me.txtNumeroItens.Text = "Label1"
        Me.txtNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal
        '
        Me.txtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTotal.Location = New System.Drawing.Point(104, 24)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(80, 16)
        Me.txtTotal.TabIndex = 3
        Me.txtTotal.Text = "Label1"
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtServico
        '
        Me.txtServico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtServico.Location = New System.Drawing.Point(16, 72)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(80, 16)
        Me.txtServico.TabIndex = 2
        Me.txtServico.Text = "Label1"
        Me.txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDesconto.Location = New System.Drawing.Point(16, 48)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(80, 16)
        Me.txtDesconto.TabIndex = 1
        Me.txtDesconto.Text = "Label1"
        Me.txtDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubtotal
        '
        Me.txtSubtotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSubtotal.Location = New System.Drawing.Point(16, 24)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(80, 16)
        Me.txtSubtotal.TabIndex = 0
        Me.txtSubtotal.Text = "Label1"
        Me.txtSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PowerButton1.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton1.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PowerButton1.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButton1.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton1.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PowerButton1.Location = New System.Drawing.Point(192, 0)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(608, 30)
        Me.PowerButton1.TabIndex = 434
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1.TextMargins = "0;0;10;0"
        Me.PowerButton1.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PowerButton2.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PowerButton2.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButton2.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton2.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButton2.ImageMargins = "3;0;0;0"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PowerButton2.Location = New System.Drawing.Point(464, 555)
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(216, 19)
        Me.PowerButton2.TabIndex = 430
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbBarraRodape.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbBarraRodape.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraRodape.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 555)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(464, 19)
        Me.PbBarraRodape.TabIndex = 429
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "DEL - Cancela Cartão  |  F5 - Bloqueia Cartão  |  F6 - Tira Consumação  |  F7 - Troca Sexo"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbarraOperador
        '
        Me.PbarraOperador.Active = False
        Me.PbarraOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbarraOperador.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbarraOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PbarraOperador.BorderColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.PbarraOperador.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbarraOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbarraOperador.DisabledGradient = True
        Me.PbarraOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbarraOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbarraOperador.DownBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbarraOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbarraOperador.DownGradient = True
        Me.PbarraOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(247, 218, 124)
        Me.PbarraOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(232, 127, 8)
        Me.PbarraOperador.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbarraOperador.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbarraOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbarraOperador.ForeColor = System.Drawing.Color.Navy
        Me.PbarraOperador.Gradient = True
        Me.PbarraOperador.GradientColor1 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.PbarraOperador.GradientColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.PbarraOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbarraOperador.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbarraOperador.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbarraOperador.ImageMargins = "3;0;0;0"
        Me.PbarraOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(255, 0, 255)
        Me.PbarraOperador.Location = New System.Drawing.Point(672, 555)
        Me.PbarraOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbarraOperador.MenuForeColor = System.Drawing.Color.Navy
        Me.PbarraOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.PbarraOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbarraOperador.MouseInGradient = True
        Me.PbarraOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PbarraOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(247, 192, 91)
        Me.PbarraOperador.Name = "PbarraOperador"
        Me.PbarraOperador.ShowDefaultBorder = False
        Me.PbarraOperador.ShowMenuButtonTriangle = False
        Me.PbarraOperador.Size = New System.Drawing.Size(128, 19)
        Me.PbarraOperador.TabIndex = 427
        Me.PbarraOperador.TabStop = False
        Me.PbarraOperador.Text = "FULANO DE TAL"
        Me.PbarraOperador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbarraOperador.TextMargins = "0;0;8;0"
        Me.PbarraOperador.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000.0R
        Me.Timer1.SynchronizingObject = Me
        '
        'FRM_Procura_Cartoes_Portaria
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(800, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbarraOperador)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Procura_Cartoes_Portaria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procura Cartões Portaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GbAguarde.ResumeLayout(False)
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
