Partial Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Portaria))
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuGravarCartao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGerarCartoes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoFidelidade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCartoesCadastrados = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcuraClientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaOperacao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCapturaFoto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTestaCamera = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PBarraOperador = New Pelvatra.PowerTouch.PowerButton
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.pbBoxFotoOriginal = New System.Windows.Forms.PictureBox
        Me.pboxFoto = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem7 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblConsumMulher = New System.Windows.Forms.Label
        Me.txtConsumMulher = New Controles.TextoNumerico
        Me.lblConsumHomem = New System.Windows.Forms.Label
        Me.txtConsumHomem = New Controles.TextoNumerico
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.txtIngressoGerado = New Controles.TextoNumerico
        Me.txtNomeIngressoGerado = New Controles.TextoNumerico
        Me.lblIngressoGerado = New System.Windows.Forms.Label
        Me.chkCobrarConsumacao = New Stimulsoft.Controls.StiCheckBox
        Me.txtFidelidade = New Controles.TextoNumerico
        Me.txtFidelidadeCopia = New System.Windows.Forms.Label
        Me.txtCodigoIngresso = New Controles.TextoNumerico
        Me.txtNomeIngresso = New Controles.TextoNumerico
        Me.txtEmail = New Controles.TextoNumerico
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblNascimento = New System.Windows.Forms.Label
        Me.txtNascimento = New Controles.TextoNumerico
        Me.lblUltimaVisita = New System.Windows.Forms.Label
        Me.txtUltimaVisita = New Controles.TextoNumerico
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtNome = New Controles.TextoNumerico
        Me.lblRG = New System.Windows.Forms.Label
        Me.txtRG = New Controles.TextoNumerico
        Me.lblCartao = New System.Windows.Forms.Label
        Me.txtCartao = New Controles.TextoNumerico
        Me.lblCodigoIngresso = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblDDD = New System.Windows.Forms.Label
        Me.lblFidelidade = New System.Windows.Forms.Label
        Me.chkHomem = New Stimulsoft.Controls.StiCheckBox
        Me.chkMulher = New Stimulsoft.Controls.StiCheckBox
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton11 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.pbFotoOriginal = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PowerButton5 = New Pelvatra.PowerTouch.PowerButton
        Me.VsTwain1 = New VintaSoft.Twain.VSTwain
        Me.StiGroupBox1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNormal
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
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
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuGravarCartao, Me.PbMenuGerarCartoes, Me.PbMenuFocoFidelidade, Me.PbMenuCartoesCadastrados, Me.PbMenuProcuraClientes, Me.PbMenuCancelaOperacao, Me.PbMenuCapturaFoto, Me.PbMenuTestaCamera})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(128, 30)
        Me.PbMenuOperacoes.TabIndex = 2
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PbMenuGravarCartao
        '
        Me.PbMenuGravarCartao.Index = 0
        Me.PbMenuGravarCartao.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGravarCartao.Text = "Gravar Cartão"
        '
        'PbMenuGerarCartoes
        '
        Me.PbMenuGerarCartoes.Index = 1
        Me.PbMenuGerarCartoes.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGerarCartoes.Text = "Gerar Cartões"
        '
        'PbMenuFocoFidelidade
        '
        Me.PbMenuFocoFidelidade.Index = 2
        Me.PbMenuFocoFidelidade.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuFocoFidelidade.Text = "Foco no Campo Fidelidade"
        '
        'PbMenuCartoesCadastrados
        '
        Me.PbMenuCartoesCadastrados.Index = 3
        Me.PbMenuCartoesCadastrados.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.PbMenuCartoesCadastrados.Text = "Procurar Cartões"
        '
        'PbMenuProcuraClientes
        '
        Me.PbMenuProcuraClientes.Index = 4
        Me.PbMenuProcuraClientes.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuProcuraClientes.Text = "Procurar Clientes"
        '
        'PbMenuCancelaOperacao
        '
        Me.PbMenuCancelaOperacao.Index = 5
        Me.PbMenuCancelaOperacao.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancelaOperacao.Text = "Cancelar Operação"
        '
        'PbMenuCapturaFoto
        '
        Me.PbMenuCapturaFoto.Index = 6
        Me.PbMenuCapturaFoto.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuCapturaFoto.Text = "Capturar &Foto"
        '
        'PbMenuTestaCamera
        '
        Me.PbMenuTestaCamera.Index = 7
        Me.PbMenuTestaCamera.Text = "&Testar Camera"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNormal
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(128, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 3
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNormal
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton1.ImageMargins = "0;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(192, 0)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(832, 30)
        Me.PowerButton1.TabIndex = 4
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1.TextMargins = "0;0;10;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PBarraOperador
        '
        Me.PBarraOperador.Active = False
        Me.PBarraOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBarraOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PBarraOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PBarraOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBarraOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNormal
        Me.PBarraOperador.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PBarraOperador.DisabledGradient = True
        Me.PBarraOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBarraOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBarraOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBarraOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBarraOperador.DownGradient = True
        Me.PBarraOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PBarraOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PBarraOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PBarraOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PBarraOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBarraOperador.ForeColor = System.Drawing.Color.Navy
        Me.PBarraOperador.Gradient = True
        Me.PBarraOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBarraOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBarraOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBarraOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PBarraOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PBarraOperador.ImageMargins = "3;0;0;0"
        Me.PBarraOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBarraOperador.Location = New System.Drawing.Point(64, 689)
        Me.PBarraOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBarraOperador.MenuForeColor = System.Drawing.Color.Navy
        Me.PBarraOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBarraOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBarraOperador.MouseInGradient = True
        Me.PBarraOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PBarraOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PBarraOperador.Name = "PBarraOperador"
        Me.PBarraOperador.ShowDefaultBorder = False
        Me.PBarraOperador.ShowMenuButtonTriangle = False
        Me.PBarraOperador.Size = New System.Drawing.Size(954, 19)
        Me.PBarraOperador.TabIndex = 1
        Me.PBarraOperador.TabStop = False
        Me.PBarraOperador.Text = "CARLOS"
        Me.PBarraOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBarraOperador.TextMargins = "0;0;0;0"
        Me.PBarraOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox1.Controls.Add(Me.PanelControl3)
        Me.StiGroupBox1.Controls.Add(Me.PowerButton6)
        Me.StiGroupBox1.Controls.Add(Me.PowerButton3)
        Me.StiGroupBox1.Controls.Add(Me.PanelControl2)
        Me.StiGroupBox1.Controls.Add(Me.PanelControl1)
        Me.StiGroupBox1.Controls.Add(Me.PowerButton7)
        Me.StiGroupBox1.Controls.Add(Me.PowerButton11)
        Me.StiGroupBox1.Controls.Add(Me.PictureBox2)
        Me.StiGroupBox1.Controls.Add(Me.PowerButton4)
        Me.StiGroupBox1.Controls.Add(Me.pbFotoOriginal)
        Me.StiGroupBox1.DockPadding.Bottom = 6
        Me.StiGroupBox1.DockPadding.Left = 6
        Me.StiGroupBox1.DockPadding.Right = 6
        Me.StiGroupBox1.DockPadding.Top = 16
        Me.StiGroupBox1.Location = New System.Drawing.Point(16, 47)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Size = New System.Drawing.Size(984, 627)
        Me.StiGroupBox1.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.pbBoxFotoOriginal)
        Me.PanelControl3.Controls.Add(Me.pboxFoto)
        Me.PanelControl3.Controls.Add(Me.GridControl1)
        Me.PanelControl3.Location = New System.Drawing.Point(664, 34)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(216, 216)
        Me.PanelControl3.TabIndex = 1
        Me.PanelControl3.Text = "PanelControl3"
        '
        'pbBoxFotoOriginal
        '
        Me.pbBoxFotoOriginal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbBoxFotoOriginal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pbBoxFotoOriginal.Image = CType(resources.GetObject("pbBoxFotoOriginal.Image"), System.Drawing.Image)
        Me.pbBoxFotoOriginal.Location = New System.Drawing.Point(0, -2)
        Me.pbBoxFotoOriginal.Name = "pbBoxFotoOriginal"
        Me.pbBoxFotoOriginal.Size = New System.Drawing.Size(214, 214)
        Me.pbBoxFotoOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbBoxFotoOriginal.TabIndex = 428
        Me.pbBoxFotoOriginal.TabStop = False
        Me.pbBoxFotoOriginal.Visible = False
        '
        'pboxFoto
        '
        Me.pboxFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pboxFoto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pboxFoto.Image = CType(resources.GetObject("pboxFoto.Image"), System.Drawing.Image)
        Me.pboxFoto.Location = New System.Drawing.Point(1, 1)
        Me.pboxFoto.Name = "pboxFoto"
        Me.pboxFoto.Size = New System.Drawing.Size(214, 214)
        Me.pboxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxFoto.TabIndex = 425
        Me.pboxFoto.TabStop = False
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(214, 214)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFoto})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVertLines = False
        '
        'colFoto
        '
        Me.colFoto.Caption = "Foto"
        Me.colFoto.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFoto.FieldName = "Foto"
        Me.colFoto.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        '
        'PowerButton6
        '
        Me.PowerButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledImage = CType(resources.GetObject("PowerButton6.DisabledImage"), System.Drawing.Image)
        Me.PowerButton6.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton6.EnableDownProperties = False
        Me.PowerButton6.EnableMouseInProperties = False
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.White
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton6.ImageMargins = "5;5;5;5"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(680, 286)
        Me.PowerButton6.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton6.MenuSidebar = True
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.Size = New System.Drawing.Size(184, 17)
        Me.PowerButton6.TabIndex = 12
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;0;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PowerButton3
        '
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.DisabledImage = CType(resources.GetObject("PowerButton3.DisabledImage"), System.Drawing.Image)
        Me.PowerButton3.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton3.EnableDownProperties = False
        Me.PowerButton3.EnableMouseInProperties = False
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.Color.White
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton3.ImageMargins = "5;5;5;5"
        Me.PowerButton3.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.Location = New System.Drawing.Point(23, 22)
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem7})
        Me.PowerButton3.MenuSidebar = True
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.Size = New System.Drawing.Size(472, 21)
        Me.PowerButton3.TabIndex = 9
        Me.PowerButton3.TabStop = False
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.TextMargins = "2;0;0;0"
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButtonMenuItem7
        '
        Me.PowerButtonMenuItem7.Index = 0
        Me.PowerButtonMenuItem7.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem7.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem7.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem7.Text = "Fechar Conta"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.lblConsumMulher)
        Me.PanelControl2.Controls.Add(Me.txtConsumMulher)
        Me.PanelControl2.Controls.Add(Me.lblConsumHomem)
        Me.PanelControl2.Controls.Add(Me.txtConsumHomem)
        Me.PanelControl2.Location = New System.Drawing.Point(680, 302)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(184, 156)
        Me.PanelControl2.TabIndex = 2
        Me.PanelControl2.Text = "PanelControl2"
        '
        'lblConsumMulher
        '
        Me.lblConsumMulher.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumMulher.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumMulher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblConsumMulher.Location = New System.Drawing.Point(8, 80)
        Me.lblConsumMulher.Name = "lblConsumMulher"
        Me.lblConsumMulher.Size = New System.Drawing.Size(144, 32)
        Me.lblConsumMulher.TabIndex = 399
        Me.lblConsumMulher.Text = "Consum. Mulher"
        Me.lblConsumMulher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConsumMulher
        '
        Me.txtConsumMulher.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumMulher.BackColor = System.Drawing.Color.White
        Me.txtConsumMulher.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtConsumMulher.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumMulher.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtConsumMulher.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumMulher.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumMulher.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtConsumMulher.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtConsumMulher.Location = New System.Drawing.Point(8, 112)
        Me.txtConsumMulher.MaxLength = 10
        Me.txtConsumMulher.Name = "txtConsumMulher"
        Me.txtConsumMulher.ReadOnly = True
        Me.txtConsumMulher.Size = New System.Drawing.Size(160, 32)
        Me.txtConsumMulher.TabIndex = 1
        Me.txtConsumMulher.TabStop = False
        Me.txtConsumMulher.Text = "50,00"
        '
        'lblConsumHomem
        '
        Me.lblConsumHomem.BackColor = System.Drawing.Color.Transparent
        Me.lblConsumHomem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumHomem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblConsumHomem.Location = New System.Drawing.Point(8, 8)
        Me.lblConsumHomem.Name = "lblConsumHomem"
        Me.lblConsumHomem.Size = New System.Drawing.Size(144, 32)
        Me.lblConsumHomem.TabIndex = 397
        Me.lblConsumHomem.Text = "Consum. Homem"
        Me.lblConsumHomem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConsumHomem
        '
        Me.txtConsumHomem.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumHomem.BackColor = System.Drawing.Color.White
        Me.txtConsumHomem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtConsumHomem.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtConsumHomem.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtConsumHomem.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumHomem.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumHomem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtConsumHomem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtConsumHomem.Location = New System.Drawing.Point(8, 40)
        Me.txtConsumHomem.MaxLength = 10
        Me.txtConsumHomem.Name = "txtConsumHomem"
        Me.txtConsumHomem.ReadOnly = True
        Me.txtConsumHomem.Size = New System.Drawing.Size(160, 32)
        Me.txtConsumHomem.TabIndex = 0
        Me.txtConsumHomem.TabStop = False
        Me.txtConsumHomem.Text = "50,00"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.txtIngressoGerado)
        Me.PanelControl1.Controls.Add(Me.txtNomeIngressoGerado)
        Me.PanelControl1.Controls.Add(Me.lblIngressoGerado)
        Me.PanelControl1.Controls.Add(Me.chkCobrarConsumacao)
        Me.PanelControl1.Controls.Add(Me.txtFidelidade)
        Me.PanelControl1.Controls.Add(Me.txtFidelidadeCopia)
        Me.PanelControl1.Controls.Add(Me.txtCodigoIngresso)
        Me.PanelControl1.Controls.Add(Me.txtNomeIngresso)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.txtDDD)
        Me.PanelControl1.Controls.Add(Me.lblTelefone)
        Me.PanelControl1.Controls.Add(Me.txtTelefone)
        Me.PanelControl1.Controls.Add(Me.lblNascimento)
        Me.PanelControl1.Controls.Add(Me.txtNascimento)
        Me.PanelControl1.Controls.Add(Me.lblUltimaVisita)
        Me.PanelControl1.Controls.Add(Me.txtUltimaVisita)
        Me.PanelControl1.Controls.Add(Me.lblNome)
        Me.PanelControl1.Controls.Add(Me.txtNome)
        Me.PanelControl1.Controls.Add(Me.lblRG)
        Me.PanelControl1.Controls.Add(Me.txtRG)
        Me.PanelControl1.Controls.Add(Me.lblCartao)
        Me.PanelControl1.Controls.Add(Me.txtCartao)
        Me.PanelControl1.Controls.Add(Me.lblCodigoIngresso)
        Me.PanelControl1.Controls.Add(Me.lblEmail)
        Me.PanelControl1.Controls.Add(Me.lblDDD)
        Me.PanelControl1.Controls.Add(Me.lblFidelidade)
        Me.PanelControl1.Controls.Add(Me.chkHomem)
        Me.PanelControl1.Controls.Add(Me.chkMulher)
        Me.PanelControl1.Location = New System.Drawing.Point(23, 42)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(472, 454)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'txtIngressoGerado
        '
        Me.txtIngressoGerado.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtIngressoGerado.BackColor = System.Drawing.Color.White
        Me.txtIngressoGerado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtIngressoGerado.Enabled = False
        Me.txtIngressoGerado.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtIngressoGerado.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtIngressoGerado.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIngressoGerado.ForeColor = System.Drawing.Color.Navy
        Me.txtIngressoGerado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtIngressoGerado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtIngressoGerado.Location = New System.Drawing.Point(80, 408)
        Me.txtIngressoGerado.MaxLength = 8
        Me.txtIngressoGerado.Name = "txtIngressoGerado"
        Me.txtIngressoGerado.ReadOnly = True
        Me.txtIngressoGerado.Size = New System.Drawing.Size(88, 32)
        Me.txtIngressoGerado.TabIndex = 439
        Me.txtIngressoGerado.Text = "2"
        '
        'txtNomeIngressoGerado
        '
        Me.txtNomeIngressoGerado.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtNomeIngressoGerado.BackColor = System.Drawing.Color.White
        Me.txtNomeIngressoGerado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNomeIngressoGerado.Enabled = False
        Me.txtNomeIngressoGerado.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtNomeIngressoGerado.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtNomeIngressoGerado.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIngressoGerado.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeIngressoGerado.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtNomeIngressoGerado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtNomeIngressoGerado.Location = New System.Drawing.Point(176, 408)
        Me.txtNomeIngressoGerado.MaxLength = 100
        Me.txtNomeIngressoGerado.Name = "txtNomeIngressoGerado"
        Me.txtNomeIngressoGerado.ReadOnly = True
        Me.txtNomeIngressoGerado.Size = New System.Drawing.Size(280, 32)
        Me.txtNomeIngressoGerado.TabIndex = 440
        Me.txtNomeIngressoGerado.TabStop = False
        Me.txtNomeIngressoGerado.Text = "ENTRADA FEMININA"
        '
        'lblIngressoGerado
        '
        Me.lblIngressoGerado.BackColor = System.Drawing.Color.Transparent
        Me.lblIngressoGerado.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngressoGerado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblIngressoGerado.Location = New System.Drawing.Point(8, 408)
        Me.lblIngressoGerado.Name = "lblIngressoGerado"
        Me.lblIngressoGerado.Size = New System.Drawing.Size(80, 32)
        Me.lblIngressoGerado.TabIndex = 441
        Me.lblIngressoGerado.Text = "Ing. Ger.:"
        Me.lblIngressoGerado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCobrarConsumacao
        '
        Me.chkCobrarConsumacao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCobrarConsumacao.ForeColor = System.Drawing.Color.Navy
        Me.chkCobrarConsumacao.Image = Nothing
        Me.chkCobrarConsumacao.Location = New System.Drawing.Point(80, 334)
        Me.chkCobrarConsumacao.Name = "chkCobrarConsumacao"
        Me.chkCobrarConsumacao.Size = New System.Drawing.Size(144, 16)
        Me.chkCobrarConsumacao.TabIndex = 9
        Me.chkCobrarConsumacao.Text = "Cobrar Consumação"
        '
        'txtFidelidade
        '
        Me.txtFidelidade.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtFidelidade.BackColor = System.Drawing.Color.White
        Me.txtFidelidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtFidelidade.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtFidelidade.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtFidelidade.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFidelidade.ForeColor = System.Drawing.Color.Navy
        Me.txtFidelidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtFidelidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtFidelidade.Location = New System.Drawing.Point(344, 16)
        Me.txtFidelidade.MaxLength = 8
        Me.txtFidelidade.Name = "txtFidelidade"
        Me.txtFidelidade.Size = New System.Drawing.Size(112, 32)
        Me.txtFidelidade.TabIndex = 1
        Me.txtFidelidade.Text = "12345678"
        '
        'txtFidelidadeCopia
        '
        Me.txtFidelidadeCopia.Location = New System.Drawing.Point(344, 2)
        Me.txtFidelidadeCopia.Name = "txtFidelidadeCopia"
        Me.txtFidelidadeCopia.Size = New System.Drawing.Size(88, 16)
        Me.txtFidelidadeCopia.TabIndex = 438
        Me.txtFidelidadeCopia.Text = "Fidelidade Copia"
        Me.txtFidelidadeCopia.Visible = False
        '
        'txtCodigoIngresso
        '
        Me.txtCodigoIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCodigoIngresso.BackColor = System.Drawing.Color.White
        Me.txtCodigoIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCodigoIngresso.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCodigoIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtCodigoIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCodigoIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtCodigoIngresso.Location = New System.Drawing.Point(80, 368)
        Me.txtCodigoIngresso.MaxLength = 8
        Me.txtCodigoIngresso.Name = "txtCodigoIngresso"
        Me.txtCodigoIngresso.Size = New System.Drawing.Size(88, 32)
        Me.txtCodigoIngresso.TabIndex = 12
        Me.txtCodigoIngresso.Text = "3"
        '
        'txtNomeIngresso
        '
        Me.txtNomeIngresso.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtNomeIngresso.BackColor = System.Drawing.Color.White
        Me.txtNomeIngresso.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNomeIngresso.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtNomeIngresso.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtNomeIngresso.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIngresso.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeIngresso.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtNomeIngresso.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtNomeIngresso.Location = New System.Drawing.Point(176, 368)
        Me.txtNomeIngresso.MaxLength = 100
        Me.txtNomeIngresso.Name = "txtNomeIngresso"
        Me.txtNomeIngresso.ReadOnly = True
        Me.txtNomeIngresso.Size = New System.Drawing.Size(280, 32)
        Me.txtNomeIngresso.TabIndex = 13
        Me.txtNomeIngresso.TabStop = False
        Me.txtNomeIngresso.Text = "ENTRADA MASCULINA"
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtEmail.Location = New System.Drawing.Point(80, 280)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(376, 32)
        Me.txtEmail.TabIndex = 8
        Me.txtEmail.Text = "carlos@empresa.example"
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtDDD.BackColor = System.Drawing.Color.White
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtDDD.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtDDD.Location = New System.Drawing.Point(400, 232)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(56, 32)
        Me.txtDDD.TabIndex = 7
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTelefone.Location = New System.Drawing.Point(8, 232)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 32)
        Me.lblTelefone.TabIndex = 431
        Me.lblTelefone.Text = "Telef.:"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtTelefone.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtTelefone.Location = New System.Drawing.Point(80, 232)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(232, 32)
        Me.txtTelefone.TabIndex = 6
        Me.txtTelefone.Text = "5550100"
        '
        'lblNascimento
        '
        Me.lblNascimento.BackColor = System.Drawing.Color.Transparent
        Me.lblNascimento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNascimento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNascimento.Location = New System.Drawing.Point(8, 184)
        Me.lblNascimento.Name = "lblNascimento"
        Me.lblNascimento.Size = New System.Drawing.Size(72, 32)
        Me.lblNascimento.TabIndex = 429
        Me.lblNascimento.Text = "Nasc.:"
        Me.lblNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNascimento
        '
        Me.txtNascimento.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtNascimento.BackColor = System.Drawing.Color.White
        Me.txtNascimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNascimento.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtNascimento.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtNascimento.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNascimento.ForeColor = System.Drawing.Color.Navy
        Me.txtNascimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataPequena
        Me.txtNascimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtNascimento.Location = New System.Drawing.Point(80, 184)
        Me.txtNascimento.MaxLength = 10
        Me.txtNascimento.Name = "txtNascimento"
        Me.txtNascimento.Size = New System.Drawing.Size(120, 32)
        Me.txtNascimento.TabIndex = 4
        Me.txtNascimento.Text = "10/10/2005"
        '
        'lblUltimaVisita
        '
        Me.lblUltimaVisita.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimaVisita.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaVisita.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblUltimaVisita.Location = New System.Drawing.Point(216, 184)
        Me.lblUltimaVisita.Name = "lblUltimaVisita"
        Me.lblUltimaVisita.Size = New System.Drawing.Size(116, 32)
        Me.lblUltimaVisita.TabIndex = 427
        Me.lblUltimaVisita.Text = "Última Visita:"
        Me.lblUltimaVisita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUltimaVisita
        '
        Me.txtUltimaVisita.AutoCompletar = Controles.TextoNumerico.SimNao.SIM
        Me.txtUltimaVisita.BackColor = System.Drawing.Color.White
        Me.txtUltimaVisita.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtUltimaVisita.Enabled = False
        Me.txtUltimaVisita.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtUltimaVisita.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtUltimaVisita.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUltimaVisita.ForeColor = System.Drawing.Color.Navy
        Me.txtUltimaVisita.Formatacao = Controles.TextoNumerico.TipoFormatacao.DataPequena
        Me.txtUltimaVisita.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtUltimaVisita.Location = New System.Drawing.Point(336, 184)
        Me.txtUltimaVisita.MaxLength = 10
        Me.txtUltimaVisita.Name = "txtUltimaVisita"
        Me.txtUltimaVisita.ReadOnly = True
        Me.txtUltimaVisita.Size = New System.Drawing.Size(120, 32)
        Me.txtUltimaVisita.TabIndex = 5
        Me.txtUltimaVisita.TabStop = False
        Me.txtUltimaVisita.Text = "10/10/2005"
        '
        'lblNome
        '
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(8, 123)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(72, 32)
        Me.lblNome.TabIndex = 425
        Me.lblNome.Text = "Nome:"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtNome.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtNome.Location = New System.Drawing.Point(80, 112)
        Me.txtNome.MaxLength = 100
        Me.txtNome.Multiline = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(376, 56)
        Me.txtNome.TabIndex = 3
        Me.txtNome.Text = "CARLOS ALBERTO PEREIRA LIMA"
        '
        'lblRG
        '
        Me.lblRG.BackColor = System.Drawing.Color.Transparent
        Me.lblRG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRG.Location = New System.Drawing.Point(8, 64)
        Me.lblRG.Name = "lblRG"
        Me.lblRG.Size = New System.Drawing.Size(72, 32)
        Me.lblRG.TabIndex = 423
        Me.lblRG.Text = "RG:"
        Me.lblRG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRG
        '
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtRG.BackColor = System.Drawing.Color.White
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.NAO
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtRG.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtRG.Location = New System.Drawing.Point(80, 64)
        Me.txtRG.MaxLength = 50
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(376, 32)
        Me.txtRG.TabIndex = 2
        Me.txtRG.Text = "12.345.678-9"
        '
        'lblCartao
        '
        Me.lblCartao.BackColor = System.Drawing.Color.Transparent
        Me.lblCartao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCartao.Location = New System.Drawing.Point(8, 16)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Size = New System.Drawing.Size(72, 32)
        Me.lblCartao.TabIndex = 395
        Me.lblCartao.Text = "Cartão:"
        Me.lblCartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartao
        '
        Me.txtCartao.AutoCompletar = Controles.TextoNumerico.SimNao.NAO
        Me.txtCartao.BackColor = System.Drawing.Color.White
        Me.txtCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCartao.EnterTab = Controles.TextoNumerico.SimNao.SIM
        Me.txtCartao.Foco = Controles.TextoNumerico.TipoGotFocus.SemCor
        Me.txtCartao.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MSSans
        Me.txtCartao.Location = New System.Drawing.Point(80, 16)
        Me.txtCartao.MaxLength = 14
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.Size = New System.Drawing.Size(168, 32)
        Me.txtCartao.TabIndex = 0
        Me.txtCartao.Text = "1234567890123"
        '
        'lblCodigoIngresso
        '
        Me.lblCodigoIngresso.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoIngresso.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoIngresso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCodigoIngresso.Location = New System.Drawing.Point(8, 368)
        Me.lblCodigoIngresso.Name = "lblCodigoIngresso"
        Me.lblCodigoIngresso.Size = New System.Drawing.Size(80, 32)
        Me.lblCodigoIngresso.TabIndex = 437
        Me.lblCodigoIngresso.Text = "Ingresso:"
        Me.lblCodigoIngresso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(8, 280)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 32)
        Me.lblEmail.TabIndex = 435
        Me.lblEmail.Text = "E-mail:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDDD.Location = New System.Drawing.Point(336, 232)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(72, 32)
        Me.lblDDD.TabIndex = 433
        Me.lblDDD.Text = "DDD:"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFidelidade
        '
        Me.lblFidelidade.BackColor = System.Drawing.Color.Transparent
        Me.lblFidelidade.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFidelidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFidelidade.Location = New System.Drawing.Point(251, 16)
        Me.lblFidelidade.Name = "lblFidelidade"
        Me.lblFidelidade.Size = New System.Drawing.Size(96, 32)
        Me.lblFidelidade.TabIndex = 421
        Me.lblFidelidade.Text = "Fidelidade:"
        Me.lblFidelidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHomem
        '
        Me.chkHomem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkHomem.ForeColor = System.Drawing.Color.Navy
        Me.chkHomem.Image = Nothing
        Me.chkHomem.Location = New System.Drawing.Point(296, 334)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Size = New System.Drawing.Size(72, 16)
        Me.chkHomem.TabIndex = 10
        Me.chkHomem.Text = "Homem"
        '
        'chkMulher
        '
        Me.chkMulher.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkMulher.ForeColor = System.Drawing.Color.Navy
        Me.chkMulher.Image = Nothing
        Me.chkMulher.Location = New System.Drawing.Point(392, 334)
        Me.chkMulher.Name = "chkMulher"
        Me.chkMulher.Size = New System.Drawing.Size(64, 16)
        Me.chkMulher.TabIndex = 11
        Me.chkMulher.Text = "Mulher"
        '
        'PowerButton7
        '
        Me.PowerButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledImage = CType(resources.GetObject("PowerButton7.DisabledImage"), System.Drawing.Image)
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton7.EnableDownProperties = False
        Me.PowerButton7.EnableMouseInProperties = False
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.White
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton7.ImageMargins = "5;5;5;5"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(680, 443)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButton7.MenuSidebar = True
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.Size = New System.Drawing.Size(184, 21)
        Me.PowerButton7.TabIndex = 13
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "2;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton11
        '
        Me.PowerButton11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton11.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton11.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton11.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton11.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.DisabledGradient = True
        Me.PowerButton11.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11.DisabledImage = CType(resources.GetObject("PowerButton11.DisabledImage"), System.Drawing.Image)
        Me.PowerButton11.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton11.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton11.EnableDownProperties = False
        Me.PowerButton11.EnableMouseInProperties = False
        Me.PowerButton11.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11.ForeColor = System.Drawing.Color.White
        Me.PowerButton11.Gradient = True
        Me.PowerButton11.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton11.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton11.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton11.ImageMargins = "5;5;5;5"
        Me.PowerButton11.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11.Location = New System.Drawing.Point(670, 41)
        Me.PowerButton11.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PowerButton11.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem9})
        Me.PowerButton11.MenuSidebar = True
        Me.PowerButton11.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton11.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton11.Name = "PowerButton11"
        Me.PowerButton11.ShowDefaultBorder = False
        Me.PowerButton11.Size = New System.Drawing.Size(215, 214)
        Me.PowerButton11.TabIndex = 427
        Me.PowerButton11.TabStop = False
        Me.PowerButton11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11.TextMargins = "2;0;0;0"
        Me.PowerButton11.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButtonMenuItem9
        '
        Me.PowerButtonMenuItem9.Index = 0
        Me.PowerButtonMenuItem9.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem9.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem9.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem9.Text = "Fechar Conta"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(464, 518)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(512, 90)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 429
        Me.PictureBox2.TabStop = False
        '
        'PowerButton4
        '
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton4.EnableDownProperties = False
        Me.PowerButton4.EnableMouseInProperties = False
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.White
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton4.ImageMargins = "5;5;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(23, 485)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleClassic
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefaultSystem
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(472, 17)
        Me.PowerButton4.TabIndex = 10
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'pbFotoOriginal
        '
        Me.pbFotoOriginal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFotoOriginal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pbFotoOriginal.Image = CType(resources.GetObject("pbFotoOriginal.Image"), System.Drawing.Image)
        Me.pbFotoOriginal.Location = New System.Drawing.Point(160, 168)
        Me.pbFotoOriginal.Name = "pbFotoOriginal"
        Me.pbFotoOriginal.Size = New System.Drawing.Size(214, 214)
        Me.pbFotoOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFotoOriginal.TabIndex = 428
        Me.pbFotoOriginal.TabStop = False
        Me.pbFotoOriginal.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(320, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 23)
        Me.Button1.TabIndex = 429
        Me.Button1.Text = "Simula 10.000"
        Me.Button1.Visible = False
        '
        'PowerButton5
        '
        Me.PowerButton5.Active = False
        Me.PowerButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PowerButton5.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceWindowsStyle
        Me.PowerButton5.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNormal
        Me.PowerButton5.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton5.DisabledGradient = True
        Me.PowerButton5.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5.DownGradient = True
        Me.PowerButton5.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton5.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton5.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantInvertedLight
        Me.PowerButton5.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleFlatAndGradient
        Me.PowerButton5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton5.Gradient = True
        Me.PowerButton5.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarker
        Me.PowerButton5.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrighter
        Me.PowerButton5.ImageMargins = "3;0;0;0"
        Me.PowerButton5.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5.Location = New System.Drawing.Point(0, 689)
        Me.PowerButton5.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton5.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton5.MouseInGradient = True
        Me.PowerButton5.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton5.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton5.Name = "PowerButton5"
        Me.PowerButton5.ShowDefaultBorder = False
        Me.PowerButton5.ShowMenuButtonTriangle = False
        Me.PowerButton5.Size = New System.Drawing.Size(64, 19)
        Me.PowerButton5.TabIndex = 5
        Me.PowerButton5.TabStop = False
        Me.PowerButton5.Text = "Operador:"
        Me.PowerButton5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5.TextMargins = "2;0;0;0"
        Me.PowerButton5.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'VsTwain1
        '
        Me.VsTwain1.appProductName = "VintaSoftTwain"
        Me.VsTwain1.Register("ANA SOUZA", "ana@empresa.example", "YOUR_VINTASOFT_REGISTRATION_KEY")
        Me.VsTwain1.autoBright = False
        Me.VsTwain1.autoCleanBuffer = True
        Me.VsTwain1.autoFeed = False
        Me.VsTwain1.borderDetectionEnabled = False
        Me.VsTwain1.borderSize = 5
        Me.VsTwain1.brightness = 0
        Me.VsTwain1.cancelTransfer = False
        Me.VsTwain1.capability = CType(-1, Short)
        Me.VsTwain1.capItems = Nothing
        Me.VsTwain1.capMaxValue = 0
        Me.VsTwain1.capMinValue = 0
        Me.VsTwain1.capNumItems = 0
        Me.VsTwain1.capStringValue = ""
        Me.VsTwain1.capType = VintaSoft.Twain.CapType.eCUSTOM
        Me.VsTwain1.capValue = 0
        Me.VsTwain1.contrast = 0
        Me.VsTwain1.despeckleEnabled = False
        Me.VsTwain1.despeckleLevel = 8
        Me.VsTwain1.despeckleLevel2 = 25
        Me.VsTwain1.despeckleRadius = 30
        Me.VsTwain1.disableAfterAcquire = False
        Me.VsTwain1.duplexEnabled = False
        Me.VsTwain1.feederEnabled = False
        Me.VsTwain1.ftpCancel = False
        Me.VsTwain1.httpCancel = False
        Me.VsTwain1.jpegQuality = 90
        Me.VsTwain1.maxImages = 1
        Me.VsTwain1.modalUI = False
        Me.VsTwain1.noiseLevelInBlankImage = CType(0.01, Single)
        Me.VsTwain1.pageSize = VintaSoft.Twain.PageSize.TWSS_NONE
        Me.VsTwain1.parent = Me
        Me.VsTwain1.pixelFlavor = CType(-1, Short)
        Me.VsTwain1.pixelType = VintaSoft.Twain.PixelType.TWPT_BW
        Me.VsTwain1.resolution = 0
        Me.VsTwain1.rotation = 0
        Me.VsTwain1.showUI = True
        Me.VsTwain1.sourceIndex = -1
        Me.VsTwain1.tiffCompression = VintaSoft.Twain.TiffCompression.TWCP_NONE
        Me.VsTwain1.tiffMultiPage = True
        Me.VsTwain1.unitOfMeasure = VintaSoft.Twain.UnitOfMeasure.eINCHES
        Me.VsTwain1.xferCount = 0
        '
        'FRM_Cadastro_Portaria
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButton5)
        Me.Controls.Add(Me.PBarraOperador)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.StiGroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Portaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Portaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StiGroupBox1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
