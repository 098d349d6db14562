Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Ruas))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.panelDataGrid = New System.Windows.Forms.Panel()
        Me.GBoxLoja = New System.Windows.Forms.GroupBox()
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox()
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.lblObservacao = New System.Windows.Forms.Label()
        Me.txtTaxaEntrega = New Controles.TextoNumerico()
        Me.lblTaxaEntrega = New System.Windows.Forms.Label()
        Me.txtCEP = New Controles.TextoNumerico()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.txtNomeRua = New Controles.TextoNumerico()
        Me.lblNomeRua = New System.Windows.Forms.Label()
        Me.txtCidade = New Controles.TextoNumerico()
        Me.lblCidade = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtCodigoRua = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.lblCodigoRua = New System.Windows.Forms.Label()
        Me.txtTipoRua = New Controles.TextoNumerico()
        Me.lblTipoRua = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_Contador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Tipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Rua = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Bairro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CEP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Cidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_UF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_TxEntrega = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PowerButtonOperador = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuMapa = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuMapaRua = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuMapaCEP = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton()
        Me.panelDataGrid.SuspendLayout()
        Me.GBoxLoja.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(488, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(136, 32)
        Me.PowerButton7.TabIndex = 11
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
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
        Me.PowerButtonProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButtonProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(204, 0)
        Me.PowerButtonProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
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
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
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
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(576, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 10
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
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
        Me.PowerButtonAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButtonAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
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
        Me.PowerButtonAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GBoxLoja)
        Me.panelDataGrid.Controls.Add(Me.GroupBox2)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 42)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(622, 474)
        Me.panelDataGrid.TabIndex = 0
        '
        'GBoxLoja
        '
        Me.GBoxLoja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxLoja.Controls.Add(Me.cbCidade)
        Me.GBoxLoja.Controls.Add(Me.cbEstado)
        Me.GBoxLoja.Controls.Add(Me.lblEstado)
        Me.GBoxLoja.Controls.Add(Me.Label1)
        Me.GBoxLoja.Controls.Add(Me.txtObservacao)
        Me.GBoxLoja.Controls.Add(Me.lblObservacao)
        Me.GBoxLoja.Controls.Add(Me.txtTaxaEntrega)
        Me.GBoxLoja.Controls.Add(Me.lblTaxaEntrega)
        Me.GBoxLoja.Controls.Add(Me.txtCEP)
        Me.GBoxLoja.Controls.Add(Me.lblCEP)
        Me.GBoxLoja.Controls.Add(Me.txtNomeRua)
        Me.GBoxLoja.Controls.Add(Me.lblNomeRua)
        Me.GBoxLoja.Controls.Add(Me.txtCidade)
        Me.GBoxLoja.Controls.Add(Me.lblCidade)
        Me.GBoxLoja.Controls.Add(Me.txtBairro)
        Me.GBoxLoja.Controls.Add(Me.lblBairro)
        Me.GBoxLoja.Controls.Add(Me.txtCodigoRua)
        Me.GBoxLoja.Controls.Add(Me.txtOperador)
        Me.GBoxLoja.Controls.Add(Me.lblOperador)
        Me.GBoxLoja.Controls.Add(Me.lblCodigoRua)
        Me.GBoxLoja.Controls.Add(Me.txtTipoRua)
        Me.GBoxLoja.Controls.Add(Me.lblTipoRua)
        Me.GBoxLoja.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxLoja.Location = New System.Drawing.Point(10, 8)
        Me.GBoxLoja.Name = "GBoxLoja"
        Me.GBoxLoja.Size = New System.Drawing.Size(600, 176)
        Me.GBoxLoja.TabIndex = 0
        Me.GBoxLoja.TabStop = False
        Me.GBoxLoja.Text = " Cadastro"
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(328, 104)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(256, 20)
        Me.cbCidade.TabIndex = 6
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(240, 104)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 5
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(240, 88)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 245
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(328, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 243
        Me.Label1.Text = "Cidade"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.BackColor = System.Drawing.Color.White
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.textcaixaalta
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtObservacao.Location = New System.Drawing.Point(16, 144)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(272, 20)
        Me.txtObservacao.TabIndex = 7
        Me.txtObservacao.Tag = "OBRIGATORIO"
        Me.txtObservacao.Text = "NAO SEI O QUE ESCREVER AQUI"
        '
        'lblObservacao
        '
        Me.lblObservacao.BackColor = System.Drawing.Color.Transparent
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(16, 128)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(80, 12)
        Me.lblObservacao.TabIndex = 242
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtTaxaEntrega.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxaEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTaxaEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(120, 104)
        Me.txtTaxaEntrega.MaxLength = 10
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(96, 20)
        Me.txtTaxaEntrega.TabIndex = 4
        Me.txtTaxaEntrega.Tag = "OBRIGATORIO"
        Me.txtTaxaEntrega.Text = "2,30"
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaEntrega.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(120, 88)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(72, 12)
        Me.lblTaxaEntrega.TabIndex = 240
        Me.lblTaxaEntrega.Text = "Taxa Entrega"
        Me.lblTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtCEP.Location = New System.Drawing.Point(16, 104)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(80, 20)
        Me.txtCEP.TabIndex = 3
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "12345-678"
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(16, 88)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(48, 12)
        Me.lblCEP.TabIndex = 238
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeRua
        '
        Me.txtNomeRua.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeRua.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtNomeRua.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeRua.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtNomeRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeRua.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeRua.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeRua.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtNomeRua.Location = New System.Drawing.Point(80, 64)
        Me.txtNomeRua.MaxLength = 100
        Me.txtNomeRua.Name = "txtNomeRua"
        Me.txtNomeRua.Size = New System.Drawing.Size(208, 20)
        Me.txtNomeRua.TabIndex = 1
        Me.txtNomeRua.Tag = "OBRIGATORIO"
        Me.txtNomeRua.Text = "DAS ACACIAS"
        '
        'lblNomeRua
        '
        Me.lblNomeRua.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeRua.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeRua.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeRua.Location = New System.Drawing.Point(80, 48)
        Me.lblNomeRua.Name = "lblNomeRua"
        Me.lblNomeRua.Size = New System.Drawing.Size(80, 12)
        Me.lblNomeRua.TabIndex = 234
        Me.lblNomeRua.Text = "Logradouro"
        Me.lblNomeRua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.textcaixaalta
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtCidade.Location = New System.Drawing.Point(328, 144)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(256, 20)
        Me.txtCidade.TabIndex = 8
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.Color.Red
        Me.lblCidade.Location = New System.Drawing.Point(328, 128)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(112, 12)
        Me.lblCidade.TabIndex = 232
        Me.lblCidade.Text = "Cidade a Corrigir"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtBairro.Location = New System.Drawing.Point(328, 64)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(256, 20)
        Me.txtBairro.TabIndex = 2
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "VILA NOVA"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(328, 48)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(48, 12)
        Me.lblBairro.TabIndex = 231
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoRua
        '
        Me.txtCodigoRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoRua.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoRua.Location = New System.Drawing.Point(56, 24)
        Me.txtCodigoRua.Name = "txtCodigoRua"
        Me.txtCodigoRua.Size = New System.Drawing.Size(120, 12)
        Me.txtCodigoRua.TabIndex = 221
        Me.txtCodigoRua.Text = "123"
        Me.txtCodigoRua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(384, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(128, 12)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "JOSE DA SILVA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(328, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoRua
        '
        Me.lblCodigoRua.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoRua.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoRua.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoRua.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoRua.Name = "lblCodigoRua"
        Me.lblCodigoRua.Size = New System.Drawing.Size(48, 12)
        Me.lblCodigoRua.TabIndex = 220
        Me.lblCodigoRua.Text = "Código:"
        Me.lblCodigoRua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTipoRua
        '
        Me.txtTipoRua.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoRua.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtTipoRua.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTipoRua.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtTipoRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoRua.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoRua.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtTipoRua.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtTipoRua.Location = New System.Drawing.Point(16, 64)
        Me.txtTipoRua.MaxLength = 3
        Me.txtTipoRua.Name = "txtTipoRua"
        Me.txtTipoRua.Size = New System.Drawing.Size(56, 20)
        Me.txtTipoRua.TabIndex = 0
        Me.txtTipoRua.Tag = "OBRIGATORIO"
        Me.txtTipoRua.Text = "RUA"
        '
        'lblTipoRua
        '
        Me.lblTipoRua.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoRua.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoRua.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoRua.Location = New System.Drawing.Point(16, 48)
        Me.lblTipoRua.Name = "lblTipoRua"
        Me.lblTipoRua.Size = New System.Drawing.Size(48, 12)
        Me.lblTipoRua.TabIndex = 156
        Me.lblTipoRua.Text = "Tipo"
        Me.lblTipoRua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(597, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'btRestaurar
        '
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(528, 16)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(464, 16)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Rosa
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.textoSelecionado
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.SegoeUIRegular
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 17)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(224, 21)
        Me.txtBuscaRapida.TabIndex = 0
        Me.txtBuscaRapida.Text = ""
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"CEP", "Bairro", "Observação", "Rua", "Taxa de Entrega", "Tipo"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(272, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(168, 21)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(10, 248)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(600, 216)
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Contador, Me.Col_Tipo, Me.Col_Rua, Me.Col_Bairro, Me.Col_CEP, Me.Col_Cidade, Me.Col_UF, Me.Col_TxEntrega})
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Contador, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Contador
        '
        Me.Col_Contador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Contador.AppearanceCell.Options.UseForeColor = True
        Me.Col_Contador.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Contador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Contador.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Contador.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Contador.AppearanceHeader.Options.UseFont = True
        Me.Col_Contador.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Contador.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Contador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Contador.Caption = "Contador"
        Me.Col_Contador.FieldName = "Contador"
        Me.Col_Contador.Name = "Col_Contador"
        Me.Col_Contador.OptionsColumn.AllowEdit = False
        Me.Col_Contador.OptionsColumn.AllowFocus = False
        Me.Col_Contador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_Contador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Contador.OptionsColumn.ReadOnly = True
        Me.Col_Contador.OptionsFilter.AllowAutoFilter = False
        Me.Col_Contador.OptionsFilter.AllowFilter = False
        Me.Col_Contador.Width = 115
        '
        'Col_Tipo
        '
        Me.Col_Tipo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Tipo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Tipo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Tipo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Tipo.Caption = "Tipo"
        Me.Col_Tipo.FieldName = "TIPO"
        Me.Col_Tipo.Name = "Col_Tipo"
        Me.Col_Tipo.OptionsColumn.AllowEdit = False
        Me.Col_Tipo.OptionsColumn.AllowFocus = False
        Me.Col_Tipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_Tipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Tipo.OptionsColumn.ReadOnly = True
        Me.Col_Tipo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Tipo.OptionsFilter.AllowFilter = False
        Me.Col_Tipo.Visible = True
        Me.Col_Tipo.VisibleIndex = 0
        Me.Col_Tipo.Width = 66
        '
        'Col_Rua
        '
        Me.Col_Rua.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Rua.AppearanceCell.Options.UseForeColor = True
        Me.Col_Rua.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Rua.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Rua.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Rua.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Rua.AppearanceHeader.Options.UseFont = True
        Me.Col_Rua.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Rua.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Rua.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Rua.Caption = "Rua"
        Me.Col_Rua.FieldName = "NOME_RUA"
        Me.Col_Rua.Name = "Col_Rua"
        Me.Col_Rua.OptionsColumn.AllowEdit = False
        Me.Col_Rua.OptionsColumn.AllowFocus = False
        Me.Col_Rua.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_Rua.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Rua.OptionsColumn.ReadOnly = True
        Me.Col_Rua.OptionsFilter.AllowAutoFilter = False
        Me.Col_Rua.OptionsFilter.AllowFilter = False
        Me.Col_Rua.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.Col_Rua.Visible = True
        Me.Col_Rua.VisibleIndex = 1
        Me.Col_Rua.Width = 184
        '
        'Col_Bairro
        '
        Me.Col_Bairro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Bairro.AppearanceCell.Options.UseForeColor = True
        Me.Col_Bairro.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Bairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Bairro.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Bairro.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Bairro.AppearanceHeader.Options.UseFont = True
        Me.Col_Bairro.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Bairro.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Bairro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Bairro.Caption = "Bairro"
        Me.Col_Bairro.FieldName = "BAIRRO"
        Me.Col_Bairro.Name = "Col_Bairro"
        Me.Col_Bairro.OptionsColumn.AllowEdit = False
        Me.Col_Bairro.OptionsColumn.AllowFocus = False
        Me.Col_Bairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_Bairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Bairro.OptionsColumn.ReadOnly = True
        Me.Col_Bairro.OptionsFilter.AllowAutoFilter = False
        Me.Col_Bairro.OptionsFilter.AllowFilter = False
        Me.Col_Bairro.Visible = True
        Me.Col_Bairro.VisibleIndex = 2
        Me.Col_Bairro.Width = 182
        '
        'Col_CEP
        '
        Me.Col_CEP.Caption = "CEP"
        Me.Col_CEP.FieldName = "CEP"
        Me.Col_CEP.Name = "Col_CEP"
        Me.Col_CEP.OptionsColumn.AllowEdit = False
        Me.Col_CEP.OptionsColumn.AllowFocus = False
        Me.Col_CEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_CEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_CEP.OptionsColumn.ReadOnly = True
        Me.Col_CEP.OptionsFilter.AllowAutoFilter = False
        Me.Col_CEP.OptionsFilter.AllowFilter = False
        Me.Col_CEP.Visible = True
        Me.Col_CEP.VisibleIndex = 3
        Me.Col_CEP.Width = 81
        '
        'Col_Cidade
        '
        Me.Col_Cidade.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Cidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cidade.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Cidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Cidade.Caption = "Cidade"
        Me.Col_Cidade.FieldName = "CIDADE"
        Me.Col_Cidade.Name = "Col_Cidade"
        Me.Col_Cidade.OptionsColumn.AllowEdit = False
        Me.Col_Cidade.OptionsColumn.AllowFocus = False
        Me.Col_Cidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_Cidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Cidade.OptionsColumn.ReadOnly = True
        Me.Col_Cidade.OptionsFilter.AllowAutoFilter = False
        Me.Col_Cidade.OptionsFilter.AllowFilter = False
        Me.Col_Cidade.Width = 110
        '
        'Col_UF
        '
        Me.Col_UF.AppearanceCell.Options.UseTextOptions = True
        Me.Col_UF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_UF.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_UF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_UF.Caption = "UF"
        Me.Col_UF.FieldName = "UF"
        Me.Col_UF.Name = "Col_UF"
        Me.Col_UF.OptionsColumn.AllowEdit = False
        Me.Col_UF.OptionsColumn.AllowFocus = False
        Me.Col_UF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_UF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_UF.OptionsColumn.ReadOnly = True
        Me.Col_UF.OptionsFilter.AllowAutoFilter = False
        Me.Col_UF.OptionsFilter.AllowFilter = False
        Me.Col_UF.Width = 44
        '
        'Col_TxEntrega
        '
        Me.Col_TxEntrega.AppearanceCell.Options.UseTextOptions = True
        Me.Col_TxEntrega.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_TxEntrega.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_TxEntrega.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_TxEntrega.Caption = "Taxa Entrega"
        Me.Col_TxEntrega.DisplayFormat.FormatString = "n2"
        Me.Col_TxEntrega.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_TxEntrega.FieldName = "Taxa de Entrega"
        Me.Col_TxEntrega.Name = "Col_TxEntrega"
        Me.Col_TxEntrega.OptionsColumn.AllowEdit = False
        Me.Col_TxEntrega.OptionsColumn.AllowFocus = False
        Me.Col_TxEntrega.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.Col_TxEntrega.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_TxEntrega.OptionsColumn.ReadOnly = True
        Me.Col_TxEntrega.OptionsFilter.AllowAutoFilter = False
        Me.Col_TxEntrega.OptionsFilter.AllowFilter = False
        Me.Col_TxEntrega.Visible = True
        Me.Col_TxEntrega.VisibleIndex = 4
        Me.Col_TxEntrega.Width = 85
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
        'PowerButtonOperador
        '
        Me.PowerButtonOperador.Active = False
        Me.PowerButtonOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButtonOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
        Me.PowerButtonOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButtonOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOperador.DisabledGradient = True
        Me.PowerButtonOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperador.DownGradient = True
        Me.PowerButtonOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButtonOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButtonOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperador.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperador.Gradient = True
        Me.PowerButtonOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButtonOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButtonOperador.ImageIndex = 0
        Me.PowerButtonOperador.ImageMargins = "5;4;5;5"
        Me.PowerButtonOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperador.Location = New System.Drawing.Point(0, 527)
        Me.PowerButtonOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
        Me.PowerButtonOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperador.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButtonOperador.MenuSidebar = True
        Me.PowerButtonOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperador.MouseInGradient = True
        Me.PowerButtonOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButtonOperador.Name = "PowerButtonOperador"
        Me.PowerButtonOperador.ShowDefaultBorder = False
        Me.PowerButtonOperador.Size = New System.Drawing.Size(648, 17)
        Me.PowerButtonOperador.TabIndex = 13
        Me.PowerButtonOperador.TabStop = False
        Me.PowerButtonOperador.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Bus" &
    "ca    |    F10 - Mapa Google"
        Me.PowerButtonOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.TextMargins = "2;0;0;0"
        Me.PowerButtonOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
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
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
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
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButtonOperacoes.ImageMargins = "5;4;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa, Me.PbMenuMapa})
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
        Me.PowerButtonOperacoes.TabIndex = 73
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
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
        'PbMenuMapa
        '
        Me.PbMenuMapa.Index = 5
        Me.PbMenuMapa.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuMapaRua, Me.PbMenuMapaCEP})
        Me.PbMenuMapa.Text = "Mapa Google"
        '
        'PbMenuMapaRua
        '
        Me.PbMenuMapaRua.Index = 0
        Me.PbMenuMapaRua.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuMapaRua.Text = "Pela Rua"
        '
        'PbMenuMapaCEP
        '
        Me.PbMenuMapaCEP.Index = 1
        Me.PbMenuMapaCEP.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuMapaCEP.Text = "Pelo CEP"
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsLines3D
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Soft
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdHorizontal2
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNoFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLighter
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(292, 0)
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSplitButton
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(284, 32)
        Me.PowerButton1.TabIndex = 74
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "0;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOffice
        '
        'FRM_Cadastro_Ruas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(642, 544)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.Controls.Add(Me.PowerButtonOperador)
        Me.Controls.Add(Me.PowerButtonProximo)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButtonAnterior)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.panelDataGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Ruas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cadastro de Ruas e CEP ::"
        Me.panelDataGrid.ResumeLayout(False)
        Me.GBoxLoja.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
