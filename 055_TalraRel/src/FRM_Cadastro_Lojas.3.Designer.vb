Partial Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Lojas))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDDD = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox
        Me.lblCidade = New System.Windows.Forms.Label
        Me.txtWebservice = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtNoLoja = New Controles.TextoNumerico
        Me.txtCEP = New Controles.TextoNumerico
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.txtObservacao = New Controles.TextoNumerico
        Me.lblCEP = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.lblContato = New System.Windows.Forms.Label
        Me.txtCidade = New Controles.TextoNumerico
        Me.lblCidadeAntiga = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.txtNomeLoja = New Controles.TextoNumerico
        Me.lblNomeLoja = New System.Windows.Forms.Label
        Me.txtContato = New Controles.TextoNumerico
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblOperador = New System.Windows.Forms.Label
        Me.lblNoLoja = New System.Windows.Forms.Label
        Me.lblDDD = New System.Windows.Forms.Label
        Me.txtFax = New Controles.TextoNumerico
        Me.lblObservacão = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtComplemento = New Controles.TextoNumerico
        Me.txtEmail = New Controles.TextoNumerico
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtIE = New Controles.TextoNumerico
        Me.lblIE = New System.Windows.Forms.Label
        Me.txtDDI = New Controles.TextoNumerico
        Me.lblDDI = New System.Windows.Forms.Label
        Me.txtPais = New Controles.TextoNumerico
        Me.lblPais = New System.Windows.Forms.Label
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelAdicionais = New Stimulsoft.Controls.StiOutlookPanel
        Me.lblVencimentoContrato = New System.Windows.Forms.Label
        Me.txtDataAbertura = New Controles.TextoNumerico
        Me.lblDataAbertura = New System.Windows.Forms.Label
        Me.txtMetragem = New Controles.TextoNumerico
        Me.lblMetragem = New System.Windows.Forms.Label
        Me.txtAmbiente = New Controles.TextoNumerico
        Me.lblAmbiente = New System.Windows.Forms.Label
        Me.txtVencimentoContrato = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRazaoSocial = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbCRT = New Stimulsoft.Controls.StiComboBox
        Me.txtTaxaFranquia = New Controles.TextoNumerico
        Me.lblTaxaPropaganda = New System.Windows.Forms.Label
        Me.lblTaxaFranquia = New System.Windows.Forms.Label
        Me.txtTaxaPropaganda = New Controles.TextoNumerico
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelAdicionais.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(292, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SinglePartSaperatedArrow
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(436, 32)
        Me.PowerButton7.TabIndex = 4
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PowerButtonProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButtonProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(204, 0)
        Me.PowerButtonProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SinglePartSaperatedArrow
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
        Me.PowerButtonProximo.TabIndex = 5
        Me.PowerButtonProximo.TabStop = False
        Me.PowerButtonProximo.Text = "&Próximo"
        Me.PowerButtonProximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonProximo.TextMargins = "0;0;8;0"
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(728, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 3
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PowerButtonAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButtonAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SinglePartSaperatedArrow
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
        Me.PowerButtonAnterior.TabIndex = 6
        Me.PowerButtonAnterior.TabStop = False
        Me.PowerButtonAnterior.Text = "&Anterior"
        Me.PowerButtonAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonAnterior.TextMargins = "0;0;8;0"
        Me.PowerButtonAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(10, 326)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(536, 167)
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
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigoLoja, Me.ColunaNomeLoja, Me.ColunaDDD, Me.ColunaTelefone, Me.ColunaEstado, Me.ColunaCidade})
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
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCodigoLoja, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigoLoja
        '
        Me.ColunaCodigoLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigoLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigoLoja.Caption = "Nº Loja"
        Me.ColunaCodigoLoja.FieldName = "Código Loja"
        Me.ColunaCodigoLoja.Name = "ColunaCodigoLoja"
        Me.ColunaCodigoLoja.OptionsColumn.AllowEdit = False
        Me.ColunaCodigoLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigoLoja.OptionsColumn.ReadOnly = True
        Me.ColunaCodigoLoja.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.ColunaCodigoLoja.Visible = True
        Me.ColunaCodigoLoja.VisibleIndex = 0
        Me.ColunaCodigoLoja.Width = 66
        '
        'ColunaNomeLoja
        '
        Me.ColunaNomeLoja.Caption = "Nome"
        Me.ColunaNomeLoja.FieldName = "Nome Loja"
        Me.ColunaNomeLoja.Name = "ColunaNomeLoja"
        Me.ColunaNomeLoja.OptionsColumn.AllowEdit = False
        Me.ColunaNomeLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeLoja.OptionsColumn.ReadOnly = True
        Me.ColunaNomeLoja.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeLoja.OptionsFilter.AllowFilter = False
        Me.ColunaNomeLoja.Visible = True
        Me.ColunaNomeLoja.VisibleIndex = 1
        Me.ColunaNomeLoja.Width = 180
        '
        'ColunaDDD
        '
        Me.ColunaDDD.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDDD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDDD.Caption = "DDD"
        Me.ColunaDDD.FieldName = "DDD"
        Me.ColunaDDD.Name = "ColunaDDD"
        Me.ColunaDDD.OptionsColumn.AllowEdit = False
        Me.ColunaDDD.OptionsColumn.ReadOnly = True
        Me.ColunaDDD.Visible = True
        Me.ColunaDDD.VisibleIndex = 2
        Me.ColunaDDD.Width = 51
        '
        'ColunaTelefone
        '
        Me.ColunaTelefone.Caption = "Telefone"
        Me.ColunaTelefone.FieldName = "Telefone"
        Me.ColunaTelefone.Name = "ColunaTelefone"
        Me.ColunaTelefone.OptionsColumn.AllowEdit = False
        Me.ColunaTelefone.OptionsColumn.ReadOnly = True
        Me.ColunaTelefone.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTelefone.OptionsFilter.AllowFilter = False
        Me.ColunaTelefone.Visible = True
        Me.ColunaTelefone.VisibleIndex = 3
        Me.ColunaTelefone.Width = 71
        '
        'ColunaEstado
        '
        Me.ColunaEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaEstado.Caption = "UF"
        Me.ColunaEstado.DisplayFormat.FormatString = "###,##0.00"
        Me.ColunaEstado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaEstado.FieldName = "Estado"
        Me.ColunaEstado.Name = "ColunaEstado"
        Me.ColunaEstado.OptionsColumn.AllowEdit = False
        Me.ColunaEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaEstado.OptionsColumn.ReadOnly = True
        Me.ColunaEstado.Visible = True
        Me.ColunaEstado.VisibleIndex = 4
        Me.ColunaEstado.Width = 50
        '
        'ColunaCidade
        '
        Me.ColunaCidade.Caption = "Cidade"
        Me.ColunaCidade.DisplayFormat.FormatString = "d"
        Me.ColunaCidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaCidade.FieldName = "Cidade"
        Me.ColunaCidade.Name = "ColunaCidade"
        Me.ColunaCidade.OptionsColumn.AllowEdit = False
        Me.ColunaCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCidade.OptionsColumn.ReadOnly = True
        Me.ColunaCidade.Visible = True
        Me.ColunaCidade.VisibleIndex = 5
        Me.ColunaCidade.Width = 116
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
        Me.btRestaurar.Location = New System.Drawing.Point(472, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código Loja", "Nome Loja", "UF", "DDD", "Telefone", "Cidade"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(224, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 21)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_1
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 50
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(184, 21)
        Me.txtBuscaRapida.TabIndex = 0
        Me.txtBuscaRapida.Text = ""
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(408, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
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
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 552)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SinglePartSaperatedArrow
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(800, 17)
        Me.PowerButton4.TabIndex = 11
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "F2 - Ambiente  |  F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Exc" & _
            "luir   |   F7 - Foco Busca   "
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;-1;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        Me.panelDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(558, 504)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtWebservice)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.txtNoLoja)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.lblContato)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.lblCidadeAntiga)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeLoja)
        Me.GroupBox1.Controls.Add(Me.lblNomeLoja)
        Me.GroupBox1.Controls.Add(Me.txtContato)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.lblNoLoja)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.lblObservacão)
        Me.GroupBox1.Controls.Add(Me.lblFax)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(288, 144)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(232, 20)
        Me.cbCidade.TabIndex = 8
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(288, 128)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 262
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebservice
        '
        Me.txtWebservice.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtWebservice.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtWebservice.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtWebservice.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtWebservice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebservice.ForeColor = System.Drawing.Color.Navy
        Me.txtWebservice.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtWebservice.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8_Max
        Me.txtWebservice.Location = New System.Drawing.Point(16, 224)
        Me.txtWebservice.MaxLength = 100
        Me.txtWebservice.Name = "txtWebservice"
        Me.txtWebservice.Size = New System.Drawing.Size(240, 20)
        Me.txtWebservice.TabIndex = 14
        Me.txtWebservice.Text = "http://localhost/wsmisterchefnet/servico2.asmx"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 12)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "Web Service"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Fone
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtTelefone.Location = New System.Drawing.Point(120, 184)
        Me.txtTelefone.MaxLength = 20
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(64, 20)
        Me.txtTelefone.TabIndex = 11
        Me.txtTelefone.Text = "5555-0100"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(120, 168)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoLoja
        '
        Me.txtNoLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNoLoja.BackColor = System.Drawing.Color.White
        Me.txtNoLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtNoLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNoLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtNoLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNoLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiros
        Me.txtNoLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtNoLoja.Location = New System.Drawing.Point(16, 64)
        Me.txtNoLoja.MaxLength = 8
        Me.txtNoLoja.Name = "txtNoLoja"
        Me.txtNoLoja.ReadOnly = True
        Me.txtNoLoja.Size = New System.Drawing.Size(48, 20)
        Me.txtNoLoja.TabIndex = 0
        Me.txtNoLoja.Text = "1"
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEPs
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtCEP.Location = New System.Drawing.Point(16, 184)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(64, 20)
        Me.txtCEP.TabIndex = 9
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "12345-678"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(208, 144)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 7
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtObservacao.Location = New System.Drawing.Point(288, 184)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(232, 20)
        Me.txtObservacao.TabIndex = 13
        Me.txtObservacao.Text = ""
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(17, 170)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(40, 8)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(211, 128)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContato
        '
        Me.lblContato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContato.Location = New System.Drawing.Point(288, 48)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.Size = New System.Drawing.Size(72, 12)
        Me.lblContato.TabIndex = 247
        Me.lblContato.Text = "Contato"
        Me.lblContato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtCidade.Location = New System.Drawing.Point(288, 224)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(232, 20)
        Me.txtCidade.TabIndex = 15
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'lblCidadeAntiga
        '
        Me.lblCidadeAntiga.BackColor = System.Drawing.Color.Transparent
        Me.lblCidadeAntiga.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidadeAntiga.ForeColor = System.Drawing.Color.Red
        Me.lblCidadeAntiga.Location = New System.Drawing.Point(288, 208)
        Me.lblCidadeAntiga.Name = "lblCidadeAntiga"
        Me.lblCidadeAntiga.Size = New System.Drawing.Size(112, 12)
        Me.lblCidadeAntiga.TabIndex = 226
        Me.lblCidadeAntiga.Text = "Cidade a Corrigir"
        Me.lblCidadeAntiga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtBairro.Location = New System.Drawing.Point(16, 144)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(175, 20)
        Me.txtBairro.TabIndex = 6
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(16, 128)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(16, 89)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 12)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtEndereco.Location = New System.Drawing.Point(16, 104)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(241, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA EXEMPLO"
        '
        'txtNomeLoja
        '
        Me.txtNomeLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtNomeLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtNomeLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtNomeLoja.Location = New System.Drawing.Point(80, 64)
        Me.txtNomeLoja.MaxLength = 100
        Me.txtNomeLoja.Name = "txtNomeLoja"
        Me.txtNomeLoja.Size = New System.Drawing.Size(176, 20)
        Me.txtNomeLoja.TabIndex = 1
        Me.txtNomeLoja.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblNomeLoja
        '
        Me.lblNomeLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeLoja.Location = New System.Drawing.Point(80, 48)
        Me.lblNomeLoja.Name = "lblNomeLoja"
        Me.lblNomeLoja.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeLoja.TabIndex = 220
        Me.lblNomeLoja.Text = "Nome"
        Me.lblNomeLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContato
        '
        Me.txtContato.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtContato.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContato.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.ForeColor = System.Drawing.Color.Navy
        Me.txtContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtContato.Location = New System.Drawing.Point(288, 64)
        Me.txtContato.MaxLength = 100
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(232, 20)
        Me.txtContato.TabIndex = 2
        Me.txtContato.Text = "FULANO DE TAL"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(352, 24)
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
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(72, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atual.:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CICRANO DE TAL"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiros
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtDDD.Location = New System.Drawing.Point(88, 184)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(24, 20)
        Me.txtDDD.TabIndex = 10
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNoLoja
        '
        Me.lblNoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoLoja.Location = New System.Drawing.Point(16, 48)
        Me.lblNoLoja.Name = "lblNoLoja"
        Me.lblNoLoja.Size = New System.Drawing.Size(48, 12)
        Me.lblNoLoja.TabIndex = 95
        Me.lblNoLoja.Text = "Nº Loja"
        Me.lblNoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(88, 168)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtFax.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtFax.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Fone
        Me.txtFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtFax.Location = New System.Drawing.Point(192, 184)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(64, 20)
        Me.txtFax.TabIndex = 12
        Me.txtFax.Text = "5555-0199"
        '
        'lblObservacão
        '
        Me.lblObservacão.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacão.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacão.Location = New System.Drawing.Point(288, 168)
        Me.lblObservacão.Name = "lblObservacão"
        Me.lblObservacão.Size = New System.Drawing.Size(72, 16)
        Me.lblObservacão.TabIndex = 259
        Me.lblObservacão.Text = "Observaçao"
        Me.lblObservacão.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(192, 168)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.Size = New System.Drawing.Size(32, 12)
        Me.lblFax.TabIndex = 238
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiros
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8_Max
        Me.txtNumero.Location = New System.Drawing.Point(288, 104)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 4
        Me.txtNumero.Tag = ""
        Me.txtNumero.Text = "100"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(288, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 12)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "Número"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(352, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 224
        Me.Label3.Text = "Complemento"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtComplemento.Location = New System.Drawing.Point(352, 104)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(168, 20)
        Me.txtComplemento.TabIndex = 5
        Me.txtComplemento.Tag = ""
        Me.txtComplemento.Text = "2º ANDAR"
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtEmail.Location = New System.Drawing.Point(8, 160)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(176, 20)
        Me.txtEmail.TabIndex = 3
        Me.txtEmail.Text = "contato@empresa.example"
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(8, 144)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(40, 12)
        Me.lblEmail.TabIndex = 255
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJs
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtCNPJ.Location = New System.Drawing.Point(8, 80)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(176, 20)
        Me.txtCNPJ.TabIndex = 1
        Me.txtCNPJ.Text = "00.000.000/0001-00"
        '
        'lblCNPJ
        '
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(8, 64)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNPJ.Size = New System.Drawing.Size(104, 12)
        Me.lblCNPJ.TabIndex = 251
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.IESs
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtIE.Location = New System.Drawing.Point(8, 120)
        Me.txtIE.MaxLength = 20
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(176, 20)
        Me.txtIE.TabIndex = 2
        Me.txtIE.Text = "00.000.000/0001-00"
        '
        'lblIE
        '
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(8, 104)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIE.Size = New System.Drawing.Size(104, 12)
        Me.lblIE.TabIndex = 250
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDI
        '
        Me.txtDDI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtDDI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDI.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtDDI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDI.ForeColor = System.Drawing.Color.Navy
        Me.txtDDI.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiros
        Me.txtDDI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtDDI.Location = New System.Drawing.Point(8, 200)
        Me.txtDDI.MaxLength = 2
        Me.txtDDI.Name = "txtDDI"
        Me.txtDDI.Size = New System.Drawing.Size(32, 20)
        Me.txtDDI.TabIndex = 4
        Me.txtDDI.Tag = "OBRIGATORIO"
        Me.txtDDI.Text = "16"
        Me.txtDDI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDDI
        '
        Me.lblDDI.BackColor = System.Drawing.Color.Transparent
        Me.lblDDI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDI.Location = New System.Drawing.Point(8, 184)
        Me.lblDDI.Name = "lblDDI"
        Me.lblDDI.Size = New System.Drawing.Size(32, 12)
        Me.lblDDI.TabIndex = 239
        Me.lblDDI.Text = "DDI"
        Me.lblDDI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPais
        '
        Me.txtPais.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtPais.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPais.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.ForeColor = System.Drawing.Color.Navy
        Me.txtPais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtPais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtPais.Location = New System.Drawing.Point(48, 200)
        Me.txtPais.MaxLength = 100
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(136, 20)
        Me.txtPais.TabIndex = 5
        Me.txtPais.Tag = "OBRIGATORIO"
        Me.txtPais.Text = "BRASIL"
        '
        'lblPais
        '
        Me.lblPais.BackColor = System.Drawing.Color.Transparent
        Me.lblPais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPais.Location = New System.Drawing.Point(48, 184)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(72, 12)
        Me.lblPais.TabIndex = 233
        Me.lblPais.Text = "País"
        Me.lblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.BrightWhenMouseOver
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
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
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_CenterToEnds
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.System
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.NegativeImage
        Me.PowerButtonOperacoes.ImageMargins = "5;2;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SinglePartSaperatedArrow
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa})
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
        Me.PowerButtonOperacoes.TabIndex = 7
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        Me.PbMenuExcluir.Text = "Elimina Ficha"
        '
        'PbMenuFocoPesquisa
        '
        Me.PbMenuFocoPesquisa.Index = 4
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Busca"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelAdicionais)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(580, 40)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(204, 504)
        Me.StiOutlookBarInfosProdutos.TabIndex = 1
        '
        'OutlookPanelAdicionais
        '
        Me.OutlookPanelAdicionais.Collapsed = True
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblVencimentoContrato)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDataAbertura)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDataAbertura)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtMetragem)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblMetragem)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtAmbiente)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblAmbiente)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtVencimentoContrato)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblCNPJ)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblIE)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblEmail)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblDDI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtDDI)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtPais)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label4)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtRazaoSocial)
        Me.OutlookPanelAdicionais.Controls.Add(Me.Label5)
        Me.OutlookPanelAdicionais.Controls.Add(Me.cbCRT)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtTaxaFranquia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblTaxaPropaganda)
        Me.OutlookPanelAdicionais.Controls.Add(Me.lblTaxaFranquia)
        Me.OutlookPanelAdicionais.Controls.Add(Me.txtTaxaPropaganda)
        Me.OutlookPanelAdicionais.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelAdicionais.Name = "OutlookPanelAdicionais"
        Me.OutlookPanelAdicionais.Size = New System.Drawing.Size(202, 430)
        Me.OutlookPanelAdicionais.TabIndex = 0
        Me.OutlookPanelAdicionais.Text = "Adicionais"
        '
        'lblVencimentoContrato
        '
        Me.lblVencimentoContrato.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVencimentoContrato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVencimentoContrato.Location = New System.Drawing.Point(104, 304)
        Me.lblVencimentoContrato.Name = "lblVencimentoContrato"
        Me.lblVencimentoContrato.Size = New System.Drawing.Size(80, 12)
        Me.lblVencimentoContrato.TabIndex = 263
        Me.lblVencimentoContrato.Text = "Vcto. Contrato"
        Me.lblVencimentoContrato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.[Sim]
        Me.txtDataAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtDataAbertura.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtDataAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Datas
        Me.txtDataAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtDataAbertura.Location = New System.Drawing.Point(8, 320)
        Me.txtDataAbertura.MaxLength = 100
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.Size = New System.Drawing.Size(80, 20)
        Me.txtDataAbertura.TabIndex = 8
        Me.txtDataAbertura.Text = "10/10/2010"
        Me.txtDataAbertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 304)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(80, 12)
        Me.lblDataAbertura.TabIndex = 0
        Me.lblDataAbertura.Text = "Data Abertura"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMetragem
        '
        Me.txtMetragem.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMetragem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtMetragem.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMetragem.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtMetragem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetragem.ForeColor = System.Drawing.Color.Navy
        Me.txtMetragem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiros
        Me.txtMetragem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtMetragem.Location = New System.Drawing.Point(8, 280)
        Me.txtMetragem.MaxLength = 4
        Me.txtMetragem.Name = "txtMetragem"
        Me.txtMetragem.Size = New System.Drawing.Size(80, 20)
        Me.txtMetragem.TabIndex = 7
        Me.txtMetragem.Text = "84"
        '
        'lblMetragem
        '
        Me.lblMetragem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMetragem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMetragem.Location = New System.Drawing.Point(8, 264)
        Me.lblMetragem.Name = "lblMetragem"
        Me.lblMetragem.Size = New System.Drawing.Size(64, 12)
        Me.lblMetragem.TabIndex = 260
        Me.lblMetragem.Text = "Metragem"
        Me.lblMetragem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmbiente
        '
        Me.txtAmbiente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAmbiente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtAmbiente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAmbiente.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmbiente.ForeColor = System.Drawing.Color.Navy
        Me.txtAmbiente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtAmbiente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtAmbiente.Location = New System.Drawing.Point(8, 240)
        Me.txtAmbiente.MaxLength = 50
        Me.txtAmbiente.Name = "txtAmbiente"
        Me.txtAmbiente.Size = New System.Drawing.Size(176, 20)
        Me.txtAmbiente.TabIndex = 6
        Me.txtAmbiente.Text = "SHOPPING"
        '
        'lblAmbiente
        '
        Me.lblAmbiente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmbiente.Location = New System.Drawing.Point(8, 224)
        Me.lblAmbiente.Name = "lblAmbiente"
        Me.lblAmbiente.Size = New System.Drawing.Size(56, 12)
        Me.lblAmbiente.TabIndex = 258
        Me.lblAmbiente.Text = "Ambiente"
        Me.lblAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVencimentoContrato
        '
        Me.txtVencimentoContrato.AutoCompletar = Controles.TextoNumerico.SimNao.[Sim]
        Me.txtVencimentoContrato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtVencimentoContrato.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVencimentoContrato.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtVencimentoContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVencimentoContrato.ForeColor = System.Drawing.Color.Navy
        Me.txtVencimentoContrato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Datas
        Me.txtVencimentoContrato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtVencimentoContrato.Location = New System.Drawing.Point(104, 320)
        Me.txtVencimentoContrato.MaxLength = 100
        Me.txtVencimentoContrato.Name = "txtVencimentoContrato"
        Me.txtVencimentoContrato.Size = New System.Drawing.Size(80, 20)
        Me.txtVencimentoContrato.TabIndex = 9
        Me.txtVencimentoContrato.Text = "10/10/2010"
        Me.txtVencimentoContrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(104, 12)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "Razão Social"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRazaoSocial
        '
        Me.txtRazaoSocial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRazaoSocial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtRazaoSocial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRazaoSocial.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtRazaoSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.ForeColor = System.Drawing.Color.Navy
        Me.txtRazaoSocial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtRazaoSocial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtRazaoSocial.Location = New System.Drawing.Point(8, 40)
        Me.txtRazaoSocial.MaxLength = 50
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Size = New System.Drawing.Size(176, 20)
        Me.txtRazaoSocial.TabIndex = 0
        Me.txtRazaoSocial.Text = "EMPRESA EXEMPLO LTDA"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 344)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 12)
        Me.Label5.TabIndex = 265
        Me.Label5.Text = "CRT"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCRT
        '
        Me.cbCRT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCRT.ForeColor = System.Drawing.Color.Navy
        Me.cbCRT.Location = New System.Drawing.Point(8, 360)
        Me.cbCRT.MaxLength = 2
        Me.cbCRT.Name = "cbCRT"
        Me.cbCRT.Size = New System.Drawing.Size(176, 21)
        Me.cbCRT.TabIndex = 10
        '
        'txtTaxaFranquia
        '
        Me.txtTaxaFranquia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaFranquia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtTaxaFranquia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaFranquia.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtTaxaFranquia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaFranquia.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaFranquia.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMercado
        Me.txtTaxaFranquia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtTaxaFranquia.Location = New System.Drawing.Point(8, 400)
        Me.txtTaxaFranquia.MaxLength = 8
        Me.txtTaxaFranquia.Name = "txtTaxaFranquia"
        Me.txtTaxaFranquia.Size = New System.Drawing.Size(80, 20)
        Me.txtTaxaFranquia.TabIndex = 11
        Me.txtTaxaFranquia.Text = "10,00"
        Me.txtTaxaFranquia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTaxaPropaganda
        '
        Me.lblTaxaPropaganda.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaPropaganda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaPropaganda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaPropaganda.Location = New System.Drawing.Point(104, 384)
        Me.lblTaxaPropaganda.Name = "lblTaxaPropaganda"
        Me.lblTaxaPropaganda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaxaPropaganda.Size = New System.Drawing.Size(88, 12)
        Me.lblTaxaPropaganda.TabIndex = 255
        Me.lblTaxaPropaganda.Text = "Tx Propaganda"
        Me.lblTaxaPropaganda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTaxaFranquia
        '
        Me.lblTaxaFranquia.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaFranquia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaFranquia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaFranquia.Location = New System.Drawing.Point(8, 384)
        Me.lblTaxaFranquia.Name = "lblTaxaFranquia"
        Me.lblTaxaFranquia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaxaFranquia.Size = New System.Drawing.Size(72, 12)
        Me.lblTaxaFranquia.TabIndex = 253
        Me.lblTaxaFranquia.Text = "Tx. Franquia"
        Me.lblTaxaFranquia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaPropaganda
        '
        Me.txtTaxaPropaganda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaPropaganda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_3
        Me.txtTaxaPropaganda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaPropaganda.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_0
        Me.txtTaxaPropaganda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaPropaganda.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaPropaganda.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorMercado
        Me.txtTaxaPropaganda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial_Regular_8
        Me.txtTaxaPropaganda.Location = New System.Drawing.Point(104, 400)
        Me.txtTaxaPropaganda.MaxLength = 8
        Me.txtTaxaPropaganda.Name = "txtTaxaPropaganda"
        Me.txtTaxaPropaganda.Size = New System.Drawing.Size(80, 20)
        Me.txtTaxaPropaganda.TabIndex = 12
        Me.txtTaxaPropaganda.Text = "25,00"
        Me.txtTaxaPropaganda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FRM_Cadastro_Lojas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButtonProximo)
        Me.Controls.Add(Me.PowerButtonAnterior)
        Me.Controls.Add(Me.PowerButton7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Lojas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cadastro de Lojas ::"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelAdicionais.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
