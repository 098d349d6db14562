Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Contas_Pagar))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonPagamento = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuEfetuaPgto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaPgto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoPgto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNControle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCredor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPlano1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPlano2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDtVcto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHistorico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.lbla = New System.Windows.Forms.Label
        Me.txtBuscaRapida2 = New Controles.TextoNumerico
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkInvestimento = New DevExpress.XtraEditors.CheckEdit
        Me.txtNumeroControle = New System.Windows.Forms.Label
        Me.txtDataRegistro = New System.Windows.Forms.Label
        Me.txtDataVcto = New Controles.TextoNumerico
        Me.lblDataRegistro2 = New System.Windows.Forms.Label
        Me.txtCodigoBarras = New Controles.TextoNumerico
        Me.txtDocumento = New Controles.TextoNumerico
        Me.lblDocumento = New System.Windows.Forms.Label
        Me.txtCredor = New Controles.TextoNumerico
        Me.lblCredor = New System.Windows.Forms.Label
        Me.lblDataEmissao = New System.Windows.Forms.Label
        Me.txtDataEmissao = New Controles.TextoNumerico
        Me.lblPlanoContas2 = New System.Windows.Forms.Label
        Me.lblNumeroControle2 = New System.Windows.Forms.Label
        Me.txtPlanoContas1 = New Controles.TextoNumerico
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador2 = New System.Windows.Forms.Label
        Me.txtPlanoContas2 = New Controles.TextoNumerico
        Me.txtBanco = New Controles.TextoNumerico
        Me.lblBanco = New System.Windows.Forms.Label
        Me.txtValor = New Controles.TextoNumerico
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblPlanoContas1 = New System.Windows.Forms.Label
        Me.lblCodigoBarras = New System.Windows.Forms.Label
        Me.lblDataVcto = New System.Windows.Forms.Label
        Me.txtHistorico = New Controles.TextoNumerico
        Me.lblHistorico = New System.Windows.Forms.Label
        Me.chkFrete = New DevExpress.XtraEditors.CheckEdit
        Me.txtCodigoContaPagamento = New Controles.TextoNumerico
        Me.txtContaPagamento = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEmissaoPagamento = New Controles.TextoNumerico
        Me.txtDataPagamento = New Controles.TextoNumerico
        Me.txtCheque = New Controles.TextoNumerico
        Me.txtValorPagamento = New Controles.TextoNumerico
        Me.lblEmissaoPgto2 = New System.Windows.Forms.Label
        Me.lblCheque2 = New System.Windows.Forms.Label
        Me.lblValorPagamento2 = New System.Windows.Forms.Label
        Me.lblDataPgto2 = New System.Windows.Forms.Label
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCriaOutraIgual = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.OutlookBar1 = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelSintegra = New Stimulsoft.Controls.StiOutlookPanel
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOutras = New Controles.TextoNumerico
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtIsenta = New Controles.TextoNumerico
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cbModalidade = New Stimulsoft.Controls.StiComboBox
        Me.txtBaseCalculo = New Controles.TextoNumerico
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCFOP = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSubserieNF = New Controles.TextoNumerico
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSerieNF = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtModeloNF = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUF = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtIE = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtValorICMS = New Controles.TextoNumerico
        Me.OutlookPanelPagamento = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkPagamento = New DevExpress.XtraEditors.CheckEdit
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookBar1.SuspendLayout()
        Me.OutlookPanelSintegra.SuspendLayout()
        Me.OutlookPanelPagamento.SuspendLayout()
        CType(Me.chkPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdWindowsDefault
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(408, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(320, 32)
        Me.PowerButton7.TabIndex = 14
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PowerButtonPagamento
        '
        Me.PowerButtonPagamento.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButtonPagamento.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonPagamento.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonPagamento.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButtonPagamento.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonPagamento.DisabledGradient = True
        Me.PowerButtonPagamento.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonPagamento.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonPagamento.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonPagamento.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonPagamento.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonPagamento.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonPagamento.DownGradient = True
        Me.PowerButtonPagamento.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonPagamento.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonPagamento.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButtonPagamento.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonPagamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonPagamento.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonPagamento.Gradient = True
        Me.PowerButtonPagamento.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonPagamento.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonPagamento.Image = CType(resources.GetObject("PowerButtonPagamento.Image"), System.Drawing.Image)
        Me.PowerButtonPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonPagamento.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButtonPagamento.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButtonPagamento.ImageMargins = "5;2;5;5"
        Me.PowerButtonPagamento.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonPagamento.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonPagamento.Menu = True
        Me.PowerButtonPagamento.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButtonPagamento.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonPagamento.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonPagamento.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuEfetuaPgto, Me.PbMenuCancelaPgto})
        Me.PowerButtonPagamento.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButtonPagamento.MenuSidebar = True
        Me.PowerButtonPagamento.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonPagamento.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonPagamento.MouseInGradient = True
        Me.PowerButtonPagamento.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonPagamento.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonPagamento.Name = "PowerButtonPagamento"
        Me.PowerButtonPagamento.ShowDefaultBorder = False
        Me.PowerButtonPagamento.Size = New System.Drawing.Size(120, 32)
        Me.PowerButtonPagamento.TabIndex = 12
        Me.PowerButtonPagamento.TabStop = False
        Me.PowerButtonPagamento.Text = "Pagamen&to"
        Me.PowerButtonPagamento.TextMargins = "0;0;-16;0"
        Me.PowerButtonPagamento.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PbMenuEfetuaPgto
        '
        Me.PbMenuEfetuaPgto.Index = 0
        Me.PbMenuEfetuaPgto.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuEfetuaPgto.Text = "Efetua Pagamento"
        '
        'PbMenuCancelaPgto
        '
        Me.PbMenuCancelaPgto.Index = 1
        Me.PbMenuCancelaPgto.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuCancelaPgto.Text = "Cancela Pagamento"
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButtonProximo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonProximo.DisabledGradient = True
        Me.PowerButtonProximo.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonProximo.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonProximo.DownGradient = True
        Me.PowerButtonProximo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonProximo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButtonProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(324, 0)
        Me.PowerButtonProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButtonProximo.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonProximo.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PowerButtonProximo.MenuSidebar = True
        Me.PowerButtonProximo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonProximo.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonProximo.MouseInGradient = True
        Me.PowerButtonProximo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonProximo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonProximo.Name = "PowerButtonProximo"
        Me.PowerButtonProximo.ShowDefaultBorder = False
        Me.PowerButtonProximo.Size = New System.Drawing.Size(88, 32)
        Me.PowerButtonProximo.TabIndex = 11
        Me.PowerButtonProximo.TabStop = False
        Me.PowerButtonProximo.Text = "&Próximo"
        Me.PowerButtonProximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonProximo.TextMargins = "0;0;8;0"
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdWindowsDefault
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(728, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdWindowsDefault
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 15
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButtonAnterior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonAnterior.DisabledGradient = True
        Me.PowerButtonAnterior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonAnterior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonAnterior.DownGradient = True
        Me.PowerButtonAnterior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonAnterior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButtonAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(240, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButtonAnterior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonAnterior.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButtonAnterior.MenuSidebar = True
        Me.PowerButtonAnterior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonAnterior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonAnterior.MouseInGradient = True
        Me.PowerButtonAnterior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonAnterior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonAnterior.Name = "PowerButtonAnterior"
        Me.PowerButtonAnterior.ShowDefaultBorder = False
        Me.PowerButtonAnterior.Size = New System.Drawing.Size(84, 32)
        Me.PowerButtonAnterior.TabIndex = 10
        Me.PowerButtonAnterior.TabStop = False
        Me.PowerButtonAnterior.Text = "&Anterior"
        Me.PowerButtonAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonAnterior.TextMargins = "0;0;8;0"
        Me.PowerButtonAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(10, 352)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(539, 212)
        Me.GridControl2.TabIndex = 2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoPgto, Me.ColunaNControle, Me.ColunaCredor, Me.ColunaPlano1, Me.ColunaPlano2, Me.ColunaValor, Me.ColunaDtVcto, Me.ColunaHistorico})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaNControle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoPgto
        '
        Me.ColunaCodigoPgto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoPgto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoPgto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigoPgto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCodigoPgto.Caption = "Pg"
        Me.ColunaCodigoPgto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigoPgto.FieldName = "Pagamento"
        Me.ColunaCodigoPgto.Name = "ColunaCodigoPgto"
        Me.ColunaCodigoPgto.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoPgto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCodigoPgto.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoPgto.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoPgto.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColunaCodigoPgto.Visible = True
        Me.ColunaCodigoPgto.VisibleIndex = 0
        Me.ColunaCodigoPgto.Width = 29
        '
        'ColunaNControle
        '
        Me.ColunaNControle.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNControle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNControle.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNControle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNControle.Caption = "Ctrl"
        Me.ColunaNControle.FieldName = "N Controle"
        Me.ColunaNControle.Name = "ColunaNControle"
        Me.ColunaNControle.OptionsColumn.AllowEdit = False
        Me.ColunaNControle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaNControle.OptionsColumn.ReadOnly = True
        Me.ColunaNControle.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNControle.OptionsFilter.AllowFilter = False
        Me.ColunaNControle.Visible = True
        Me.ColunaNControle.VisibleIndex = 1
        Me.ColunaNControle.Width = 60
        '
        'ColunaCredor
        '
        Me.ColunaCredor.Caption = "Credor"
        Me.ColunaCredor.FieldName = "Credor"
        Me.ColunaCredor.Name = "ColunaCredor"
        Me.ColunaCredor.OptionsColumn.AllowEdit = False
        Me.ColunaCredor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaCredor.OptionsColumn.ReadOnly = True
        Me.ColunaCredor.Visible = True
        Me.ColunaCredor.VisibleIndex = 2
        Me.ColunaCredor.Width = 115
        '
        'ColunaPlano1
        '
        Me.ColunaPlano1.Caption = "Plano 1"
        Me.ColunaPlano1.FieldName = "Plano de Contas"
        Me.ColunaPlano1.Name = "ColunaPlano1"
        Me.ColunaPlano1.OptionsColumn.AllowEdit = False
        Me.ColunaPlano1.OptionsColumn.ReadOnly = True
        Me.ColunaPlano1.Visible = True
        Me.ColunaPlano1.VisibleIndex = 4
        Me.ColunaPlano1.Width = 94
        '
        'ColunaPlano2
        '
        Me.ColunaPlano2.Caption = "Plano 2"
        Me.ColunaPlano2.FieldName = "Plano de Contas2"
        Me.ColunaPlano2.Name = "ColunaPlano2"
        Me.ColunaPlano2.OptionsColumn.AllowEdit = False
        Me.ColunaPlano2.OptionsColumn.ReadOnly = True
        Me.ColunaPlano2.Visible = True
        Me.ColunaPlano2.VisibleIndex = 5
        Me.ColunaPlano2.Width = 96
        '
        'ColunaValor
        '
        Me.ColunaValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.Caption = "Valor"
        Me.ColunaValor.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValor.FieldName = "Valor"
        Me.ColunaValor.Name = "ColunaValor"
        Me.ColunaValor.OptionsColumn.AllowEdit = False
        Me.ColunaValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaValor.OptionsColumn.ReadOnly = True
        Me.ColunaValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaValor.Visible = True
        Me.ColunaValor.VisibleIndex = 3
        Me.ColunaValor.Width = 66
        '
        'ColunaDtVcto
        '
        Me.ColunaDtVcto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDtVcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDtVcto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDtVcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDtVcto.Caption = "Vencimento"
        Me.ColunaDtVcto.DisplayFormat.FormatString = "d"
        Me.ColunaDtVcto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDtVcto.FieldName = "Data Vencimento"
        Me.ColunaDtVcto.Name = "ColunaDtVcto"
        Me.ColunaDtVcto.OptionsColumn.AllowEdit = False
        Me.ColunaDtVcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaDtVcto.OptionsColumn.ReadOnly = True
        Me.ColunaDtVcto.Visible = True
        Me.ColunaDtVcto.VisibleIndex = 6
        Me.ColunaDtVcto.Width = 77
        '
        'ColunaHistorico
        '
        Me.ColunaHistorico.Caption = "Histórico"
        Me.ColunaHistorico.FieldName = "Histórico1"
        Me.ColunaHistorico.Name = "ColunaHistorico"
        Me.ColunaHistorico.OptionsColumn.AllowEdit = False
        Me.ColunaHistorico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaHistorico.OptionsColumn.ReadOnly = True
        Me.ColunaHistorico.Width = 225
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(472, 17)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 4
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Nº Controle", "Credor", "Valor", "Data Vencimento", "Histórico", "Nº Documento"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(232, 18)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 21)
        Me.cBoxPesquisa.TabIndex = 2
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 18)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(80, 21)
        Me.txtBuscaRapida.TabIndex = 0
        Me.txtBuscaRapida.Text = ""
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(416, 17)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        '
        'lbla
        '
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(106, 17)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(12, 20)
        Me.lbla.TabIndex = 96
        Me.lbla.Text = "à"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuscaRapida2
        '
        Me.txtBuscaRapida2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtBuscaRapida2.Enabled = False
        Me.txtBuscaRapida2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida2.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBuscaRapida2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida2.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida2.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataCurta
        Me.txtBuscaRapida2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtBuscaRapida2.Location = New System.Drawing.Point(128, 18)
        Me.txtBuscaRapida2.MaxLength = 10
        Me.txtBuscaRapida2.Name = "txtBuscaRapida2"
        Me.txtBuscaRapida2.Size = New System.Drawing.Size(80, 21)
        Me.txtBuscaRapida2.TabIndex = 1
        Me.txtBuscaRapida2.Text = ""
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdWindowsDefault
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 623)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdWindowsDefault
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(794, 17)
        Me.PowerButton4.TabIndex = 16
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "F2 - Pesquisa (Credor, Plano de Contas 1 e 2)   |   F3 - Inserir   |   F4 - Cancel" & _
            "ar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   "
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;-2;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 0
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "&Clientes"
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Index = 1
        Me.PowerButtonMenuItem12.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 2
        Me.PowerButtonMenuItem13.Text = "&Produtos"
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(8, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(560, 574)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.Controls.Add(Me.lbla)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkInvestimento)
        Me.GroupBox1.Controls.Add(Me.txtNumeroControle)
        Me.GroupBox1.Controls.Add(Me.txtDataRegistro)
        Me.GroupBox1.Controls.Add(Me.txtDataVcto)
        Me.GroupBox1.Controls.Add(Me.lblDataRegistro2)
        Me.GroupBox1.Controls.Add(Me.txtCodigoBarras)
        Me.GroupBox1.Controls.Add(Me.txtDocumento)
        Me.GroupBox1.Controls.Add(Me.lblDocumento)
        Me.GroupBox1.Controls.Add(Me.txtCredor)
        Me.GroupBox1.Controls.Add(Me.lblCredor)
        Me.GroupBox1.Controls.Add(Me.lblDataEmissao)
        Me.GroupBox1.Controls.Add(Me.txtDataEmissao)
        Me.GroupBox1.Controls.Add(Me.lblPlanoContas2)
        Me.GroupBox1.Controls.Add(Me.lblNumeroControle2)
        Me.GroupBox1.Controls.Add(Me.txtPlanoContas1)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador2)
        Me.GroupBox1.Controls.Add(Me.txtPlanoContas2)
        Me.GroupBox1.Controls.Add(Me.txtBanco)
        Me.GroupBox1.Controls.Add(Me.lblBanco)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Controls.Add(Me.lblValor)
        Me.GroupBox1.Controls.Add(Me.lblPlanoContas1)
        Me.GroupBox1.Controls.Add(Me.lblCodigoBarras)
        Me.GroupBox1.Controls.Add(Me.lblDataVcto)
        Me.GroupBox1.Controls.Add(Me.txtHistorico)
        Me.GroupBox1.Controls.Add(Me.lblHistorico)
        Me.GroupBox1.Controls.Add(Me.chkFrete)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'chkInvestimento
        '
        Me.chkInvestimento.Location = New System.Drawing.Point(109, 129)
        Me.chkInvestimento.Name = "chkInvestimento"
        Me.chkInvestimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkInvestimento.Properties.Appearance.Options.UseForeColor = True
        Me.chkInvestimento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkInvestimento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkInvestimento.Properties.Caption = "Investimento"
        Me.chkInvestimento.Size = New System.Drawing.Size(88, 18)
        Me.chkInvestimento.TabIndex = 4
        '
        'txtNumeroControle
        '
        Me.txtNumeroControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroControle.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroControle.Location = New System.Drawing.Point(96, 48)
        Me.txtNumeroControle.Name = "txtNumeroControle"
        Me.txtNumeroControle.Size = New System.Drawing.Size(96, 12)
        Me.txtNumeroControle.TabIndex = 218
        Me.txtNumeroControle.Text = "1234"
        Me.txtNumeroControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataRegistro
        '
        Me.txtDataRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataRegistro.ForeColor = System.Drawing.Color.Navy
        Me.txtDataRegistro.Location = New System.Drawing.Point(96, 24)
        Me.txtDataRegistro.Name = "txtDataRegistro"
        Me.txtDataRegistro.Size = New System.Drawing.Size(80, 12)
        Me.txtDataRegistro.TabIndex = 215
        Me.txtDataRegistro.Text = "10/06/2005"
        Me.txtDataRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataVcto
        '
        Me.txtDataVcto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVcto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtDataVcto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataVcto.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtDataVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVcto.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVcto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataVcto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDataVcto.Location = New System.Drawing.Point(288, 88)
        Me.txtDataVcto.MaxLength = 10
        Me.txtDataVcto.Name = "txtDataVcto"
        Me.txtDataVcto.Size = New System.Drawing.Size(96, 20)
        Me.txtDataVcto.TabIndex = 1
        Me.txtDataVcto.Tag = "OBRIGATORIO"
        Me.txtDataVcto.Text = "11/11/2005"
        '
        'lblDataRegistro2
        '
        Me.lblDataRegistro2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataRegistro2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataRegistro2.Location = New System.Drawing.Point(16, 24)
        Me.lblDataRegistro2.Name = "lblDataRegistro2"
        Me.lblDataRegistro2.Size = New System.Drawing.Size(80, 12)
        Me.lblDataRegistro2.TabIndex = 167
        Me.lblDataRegistro2.Text = "Data Registro :"
        Me.lblDataRegistro2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCodigoBarras.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBarras.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBarras.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBarras.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCodigoBarras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigoBarras.Location = New System.Drawing.Point(16, 168)
        Me.txtCodigoBarras.MaxLength = 50
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(232, 20)
        Me.txtCodigoBarras.TabIndex = 7
        Me.txtCodigoBarras.Tag = "OBRIGATORIO"
        Me.txtCodigoBarras.Text = "987.654.321./001450-0464"
        '
        'txtDocumento
        '
        Me.txtDocumento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDocumento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtDocumento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDocumento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.ForeColor = System.Drawing.Color.Navy
        Me.txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtDocumento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDocumento.Location = New System.Drawing.Point(288, 168)
        Me.txtDocumento.MaxLength = 50
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(232, 20)
        Me.txtDocumento.TabIndex = 8
        Me.txtDocumento.Tag = "OBRIGATORIO"
        Me.txtDocumento.Text = "123.455.789/001"
        '
        'lblDocumento
        '
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDocumento.Location = New System.Drawing.Point(288, 152)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(80, 12)
        Me.lblDocumento.TabIndex = 158
        Me.lblDocumento.Text = "Nº Documento"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCredor
        '
        Me.txtCredor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCredor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCredor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCredor.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCredor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredor.ForeColor = System.Drawing.Color.Navy
        Me.txtCredor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCredor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCredor.Location = New System.Drawing.Point(16, 88)
        Me.txtCredor.MaxLength = 100
        Me.txtCredor.Name = "txtCredor"
        Me.txtCredor.Size = New System.Drawing.Size(232, 20)
        Me.txtCredor.TabIndex = 0
        Me.txtCredor.Tag = "OBRIGATORIO"
        Me.txtCredor.Text = "FORNECEDOR EXEMPLO S/A"
        '
        'lblCredor
        '
        Me.lblCredor.BackColor = System.Drawing.Color.Transparent
        Me.lblCredor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCredor.Location = New System.Drawing.Point(16, 72)
        Me.lblCredor.Name = "lblCredor"
        Me.lblCredor.Size = New System.Drawing.Size(72, 12)
        Me.lblCredor.TabIndex = 156
        Me.lblCredor.Text = "Credor"
        Me.lblCredor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataEmissao
        '
        Me.lblDataEmissao.BackColor = System.Drawing.Color.Transparent
        Me.lblDataEmissao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataEmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataEmissao.Location = New System.Drawing.Point(424, 72)
        Me.lblDataEmissao.Name = "lblDataEmissao"
        Me.lblDataEmissao.Size = New System.Drawing.Size(80, 12)
        Me.lblDataEmissao.TabIndex = 154
        Me.lblDataEmissao.Text = "Data Emissão"
        Me.lblDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEmissao
        '
        Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDataEmissao.Location = New System.Drawing.Point(424, 88)
        Me.txtDataEmissao.MaxLength = 10
        Me.txtDataEmissao.Name = "txtDataEmissao"
        Me.txtDataEmissao.Size = New System.Drawing.Size(96, 20)
        Me.txtDataEmissao.TabIndex = 2
        Me.txtDataEmissao.Tag = "OBRIGATORIO"
        Me.txtDataEmissao.Text = "10/10/2005"
        '
        'lblPlanoContas2
        '
        Me.lblPlanoContas2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas2.Location = New System.Drawing.Point(288, 192)
        Me.lblPlanoContas2.Name = "lblPlanoContas2"
        Me.lblPlanoContas2.Size = New System.Drawing.Size(104, 12)
        Me.lblPlanoContas2.TabIndex = 140
        Me.lblPlanoContas2.Text = "Plano de Contas 2"
        Me.lblPlanoContas2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumeroControle2
        '
        Me.lblNumeroControle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroControle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumeroControle2.Location = New System.Drawing.Point(16, 48)
        Me.lblNumeroControle2.Name = "lblNumeroControle2"
        Me.lblNumeroControle2.Size = New System.Drawing.Size(104, 12)
        Me.lblNumeroControle2.TabIndex = 95
        Me.lblNumeroControle2.Text = "Nº Controle :"
        Me.lblNumeroControle2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas1
        '
        Me.txtPlanoContas1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtPlanoContas1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas1.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtPlanoContas1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlanoContas1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtPlanoContas1.Location = New System.Drawing.Point(16, 208)
        Me.txtPlanoContas1.MaxLength = 100
        Me.txtPlanoContas1.Name = "txtPlanoContas1"
        Me.txtPlanoContas1.ReadOnly = True
        Me.txtPlanoContas1.Size = New System.Drawing.Size(232, 20)
        Me.txtPlanoContas1.TabIndex = 9
        Me.txtPlanoContas1.Tag = "OBRIGATORIO"
        Me.txtPlanoContas1.Text = ""
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(384, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(72, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(288, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualizacao :"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(352, 48)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(160, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CARLOS PEREIRA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador2
        '
        Me.lblOperador2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador2.Location = New System.Drawing.Point(288, 48)
        Me.lblOperador2.Name = "lblOperador2"
        Me.lblOperador2.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador2.TabIndex = 213
        Me.lblOperador2.Text = "Operador :"
        Me.lblOperador2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlanoContas2
        '
        Me.txtPlanoContas2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.BackColor = System.Drawing.Color.White
        Me.txtPlanoContas2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtPlanoContas2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlanoContas2.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtPlanoContas2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanoContas2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlanoContas2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlanoContas2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtPlanoContas2.Location = New System.Drawing.Point(288, 208)
        Me.txtPlanoContas2.MaxLength = 100
        Me.txtPlanoContas2.Name = "txtPlanoContas2"
        Me.txtPlanoContas2.ReadOnly = True
        Me.txtPlanoContas2.Size = New System.Drawing.Size(232, 20)
        Me.txtPlanoContas2.TabIndex = 10
        Me.txtPlanoContas2.Tag = "OBRIGATORIO"
        Me.txtPlanoContas2.Text = ""
        '
        'txtBanco
        '
        Me.txtBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtBanco.Location = New System.Drawing.Point(288, 128)
        Me.txtBanco.MaxLength = 50
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.Size = New System.Drawing.Size(232, 20)
        Me.txtBanco.TabIndex = 6
        Me.txtBanco.Text = "BANCO BRASIL"
        '
        'lblBanco
        '
        Me.lblBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBanco.Location = New System.Drawing.Point(288, 112)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(112, 12)
        Me.lblBanco.TabIndex = 181
        Me.lblBanco.Text = "Banco p/ Pagto"
        Me.lblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValor
        '
        Me.txtValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.ForeColor = System.Drawing.Color.Navy
        Me.txtValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtValor.Location = New System.Drawing.Point(16, 128)
        Me.txtValor.MaxLength = 10
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(80, 20)
        Me.txtValor.TabIndex = 3
        Me.txtValor.Tag = "OBRIGATORIO"
        Me.txtValor.Text = "22.000,00"
        '
        'lblValor
        '
        Me.lblValor.BackColor = System.Drawing.Color.Transparent
        Me.lblValor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValor.Location = New System.Drawing.Point(16, 112)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 12)
        Me.lblValor.TabIndex = 179
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlanoContas1
        '
        Me.lblPlanoContas1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanoContas1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlanoContas1.Location = New System.Drawing.Point(16, 192)
        Me.lblPlanoContas1.Name = "lblPlanoContas1"
        Me.lblPlanoContas1.Size = New System.Drawing.Size(104, 12)
        Me.lblPlanoContas1.TabIndex = 176
        Me.lblPlanoContas1.Text = "Plano de Contas 1"
        Me.lblPlanoContas1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBarras.Location = New System.Drawing.Point(16, 152)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(104, 12)
        Me.lblCodigoBarras.TabIndex = 174
        Me.lblCodigoBarras.Text = "Código de Barras"
        Me.lblCodigoBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataVcto
        '
        Me.lblDataVcto.BackColor = System.Drawing.Color.Transparent
        Me.lblDataVcto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataVcto.Location = New System.Drawing.Point(288, 72)
        Me.lblDataVcto.Name = "lblDataVcto"
        Me.lblDataVcto.Size = New System.Drawing.Size(96, 12)
        Me.lblDataVcto.TabIndex = 171
        Me.lblDataVcto.Text = "Data Vencimento"
        Me.lblDataVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHistorico
        '
        Me.txtHistorico.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtHistorico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtHistorico.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtHistorico.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtHistorico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico.ForeColor = System.Drawing.Color.Navy
        Me.txtHistorico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtHistorico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtHistorico.Location = New System.Drawing.Point(16, 248)
        Me.txtHistorico.MaxLength = 100
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.Size = New System.Drawing.Size(504, 20)
        Me.txtHistorico.TabIndex = 11
        Me.txtHistorico.Text = ""
        '
        'lblHistorico
        '
        Me.lblHistorico.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHistorico.Location = New System.Drawing.Point(16, 232)
        Me.lblHistorico.Name = "lblHistorico"
        Me.lblHistorico.Size = New System.Drawing.Size(72, 12)
        Me.lblHistorico.TabIndex = 151
        Me.lblHistorico.Text = "Histórico 1"
        Me.lblHistorico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFrete
        '
        Me.chkFrete.Location = New System.Drawing.Point(202, 129)
        Me.chkFrete.Name = "chkFrete"
        Me.chkFrete.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFrete.Properties.Appearance.Options.UseForeColor = True
        Me.chkFrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkFrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFrete.Properties.Caption = "Frete"
        Me.chkFrete.Size = New System.Drawing.Size(46, 18)
        Me.chkFrete.TabIndex = 5
        Me.chkFrete.ToolTip = "Conhecimento de Frete."
        '
        'txtCodigoContaPagamento
        '
        Me.txtCodigoContaPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoContaPagamento.BackColor = System.Drawing.Color.White
        Me.txtCodigoContaPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCodigoContaPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoContaPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCodigoContaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoContaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoContaPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoContaPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCodigoContaPagamento.Location = New System.Drawing.Point(8, 227)
        Me.txtCodigoContaPagamento.MaxLength = 4
        Me.txtCodigoContaPagamento.Name = "txtCodigoContaPagamento"
        Me.txtCodigoContaPagamento.ReadOnly = True
        Me.txtCodigoContaPagamento.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoContaPagamento.TabIndex = 5
        Me.txtCodigoContaPagamento.TabStop = False
        Me.txtCodigoContaPagamento.Text = "1"
        '
        'txtContaPagamento
        '
        Me.txtContaPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaPagamento.BackColor = System.Drawing.Color.White
        Me.txtContaPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtContaPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtContaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtContaPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtContaPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtContaPagamento.Location = New System.Drawing.Point(56, 227)
        Me.txtContaPagamento.MaxLength = 100
        Me.txtContaPagamento.Name = "txtContaPagamento"
        Me.txtContaPagamento.ReadOnly = True
        Me.txtContaPagamento.Size = New System.Drawing.Size(128, 20)
        Me.txtContaPagamento.TabIndex = 6
        Me.txtContaPagamento.TabStop = False
        Me.txtContaPagamento.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 12)
        Me.Label1.TabIndex = 209
        Me.Label1.Text = "Conta Usada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmissaoPagamento
        '
        Me.txtEmissaoPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmissaoPagamento.BackColor = System.Drawing.Color.White
        Me.txtEmissaoPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtEmissaoPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmissaoPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtEmissaoPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmissaoPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtEmissaoPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEmissaoPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtEmissaoPagamento.Location = New System.Drawing.Point(8, 107)
        Me.txtEmissaoPagamento.MaxLength = 10
        Me.txtEmissaoPagamento.Name = "txtEmissaoPagamento"
        Me.txtEmissaoPagamento.ReadOnly = True
        Me.txtEmissaoPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtEmissaoPagamento.TabIndex = 2
        Me.txtEmissaoPagamento.TabStop = False
        Me.txtEmissaoPagamento.Tag = "OBRIGATORIO"
        Me.txtEmissaoPagamento.Text = ""
        '
        'txtDataPagamento
        '
        Me.txtDataPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataPagamento.BackColor = System.Drawing.Color.White
        Me.txtDataPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtDataPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtDataPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtDataPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDataPagamento.Location = New System.Drawing.Point(8, 67)
        Me.txtDataPagamento.MaxLength = 10
        Me.txtDataPagamento.Name = "txtDataPagamento"
        Me.txtDataPagamento.ReadOnly = True
        Me.txtDataPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtDataPagamento.TabIndex = 1
        Me.txtDataPagamento.TabStop = False
        Me.txtDataPagamento.Tag = "OBRIGATORIO"
        Me.txtDataPagamento.Text = ""
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.BackColor = System.Drawing.Color.White
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCheque.Location = New System.Drawing.Point(8, 147)
        Me.txtCheque.MaxLength = 50
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.ReadOnly = True
        Me.txtCheque.Size = New System.Drawing.Size(104, 20)
        Me.txtCheque.TabIndex = 3
        Me.txtCheque.TabStop = False
        Me.txtCheque.Text = ""
        '
        'txtValorPagamento
        '
        Me.txtValorPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.BackColor = System.Drawing.Color.White
        Me.txtValorPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtValorPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtValorPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtValorPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtValorPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtValorPagamento.Location = New System.Drawing.Point(8, 187)
        Me.txtValorPagamento.MaxLength = 8
        Me.txtValorPagamento.Name = "txtValorPagamento"
        Me.txtValorPagamento.ReadOnly = True
        Me.txtValorPagamento.Size = New System.Drawing.Size(104, 20)
        Me.txtValorPagamento.TabIndex = 4
        Me.txtValorPagamento.TabStop = False
        Me.txtValorPagamento.Tag = "OBRIGATORIO"
        Me.txtValorPagamento.Text = ""
        '
        'lblEmissaoPgto2
        '
        Me.lblEmissaoPgto2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmissaoPgto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmissaoPgto2.Location = New System.Drawing.Point(8, 91)
        Me.lblEmissaoPgto2.Name = "lblEmissaoPgto2"
        Me.lblEmissaoPgto2.Size = New System.Drawing.Size(112, 12)
        Me.lblEmissaoPgto2.TabIndex = 192
        Me.lblEmissaoPgto2.Text = "Emissão Pagamento"
        Me.lblEmissaoPgto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCheque2
        '
        Me.lblCheque2.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCheque2.Location = New System.Drawing.Point(8, 131)
        Me.lblCheque2.Name = "lblCheque2"
        Me.lblCheque2.Size = New System.Drawing.Size(80, 12)
        Me.lblCheque2.TabIndex = 189
        Me.lblCheque2.Text = "Nº Cheque"
        Me.lblCheque2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorPagamento2
        '
        Me.lblValorPagamento2.BackColor = System.Drawing.Color.Transparent
        Me.lblValorPagamento2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPagamento2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorPagamento2.Location = New System.Drawing.Point(8, 171)
        Me.lblValorPagamento2.Name = "lblValorPagamento2"
        Me.lblValorPagamento2.Size = New System.Drawing.Size(112, 12)
        Me.lblValorPagamento2.TabIndex = 187
        Me.lblValorPagamento2.Text = "Valor Pagamento"
        Me.lblValorPagamento2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataPgto2
        '
        Me.lblDataPgto2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPgto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataPgto2.Location = New System.Drawing.Point(8, 51)
        Me.lblDataPgto2.Name = "lblDataPgto2"
        Me.lblDataPgto2.Size = New System.Drawing.Size(104, 12)
        Me.lblDataPgto2.TabIndex = 184
        Me.lblDataPgto2.Text = "Data Pagamento"
        Me.lblDataPgto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXPClassic
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaised
        Me.PowerButtonOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOperacoes.DisabledGradient = True
        Me.PowerButtonOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.DownGradient = True
        Me.PowerButtonOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGSInvertedDefault
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDown
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectUp
        Me.PowerButtonOperacoes.ImageMargins = "5;2;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplit
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa, Me.PbMenuCriaOutraIgual})
        Me.PowerButtonOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButtonOperacoes.MenuSidebar = True
        Me.PowerButtonOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperacoes.MouseInGradient = True
        Me.PowerButtonOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonOperacoes.Name = "PowerButtonOperacoes"
        Me.PowerButtonOperacoes.ShowDefaultBorder = False
        Me.PowerButtonOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PowerButtonOperacoes.TabIndex = 70
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdAutoDetect
        '
        'PbMenuNovo
        '
        Me.PbMenuNovo.Index = 0
        Me.PbMenuNovo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuNovo.Text = "Inserir Nova Ficha"
        '
        'PbMenuCancelar
        '
        Me.PbMenuCancelar.Enabled = False
        Me.PbMenuCancelar.Index = 1
        Me.PbMenuCancelar.Text = "Cancelar Operacao"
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
        Me.PbMenuExcluir.Text = "Elimina Ficha"
        '
        'PbMenuFocoPesquisa
        '
        Me.PbMenuFocoPesquisa.Index = 4
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Busca"
        '
        'PbMenuCriaOutraIgual
        '
        Me.PbMenuCriaOutraIgual.Index = 5
        Me.PbMenuCriaOutraIgual.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuCriaOutraIgual.Text = "Lançar Contas Iguais"
        '
        'OutlookBar1
        '
        Me.OutlookBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutlookBar1.AutoScroll = True
        Me.OutlookBar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutlookBar1.Controls.Add(Me.OutlookPanelSintegra)
        Me.OutlookBar1.Controls.Add(Me.OutlookPanelPagamento)
        Me.OutlookBar1.Location = New System.Drawing.Point(578, 40)
        Me.OutlookBar1.Name = "OutlookBar1"
        Me.OutlookBar1.Size = New System.Drawing.Size(208, 573)
        Me.OutlookBar1.TabIndex = 1
        '
        'OutlookPanelSintegra
        '
        Me.OutlookPanelSintegra.Collapsed = True
        Me.OutlookPanelSintegra.Controls.Add(Me.Label13)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtOutras)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label11)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIsenta)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label12)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label10)
        Me.OutlookPanelSintegra.Controls.Add(Me.cbModalidade)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtBaseCalculo)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label9)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCFOP)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label8)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtSubserieNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label7)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtSerieNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label6)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtModeloNF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label5)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtUF)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label4)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIE)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label3)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label2)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtValorICMS)
        Me.OutlookPanelSintegra.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSintegra.Location = New System.Drawing.Point(0, 257)
        Me.OutlookPanelSintegra.Name = "OutlookPanelSintegra"
        Me.OutlookPanelSintegra.Size = New System.Drawing.Size(206, 314)
        Me.OutlookPanelSintegra.TabIndex = 1
        Me.OutlookPanelSintegra.Text = "Sintegra"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(128, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 12)
        Me.Label13.TabIndex = 236
        Me.Label13.Text = "Valor ICMS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutras
        '
        Me.txtOutras.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOutras.BackColor = System.Drawing.Color.White
        Me.txtOutras.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtOutras.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOutras.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtOutras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutras.ForeColor = System.Drawing.Color.Navy
        Me.txtOutras.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtOutras.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtOutras.Location = New System.Drawing.Point(127, 244)
        Me.txtOutras.MaxLength = 10
        Me.txtOutras.Name = "txtOutras"
        Me.txtOutras.Size = New System.Drawing.Size(56, 20)
        Me.txtOutras.TabIndex = 10
        Me.txtOutras.Tag = "OBRIGATORIO"
        Me.txtOutras.Text = ""
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(127, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 12)
        Me.Label11.TabIndex = 234
        Me.Label11.Text = "Outras"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIsenta
        '
        Me.txtIsenta.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIsenta.BackColor = System.Drawing.Color.White
        Me.txtIsenta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtIsenta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIsenta.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtIsenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsenta.ForeColor = System.Drawing.Color.Navy
        Me.txtIsenta.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtIsenta.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtIsenta.Location = New System.Drawing.Point(7, 244)
        Me.txtIsenta.MaxLength = 10
        Me.txtIsenta.Name = "txtIsenta"
        Me.txtIsenta.Size = New System.Drawing.Size(104, 20)
        Me.txtIsenta.TabIndex = 9
        Me.txtIsenta.Tag = "OBRIGATORIO"
        Me.txtIsenta.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(7, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 12)
        Me.Label12.TabIndex = 233
        Me.Label12.Text = "Isenta ou não-Trib."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 268)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 12)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "Modalidade"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModalidade
        '
        Me.cbModalidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModalidade.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me.cbModalidade.ForeColor = System.Drawing.Color.Navy
        Me.cbModalidade.Items.AddRange(New Object() {"", "0 - OUTROS", "1 - CIF", "2 - FOB"})
        Me.cbModalidade.Location = New System.Drawing.Point(8, 284)
        Me.cbModalidade.Name = "cbModalidade"
        Me.cbModalidade.Size = New System.Drawing.Size(104, 20)
        Me.cbModalidade.TabIndex = 11
        '
        'txtBaseCalculo
        '
        Me.txtBaseCalculo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBaseCalculo.BackColor = System.Drawing.Color.White
        Me.txtBaseCalculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtBaseCalculo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseCalculo.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtBaseCalculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseCalculo.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseCalculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtBaseCalculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtBaseCalculo.Location = New System.Drawing.Point(8, 204)
        Me.txtBaseCalculo.MaxLength = 10
        Me.txtBaseCalculo.Name = "txtBaseCalculo"
        Me.txtBaseCalculo.Size = New System.Drawing.Size(104, 20)
        Me.txtBaseCalculo.TabIndex = 7
        Me.txtBaseCalculo.Tag = "OBRIGATORIO"
        Me.txtBaseCalculo.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 228
        Me.Label9.Text = "Base Calculo ICMS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCFOP
        '
        Me.txtCFOP.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCFOP.BackColor = System.Drawing.Color.White
        Me.txtCFOP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCFOP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCFOP.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCFOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFOP.ForeColor = System.Drawing.Color.Navy
        Me.txtCFOP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCFOP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCFOP.Location = New System.Drawing.Point(128, 164)
        Me.txtCFOP.MaxLength = 4
        Me.txtCFOP.Name = "txtCFOP"
        Me.txtCFOP.ReadOnly = True
        Me.txtCFOP.Size = New System.Drawing.Size(56, 20)
        Me.txtCFOP.TabIndex = 6
        Me.txtCFOP.Tag = "OBRIGATORIO"
        Me.txtCFOP.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(128, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 12)
        Me.Label8.TabIndex = 226
        Me.Label8.Text = "CFOP"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubserieNF
        '
        Me.txtSubserieNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSubserieNF.BackColor = System.Drawing.Color.White
        Me.txtSubserieNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtSubserieNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubserieNF.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtSubserieNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubserieNF.ForeColor = System.Drawing.Color.Navy
        Me.txtSubserieNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSubserieNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSubserieNF.Location = New System.Drawing.Point(8, 164)
        Me.txtSubserieNF.MaxLength = 2
        Me.txtSubserieNF.Name = "txtSubserieNF"
        Me.txtSubserieNF.Size = New System.Drawing.Size(104, 20)
        Me.txtSubserieNF.TabIndex = 5
        Me.txtSubserieNF.Tag = "OBRIGATORIO"
        Me.txtSubserieNF.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 224
        Me.Label7.Text = "Subsérie"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSerieNF
        '
        Me.txtSerieNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSerieNF.BackColor = System.Drawing.Color.White
        Me.txtSerieNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtSerieNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerieNF.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtSerieNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerieNF.ForeColor = System.Drawing.Color.Navy
        Me.txtSerieNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSerieNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSerieNF.Location = New System.Drawing.Point(128, 124)
        Me.txtSerieNF.MaxLength = 1
        Me.txtSerieNF.Name = "txtSerieNF"
        Me.txtSerieNF.Size = New System.Drawing.Size(56, 20)
        Me.txtSerieNF.TabIndex = 4
        Me.txtSerieNF.Tag = "OBRIGATORIO"
        Me.txtSerieNF.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(128, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 222
        Me.Label6.Text = "Série"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModeloNF
        '
        Me.txtModeloNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtModeloNF.BackColor = System.Drawing.Color.White
        Me.txtModeloNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtModeloNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtModeloNF.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtModeloNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloNF.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtModeloNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtModeloNF.Location = New System.Drawing.Point(8, 124)
        Me.txtModeloNF.MaxLength = 2
        Me.txtModeloNF.Name = "txtModeloNF"
        Me.txtModeloNF.Size = New System.Drawing.Size(104, 20)
        Me.txtModeloNF.TabIndex = 3
        Me.txtModeloNF.Tag = "OBRIGATORIO"
        Me.txtModeloNF.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 12)
        Me.Label5.TabIndex = 220
        Me.Label5.Text = "Modelo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUF
        '
        Me.txtUF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtUF.BackColor = System.Drawing.Color.White
        Me.txtUF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtUF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtUF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUF.ForeColor = System.Drawing.Color.Navy
        Me.txtUF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtUF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtUF.Location = New System.Drawing.Point(128, 84)
        Me.txtUF.MaxLength = 2
        Me.txtUF.Name = "txtUF"
        Me.txtUF.ReadOnly = True
        Me.txtUF.Size = New System.Drawing.Size(56, 20)
        Me.txtUF.TabIndex = 2
        Me.txtUF.Tag = "OBRIGATORIO"
        Me.txtUF.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(128, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 12)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "UF"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIE.BackColor = System.Drawing.Color.White
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.CnpjEstadual
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtIE.Location = New System.Drawing.Point(8, 84)
        Me.txtIE.MaxLength = 15
        Me.txtIE.Name = "txtIE"
        Me.txtIE.ReadOnly = True
        Me.txtIE.Size = New System.Drawing.Size(104, 20)
        Me.txtIE.TabIndex = 1
        Me.txtIE.Tag = "OBRIGATORIO"
        Me.txtIE.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = "IE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCNPJ.Location = New System.Drawing.Point(8, 44)
        Me.txtCNPJ.MaxLength = 18
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.ReadOnly = True
        Me.txtCNPJ.Size = New System.Drawing.Size(104, 20)
        Me.txtCNPJ.TabIndex = 0
        Me.txtCNPJ.Tag = "OBRIGATORIO"
        Me.txtCNPJ.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 12)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "CNPJ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMS
        '
        Me.txtValorICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtValorICMS.BackColor = System.Drawing.Color.White
        Me.txtValorICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Node_Selecionado
        Me.txtValorICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.Foco = Controles.TextoNumerico.TipoGotFocus.SelectAll
        Me.txtValorICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.DecimalPositivo
        Me.txtValorICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtValorICMS.Location = New System.Drawing.Point(128, 204)
        Me.txtValorICMS.MaxLength = 10
        Me.txtValorICMS.Name = "txtValorICMS"
        Me.txtValorICMS.Size = New System.Drawing.Size(56, 20)
        Me.txtValorICMS.TabIndex = 8
        Me.txtValorICMS.Tag = "OBRIGATORIO"
        Me.txtValorICMS.Text = ""
        '
        'OutlookPanelPagamento
        '
        Me.OutlookPanelPagamento.Collapsed = True
        Me.OutlookPanelPagamento.Controls.Add(Me.txtDataPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtCheque)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblCheque2)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblValorPagamento2)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtEmissaoPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblEmissaoPgto2)
        Me.OutlookPanelPagamento.Controls.Add(Me.Label1)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtCodigoContaPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.chkPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.lblDataPgto2)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtValorPagamento)
        Me.OutlookPanelPagamento.Controls.Add(Me.txtContaPagamento)
        Me.OutlookPanelPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPagamento.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelPagamento.Name = "OutlookPanelPagamento"
        Me.OutlookPanelPagamento.Size = New System.Drawing.Size(206, 257)
        Me.OutlookPanelPagamento.TabIndex = 0
        Me.OutlookPanelPagamento.Text = "Pagamento"
        '
        'chkPagamento
        '
        Me.chkPagamento.Location = New System.Drawing.Point(8, 28)
        Me.chkPagamento.Name = "chkPagamento"
        Me.chkPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkPagamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPagamento.Properties.Appearance.Options.UseFont = True
        Me.chkPagamento.Properties.Appearance.Options.UseForeColor = True
        Me.chkPagamento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.chkPagamento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPagamento.Properties.Caption = "Pago"
        Me.chkPagamento.Properties.ReadOnly = True
        Me.chkPagamento.Size = New System.Drawing.Size(58, 18)
        Me.chkPagamento.TabIndex = 0
        '
        'FRM_Cadastro_Contas_Pagar
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 639)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.OutlookBar1)
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButtonPagamento)
        Me.Controls.Add(Me.PowerButtonProximo)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButtonAnterior)
        Me.Controls.Add(Me.PowerButton7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Contas_Pagar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Contas a Pagar"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookBar1.ResumeLayout(False)
        Me.OutlookPanelSintegra.ResumeLayout(False)
        Me.OutlookPanelPagamento.ResumeLayout(False)
        CType(Me.chkPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
