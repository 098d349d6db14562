Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Ultima_Z))
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.txtTP01 = New Controles.TextoNumerico
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtVersaoSoftwareBasico = New Controles.TextoNumerico
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtTipoECF = New Controles.TextoNumerico
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtNumeroOrdemUsuario = New Controles.TextoNumerico
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtNumeroCaixa = New Controles.TextoNumerico
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtModeloECF = New Controles.TextoNumerico
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtMarcaECF = New Controles.TextoNumerico
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDataSoftwareBasico = New Controles.TextoNumerico
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDataEmissaoZ = New Controles.TextoNumerico
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCRZ = New Controles.TextoNumerico
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCRO = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCOO = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVendaLiquida = New Controles.TextoNumerico
        Me.txtTotalizadorSuprimento = New Controles.TextoNumerico
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtTotalizadorGeral = New Controles.TextoNumerico
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtVendaBruta = New Controles.TextoNumerico
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtTotalizadorSubstituicaoTributariaISSQN = New Controles.TextoNumerico
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtTotalizadorNaoIncidenciaISSQN = New Controles.TextoNumerico
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtTotalizadorSubstituicaoTributariaICMS = New Controles.TextoNumerico
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtTotalizadorNaoIncidenciaICMS = New Controles.TextoNumerico
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtTotalizadorDescontoISSQN = New Controles.TextoNumerico
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtTotalizadorIsencaoICMS = New Controles.TextoNumerico
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtTotalizadorIsencaoISSQN = New Controles.TextoNumerico
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtTotalizadorDescontoICMS = New Controles.TextoNumerico
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtTotalizadorAcrescimosISSQN = New Controles.TextoNumerico
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtTotalizadorCancelamentoICMS = New Controles.TextoNumerico
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtTotalizadorCancelamentoISSQN = New Controles.TextoNumerico
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtTotalizadorAcrescimosICMS = New Controles.TextoNumerico
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbTP16 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP16 = New Controles.TextoNumerico
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbTP15 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP15 = New Controles.TextoNumerico
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbTP14 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP14 = New Controles.TextoNumerico
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbTP13 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP13 = New Controles.TextoNumerico
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbTP12 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP12 = New Controles.TextoNumerico
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbTP11 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP11 = New Controles.TextoNumerico
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbTP10 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP10 = New Controles.TextoNumerico
        Me.Label28 = New System.Windows.Forms.Label
        Me.cbTP09 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP09 = New Controles.TextoNumerico
        Me.Label30 = New System.Windows.Forms.Label
        Me.cbTP08 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP08 = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbTP07 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP07 = New Controles.TextoNumerico
        Me.Label10 = New System.Windows.Forms.Label
        Me.cbTP06 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP06 = New Controles.TextoNumerico
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbTP05 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP05 = New Controles.TextoNumerico
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbTP04 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP04 = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbTP03 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP03 = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbTP02 = New Stimulsoft.Controls.StiComboBox
        Me.txtTP02 = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbTP01 = New Stimulsoft.Controls.StiComboBox
        Me.lblTipoTP01 = New System.Windows.Forms.Label
        Me.txtCalculoBaseTP16 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP15 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP14 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP13 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP12 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP11 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP10 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP09 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP08 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP07 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP06 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP05 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP04 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP03 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP02 = New Controles.TextoNumerico
        Me.txtCalculoBaseTP01 = New Controles.TextoNumerico
        Me.lblBaseCalculTP01 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtHoraEmissaoZ = New DevExpress.XtraEditors.TimeEdit
        Me.txtHoraSoftwareBasico = New DevExpress.XtraEditors.TimeEdit
        Me.txtTotalizadorSangria = New Controles.TextoNumerico
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtDataMovimento = New Controles.TextoNumerico
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNumeroSerieECF = New Controles.TextoNumerico
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtNumeroECF = New Controles.TextoNumerico
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaDataMovimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNumeroSerieECF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNumeroECF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMarcaECF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaModeloECF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTipoECF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCOO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCRO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCRZ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataHoraEmissaoZ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNumeroCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblID = New System.Windows.Forms.Label
        Me.PowerButtonOperador = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.chkManual = New Stimulsoft.Controls.StiCheckBox
        Me.panelDataGrid.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtHoraEmissaoZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraSoftwareBasico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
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
        Me.PowerButtonProximo.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButtonProximo.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(204, 0)
        Me.PowerButtonProximo.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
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
        Me.PowerButtonProximo.TabIndex = 9
        Me.PowerButtonProximo.TabStop = False
        Me.PowerButtonProximo.Text = "&Próximo"
        Me.PowerButtonProximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonProximo.TextMargins = "0;0;8;0"
        Me.PowerButtonProximo.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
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
        Me.PowerButtonFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButtonFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButtonFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(952, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 10
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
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
        Me.PowerButtonAnterior.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButtonAnterior.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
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
        Me.PowerButtonAnterior.TabIndex = 8
        Me.PowerButtonAnterior.TabStop = False
        Me.PowerButtonAnterior.Text = "&Anterior"
        Me.PowerButtonAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonAnterior.TextMargins = "0;0;8;0"
        Me.PowerButtonAnterior.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'txtTP01
        '
        Me.txtTP01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTP01.AutoCompletar = Controles.TextoNumerico.SimNao.não
        Me.txtTP01.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Salmão_Egreen
        Me.txtTP01.EnterTab = Controles.TextoNumerico.SimNao.não
        Me.txtTP01.Foco = Controles.TextoNumerico.TipoGotFocus.SoftBlue
        Me.txtTP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTP01.ForeColor = System.Drawing.Color.Navy
        Me.txtTP01.Formatacao = Controles.TextoNumerico.TipoFormatacao.Porcentagem
        Me.txtTP01.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtTP01.Location = New System.Drawing.Point(456, 35)
        Me.txtTP01.MaxLength = 5
        Me.txtTP01.Name = "txtTP01"
        Me.txtTP01.Size = New System.Drawing.Size(48, 20)
        Me.txtTP01.TabIndex = 17
        Me.txtTP01.Tag = "OBRIGATORIO"
        Me.txtTP01.Text = "00,00"
        Me.txtTP01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GroupBox1)
        Me.panelDataGrid.Controls.Add(Me.GroupBox2)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(8, 40)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(1002, 641)
        Me.panelDataGrid.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtVersaoSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtTipoECF)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtNumeroOrdemUsuario)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtNumeroCaixa)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtModeloECF)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtMarcaECF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtDataSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtDataEmissaoZ)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtCRZ)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtCRO)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtCOO)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtVendaLiquida)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSuprimento)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorGeral)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.txtVendaBruta)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSubstituicaoTributariaISSQN)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorNaoIncidenciaISSQN)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSubstituicaoTributariaICMS)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorNaoIncidenciaICMS)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorDescontoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorIsencaoICMS)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorIsencaoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorDescontoICMS)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorAcrescimosISSQN)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorCancelamentoICMS)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorCancelamentoISSQN)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorAcrescimosICMS)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.cbTP16)
        Me.GroupBox1.Controls.Add(Me.txtTP16)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cbTP15)
        Me.GroupBox1.Controls.Add(Me.txtTP15)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbTP14)
        Me.GroupBox1.Controls.Add(Me.txtTP14)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cbTP13)
        Me.GroupBox1.Controls.Add(Me.txtTP13)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.cbTP12)
        Me.GroupBox1.Controls.Add(Me.txtTP12)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.cbTP11)
        Me.GroupBox1.Controls.Add(Me.txtTP11)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.cbTP10)
        Me.GroupBox1.Controls.Add(Me.txtTP10)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.cbTP09)
        Me.GroupBox1.Controls.Add(Me.txtTP09)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.cbTP08)
        Me.GroupBox1.Controls.Add(Me.txtTP08)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cbTP07)
        Me.GroupBox1.Controls.Add(Me.txtTP07)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cbTP06)
        Me.GroupBox1.Controls.Add(Me.txtTP06)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cbTP05)
        Me.GroupBox1.Controls.Add(Me.txtTP05)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cbTP04)
        Me.GroupBox1.Controls.Add(Me.txtTP04)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbTP03)
        Me.GroupBox1.Controls.Add(Me.txtTP03)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbTP02)
        Me.GroupBox1.Controls.Add(Me.txtTP02)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbTP01)
        Me.GroupBox1.Controls.Add(Me.txtTP01)
        Me.GroupBox1.Controls.Add(Me.lblTipoTP01)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP16)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP15)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP14)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP13)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP12)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP11)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP10)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP09)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP08)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP07)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP06)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP05)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP04)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP03)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP02)
        Me.GroupBox1.Controls.Add(Me.txtCalculoBaseTP01)
        Me.GroupBox1.Controls.Add(Me.lblBaseCalculTP01)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtHoraEmissaoZ)
        Me.GroupBox1.Controls.Add(Me.txtHoraSoftwareBasico)
        Me.GroupBox1.Controls.Add(Me.txtTotalizadorSangria)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.txtDataMovimento)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtNumeroSerieECF)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtNumeroECF)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(981, 424)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(872, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 12)
        Me.Label50.TabIndex = 375
        Me.Label50.Text = "(R$)"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(456, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 12)
        Me.Label49.TabIndex = 374
        Me.Label49.Text = "(%)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(16, 203)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(136, 20)
        Me.Label48.TabIndex = 373
        Me.Label48.Text = "(Hora Emissão Z)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVersaoSoftwareBasico
        '
        Me.txtVersaoSoftwareBasico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersaoSoftwareBasico.AutoCompletar = Controles.TextoNumerico.SimNao.não
        Me.txtVersaoSoftwareBasico.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Salmão_Egreen
        Me.txtVersaoSoftwareBasico.EnterTab = Controles.TextoNumerico.SimNao.não
        Me.txtVersaoSoftwareBasico.Foco = Controles.TextoNumerico.TipoGotFocus.SoftBlue
        Me.txtVersaoSoftwareBasico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersaoSoftwareBasico.ForeColor = System.Drawing.Color.Navy
        Me.txtVersaoSoftwareBasico.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtVersaoSoftwareBasico.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtVersaoSoftwareBasico.Location = New System.Drawing.Point(168, 395)
        Me.txtVersaoSoftwareBasico.MaxLength = 10
        Me.txtVersaoSoftwareBasico.Name = "txtVersaoSoftwareBasico"
        Me.txtVersaoSoftwareBasico.Size = New System.Drawing.Size(80, 20)
        Me.txtVersaoSoftwareBasico.TabIndex = 15
        Me.txtVersaoSoftwareBasico.Tag = ""
        Me.txtVersaoSoftwareBasico.Text = "01.00.01"
        Me.txtVersaoSoftwareBasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 395)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 371
        Me.Label19.Text = "(Versão do SB)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTipoECF
        '
        Me.txtTipoECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTipoECF.AutoCompletar = Controles.TextoNumerico.SimNao.não
        Me.txtTipoECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Salmão_Egreen
        Me.txtTipoECF.EnterTab = Controles.TextoNumerico.SimNao.não
        Me.txtTipoECF.Foco = Controles.TextoNumerico.TipoGotFocus.SoftBlue
        Me.txtTipoECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoECF.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTipoECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtTipoECF.Location = New System.Drawing.Point(168, 371)
        Me.txtTipoECF.MaxLength = 50
        Me.txtTipoECF.Name = "txtTipoECF"
        Me.txtTipoECF.Size = New System.Drawing.Size(80, 20)
        Me.txtTipoECF.TabIndex = 14
        Me.txtTipoECF.Tag = ""
        Me.txtTipoECF.Text = "ECF-IF"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 371)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 20)
        Me.Label21.TabIndex = 369
        Me.Label21.Text = "(Tipo ECF)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroOrdemUsuario
        '
        Me.txtNumeroOrdemUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroOrdemUsuario.AutoCompletar = Controles.TextoNumerico.SimNao.não
        Me.txtNumeroOrdemUsuario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Salmão_Egreen
        Me.txtNumeroOrdemUsuario.EnterTab = Controles.TextoNumerico.SimNao.não
        Me.txtNumeroOrdemUsuario.Foco = Controles.TextoNumerico.TipoGotFocus.SoftBlue
        Me.txtNumeroOrdemUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroOrdemUsuario.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroOrdemUsuario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Brasileiro4
        Me.txtNumeroOrdemUsuario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNumeroOrdemUsuario.Location = New System.Drawing.Point(184, 347)
        Me.txtNumeroOrdemUsuario.MaxLength = 4
        Me.txtNumeroOrdemUsuario.Name = "txtNumeroOrdemUsuario"
        Me.txtNumeroOrdemUsuario.Size = New System.Drawing.Size(64, 20)
        Me.txtNumeroOrdemUsuario.TabIndex = 13
        Me.txtNumeroOrdemUsuario.Tag = ""
        Me.txtNumeroOrdemUsuario.Text = "1"
        Me.txtNumeroOrdemUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 347)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 20)
        Me.Label25.TabIndex = 365
        Me.Label25.Text = "(Nº Ordem Usuário)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroCaixa
        '
        Me.txtNumeroCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.não
        Me.txtNumeroCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Salmão_Egreen
        Me.txtNumeroCaixa.EnterTab = Controles.TextoNumerico.SimNao.não
        Me.txtNumeroCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.SoftBlue
        Me.txtNumeroCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Brasileiro4
        Me.txtNumeroCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNumeroCaixa.Location = New System.Drawing.Point(184, 323)
        Me.txtNumeroCaixa.MaxLength = 4
        Me.txtNumeroCaixa.Name = "txtNumeroCaixa"
        Me.txtNumeroCaixa.Size = New System.Drawing.Size(64, 20)
        Me.txtNumeroCaixa.TabIndex = 12
        Me.txtNumeroCaixa.Tag = ""
        Me.txtNumeroCaixa.Text = "3"
        Me.txtNumeroCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(16, 323)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(136, 20)
        Me.Label29.TabIndex = 361
        Me.Label29.Text = "(Nº Caixa)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()

    End Sub

End Class
