Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Mala_Direta_Seleciona))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkEspecial = New Stimulsoft.Controls.StiCheckBox
        Me.txtDataCadastroInicio = New DevExpress.XtraEditors.DateEdit
        Me.txtDataCadastroFim = New DevExpress.XtraEditors.DateEdit
        Me.chkDataCadastro = New Stimulsoft.Controls.StiCheckBox
        Me.txtDataAtividade = New DevExpress.XtraEditors.DateEdit
        Me.chkSemAtividade = New Stimulsoft.Controls.StiCheckBox
        Me.txtMesAniversario = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDiaAniversario = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCodigoClienteFinal = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.RdAmbos = New Stimulsoft.Controls.StiRadioButton
        Me.RdMulher = New Stimulsoft.Controls.StiRadioButton
        Me.RdHomem = New Stimulsoft.Controls.StiRadioButton
        Me.txtIdadeFim = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.txtCodigoClienteInicial = New Controles.TextoNumerico
        Me.txtObservacao = New Controles.TextoNumerico
        Me.lblObservacao = New System.Windows.Forms.Label
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.lblCodigoCliente = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtCEP = New Controles.TextoNumerico
        Me.lblDDD = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtIdadeInicio = New Controles.TextoNumerico
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.lblDataNascimento = New System.Windows.Forms.Label
        Me.lblEstado = New System.Windows.Forms.Label
        Me.txtCidade = New Controles.TextoNumerico
        Me.txtTipoCliente = New Controles.TextoNumerico
        Me.lblTipoCliente = New System.Windows.Forms.Label
        Me.lblCidade = New System.Windows.Forms.Label
        Me.txtLojaOrigem = New Controles.TextoNumerico
        Me.lblLojaOrigem = New System.Windows.Forms.Label
        Me.chkFidelidade = New Stimulsoft.Controls.StiCheckBox
        Me.chkComAtividade = New Stimulsoft.Controls.StiCheckBox
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuSelecionar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSelecionarTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimpa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMarcarTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesmarcatodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimirListagem = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimirEtiquetas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuEnviarEmail = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExporta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTxt = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BarraPrograssao = New DevExpress.XtraEditors.ProgressBarControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIdade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColHomem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEnd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMalaDireta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataNascimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColVisita = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PwBtCadastros = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCadastroClientes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataCadastroInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataCadastroFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelFoto.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BarraPrograssao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csDefault
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(396, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(556, 32)
        Me.PowerButton7.TabIndex = 4
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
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
        Me.PowerButtonProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButtonProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(308, 0)
        Me.PowerButtonProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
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
        Me.PowerButtonProximo.Text = "&Proximo"
        Me.PowerButtonProximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonProximo.TextMargins = "0;0;8;0"
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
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
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csDefault
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(952, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csDefault
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 3
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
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
        Me.PowerButtonAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButtonAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(224, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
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
        Me.PowerButtonAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csDefault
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
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 720)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csDefault
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(1024, 17)
        Me.PowerButton4.TabIndex = 11
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "5;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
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
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 43)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(766, 285)
        Me.panelDadosProduto.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chkEspecial)
        Me.GroupBox1.Controls.Add(Me.txtDataCadastroInicio)
        Me.GroupBox1.Controls.Add(Me.txtDataCadastroFim)
        Me.GroupBox1.Controls.Add(Me.chkDataCadastro)
        Me.GroupBox1.Controls.Add(Me.txtDataAtividade)
        Me.GroupBox1.Controls.Add(Me.chkSemAtividade)
        Me.GroupBox1.Controls.Add(Me.txtMesAniversario)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDiaAniversario)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCodigoClienteFinal)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.RdAmbos)
        Me.GroupBox1.Controls.Add(Me.RdMulher)
        Me.GroupBox1.Controls.Add(Me.RdHomem)
        Me.GroupBox1.Controls.Add(Me.txtIdadeFim)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.txtCodigoClienteInicial)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.lblCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.txtNomeCliente)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.lblDDD)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtIdadeInicio)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.txtCidade)
        Me.GroupBox1.Controls.Add(Me.txtTipoCliente)
        Me.GroupBox1.Controls.Add(Me.lblTipoCliente)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.txtLojaOrigem)
        Me.GroupBox1.Controls.Add(Me.lblLojaOrigem)
        Me.GroupBox1.Controls.Add(Me.chkFidelidade)
        Me.GroupBox1.Controls.Add(Me.chkComAtividade)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(750, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Buscar Por"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(616, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 12)
        Me.Label5.TabIndex = 288
        Me.Label5.Text = "e"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEspecial
        '
        Me.chkEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEspecial.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkEspecial.Image = Nothing
        Me.chkEspecial.Location = New System.Drawing.Point(104, 200)
        Me.chkEspecial.Name = "chkEspecial"
        Me.chkEspecial.Size = New System.Drawing.Size(64, 19)
        Me.chkEspecial.TabIndex = 18
        Me.chkEspecial.Text = "Especial"
        '
        'txtDataCadastroInicio
        '
        Me.txtDataCadastroInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataCadastroInicio.EnterMoveNextControl = True
        Me.txtDataCadastroInicio.Location = New System.Drawing.Point(514, 240)
        Me.txtDataCadastroInicio.Name = "txtDataCadastroInicio"
        Me.txtDataCadastroInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataCadastroInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataCadastroInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataCadastroInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataCadastroInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataCadastroInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataCadastroInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataCadastroInicio.Properties.Enabled = False
        Me.txtDataCadastroInicio.Properties.Mask.BeepOnError = True
        Me.txtDataCadastroInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataCadastroInicio.Size = New System.Drawing.Size(88, 21)
        Me.txtDataCadastroInicio.TabIndex = 26
        '
        'txtDataCadastroFim
        '
        Me.txtDataCadastroFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataCadastroFim.EnterMoveNextControl = True
        Me.txtDataCadastroFim.Location = New System.Drawing.Point(640, 240)
        Me.txtDataCadastroFim.Name = "txtDataCadastroFim"
        Me.txtDataCadastroFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataCadastroFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataCadastroFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataCadastroFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataCadastroFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataCadastroFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataCadastroFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataCadastroFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataCadastroFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataCadastroFim.Properties.Enabled = False
        Me.txtDataCadastroFim.Properties.Mask.BeepOnError = True
        Me.txtDataCadastroFim.Properties.ValidateOnEnterKey = True
        Me.txtDataCadastroFim.Size = New System.Drawing.Size(88, 21)
        Me.txtDataCadastroFim.TabIndex = 27
        '
        'chkDataCadastro
        '
        Me.chkDataCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataCadastro.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkDataCadastro.Image = Nothing
        Me.chkDataCadastro.Location = New System.Drawing.Point(392, 240)
        Me.chkDataCadastro.Name = "chkDataCadastro"
        Me.chkDataCadastro.Size = New System.Drawing.Size(104, 19)
        Me.chkDataCadastro.TabIndex = 25
        Me.chkDataCadastro.Text = "Cadastro Entre"
        '
        'txtDataAtividade
        '
        Me.txtDataAtividade.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataAtividade.EnterMoveNextControl = True
        Me.txtDataAtividade.Location = New System.Drawing.Point(640, 200)
        Me.txtDataAtividade.Name = "txtDataAtividade"
        Me.txtDataAtividade.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataAtividade.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataAtividade.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtividade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtividade.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataAtividade.Properties.Appearance.Options.UseFont = True
        Me.txtDataAtividade.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataAtividade.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataAtividade.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtividade.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataAtividade.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataAtividade.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataAtividade.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataAtividade.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataAtividade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataAtividade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataAtividade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataAtividade.Properties.Enabled = False
        Me.txtDataAtividade.Properties.Mask.BeepOnError = True
        Me.txtDataAtividade.Properties.ValidateOnEnterKey = True
        Me.txtDataAtividade.Size = New System.Drawing.Size(88, 21)
        Me.txtDataAtividade.TabIndex = 22
        '
        'chkSemAtividade
        '
        Me.chkSemAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSemAtividade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkSemAtividade.Image = Nothing
        Me.chkSemAtividade.Location = New System.Drawing.Point(514, 200)
        Me.chkSemAtividade.Name = "chkSemAtividade"
        Me.chkSemAtividade.Size = New System.Drawing.Size(134, 19)
        Me.chkSemAtividade.TabIndex = 21
        Me.chkSemAtividade.Text = "Sem Atividade Desde"
        '
        'txtMesAniversario
        '
        Me.txtMesAniversario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesAniversario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtMesAniversario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesAniversario.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtMesAniversario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesAniversario.ForeColor = System.Drawing.Color.Navy
        Me.txtMesAniversario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtMesAniversario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtMesAniversario.Location = New System.Drawing.Point(648, 160)
        Me.txtMesAniversario.MaxLength = 10
        Me.txtMesAniversario.Name = "txtMesAniversario"
        Me.txtMesAniversario.Size = New System.Drawing.Size(80, 20)
        Me.txtMesAniversario.TabIndex = 16
        Me.txtMesAniversario.Text = "20"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(648, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Mes Aniversario"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiaAniversario
        '
        Me.txtDiaAniversario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDiaAniversario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtDiaAniversario.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDiaAniversario.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtDiaAniversario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaAniversario.ForeColor = System.Drawing.Color.Navy
        Me.txtDiaAniversario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtDiaAniversario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDiaAniversario.Location = New System.Drawing.Point(593, 160)
        Me.txtDiaAniversario.MaxLength = 10
        Me.txtDiaAniversario.Name = "txtDiaAniversario"
        Me.txtDiaAniversario.Size = New System.Drawing.Size(40, 20)
        Me.txtDiaAniversario.TabIndex = 15
        Me.txtDiaAniversario.Text = "20"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(593, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 285
        Me.Label4.Text = "Dia"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoClienteFinal
        '
        Me.txtCodigoClienteFinal.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoClienteFinal.BackColor = System.Drawing.Color.White
        Me.txtCodigoClienteFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtCodigoClienteFinal.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoClienteFinal.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCodigoClienteFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoClienteFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoClienteFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtCodigoClienteFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoClienteFinal.Location = New System.Drawing.Point(192, 40)
        Me.txtCodigoClienteFinal.MaxLength = 8
        Me.txtCodigoClienteFinal.Name = "txtCodigoClienteFinal"
        Me.txtCodigoClienteFinal.Size = New System.Drawing.Size(152, 20)
        Me.txtCodigoClienteFinal.TabIndex = 1
        Me.txtCodigoClienteFinal.Text = "1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(192, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 283
        Me.Label2.Text = "Codigo Final"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RdAmbos
        '
        Me.RdAmbos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdAmbos.ForeColor = System.Drawing.Color.Navy
        Me.RdAmbos.Image = Nothing
        Me.RdAmbos.Location = New System.Drawing.Point(528, 158)
        Me.RdAmbos.Name = "RdAmbos"
        Me.RdAmbos.Size = New System.Drawing.Size(64, 24)
        Me.RdAmbos.TabIndex = 14
        Me.RdAmbos.Text = "Ambos"
        '
        'RdMulher
        '
        Me.RdMulher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdMulher.ForeColor = System.Drawing.Color.Navy
        Me.RdMulher.Image = Nothing
        Me.RdMulher.Location = New System.Drawing.Point(464, 158)
        Me.RdMulher.Name = "RdMulher"
        Me.RdMulher.Size = New System.Drawing.Size(56, 24)
        Me.RdMulher.TabIndex = 13
        Me.RdMulher.Text = "Mulher"
        '
        'RdHomem
        '
        Me.RdHomem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RdHomem.ForeColor = System.Drawing.Color.Navy
        Me.RdHomem.Image = Nothing
        Me.RdHomem.Location = New System.Drawing.Point(392, 158)
        Me.RdHomem.Name = "RdHomem"
        Me.RdHomem.Size = New System.Drawing.Size(64, 24)
        Me.RdHomem.TabIndex = 12
        Me.RdHomem.Text = "Homem"
        '
        'txtIdadeFim
        '
        Me.txtIdadeFim.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIdadeFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtIdadeFim.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIdadeFim.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtIdadeFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdadeFim.ForeColor = System.Drawing.Color.Navy
        Me.txtIdadeFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtIdadeFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtIdadeFim.Location = New System.Drawing.Point(192, 240)
        Me.txtIdadeFim.MaxLength = 10
        Me.txtIdadeFim.Name = "txtIdadeFim"
        Me.txtIdadeFim.Size = New System.Drawing.Size(152, 20)
        Me.txtIdadeFim.TabIndex = 24
        Me.txtIdadeFim.Text = "20"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(192, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 278
        Me.Label1.Text = "Idade Final"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtBairro.Location = New System.Drawing.Point(392, 80)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(336, 20)
        Me.txtBairro.TabIndex = 4
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(392, 64)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoClienteInicial
        '
        Me.txtCodigoClienteInicial.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoClienteInicial.BackColor = System.Drawing.Color.White
        Me.txtCodigoClienteInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtCodigoClienteInicial.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigoClienteInicial.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCodigoClienteInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoClienteInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoClienteInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtCodigoClienteInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoClienteInicial.Location = New System.Drawing.Point(8, 40)
        Me.txtCodigoClienteInicial.MaxLength = 8
        Me.txtCodigoClienteInicial.Name = "txtCodigoClienteInicial"
        Me.txtCodigoClienteInicial.Size = New System.Drawing.Size(152, 20)
        Me.txtCodigoClienteInicial.TabIndex = 0
        Me.txtCodigoClienteInicial.Text = "1"
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtObservacao.Location = New System.Drawing.Point(192, 160)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(152, 20)
        Me.txtObservacao.TabIndex = 11
        Me.txtObservacao.Text = "OSANCKJSDHJSDHF"
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(192, 144)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 12)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observacao"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDDD.Location = New System.Drawing.Point(536, 120)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(40, 20)
        Me.txtDDD.TabIndex = 8
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 64)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 12)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereco"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoCliente.Location = New System.Drawing.Point(8, 24)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(96, 12)
        Me.lblCodigoCliente.TabIndex = 95
        Me.lblCodigoCliente.Text = "Codigo Inicial"
        Me.lblCodigoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtEndereco.Location = New System.Drawing.Point(8, 80)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(336, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNomeCliente.Location = New System.Drawing.Point(392, 40)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(336, 20)
        Me.txtNomeCliente.TabIndex = 2
        Me.txtNomeCliente.Text = "EMPRESA EXEMPLO LTDA"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(392, 24)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCEP.Location = New System.Drawing.Point(392, 120)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(112, 20)
        Me.txtCEP.TabIndex = 7
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "00000-000"
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(536, 104)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 245
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtTelefone.Location = New System.Drawing.Point(592, 120)
        Me.txtTelefone.MaxLength = 20
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(136, 20)
        Me.txtTelefone.TabIndex = 9
        Me.txtTelefone.Text = "3000-0000"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(592, 104)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(56, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(392, 104)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 8)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIdadeInicio
        '
        Me.txtIdadeInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtIdadeInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtIdadeInicio.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIdadeInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtIdadeInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdadeInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtIdadeInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtIdadeInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtIdadeInicio.Location = New System.Drawing.Point(8, 240)
        Me.txtIdadeInicio.MaxLength = 10
        Me.txtIdadeInicio.Name = "txtIdadeInicio"
        Me.txtIdadeInicio.Size = New System.Drawing.Size(152, 20)
        Me.txtIdadeInicio.TabIndex = 23
        Me.txtIdadeInicio.Text = "20"
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Items.AddRange(New Object() {"", "AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR", "RJ", "RN", "RO", "RR", "RS", "SE", "SP", "SC", "TO"})
        Me.cbEstado.Location = New System.Drawing.Point(288, 120)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(56, 21)
        Me.cbEstado.TabIndex = 6
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(8, 224)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(96, 12)
        Me.lblDataNascimento.TabIndex = 276
        Me.lblDataNascimento.Text = "Idade Inicial"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(288, 104)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 230
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCidade
        '
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCidade.Location = New System.Drawing.Point(8, 120)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(256, 20)
        Me.txtCidade.TabIndex = 5
        Me.txtCidade.Tag = "OBRIGATORIO"
        Me.txtCidade.Text = "CIDADE EXEMPLO"
        '
        'txtTipoCliente
        '
        Me.txtTipoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTipoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtTipoCliente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTipoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Sem_Formatacao
        Me.txtTipoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtTipoCliente.Location = New System.Drawing.Point(7, 160)
        Me.txtTipoCliente.MaxLength = 100
        Me.txtTipoCliente.Name = "txtTipoCliente"
        Me.txtTipoCliente.Size = New System.Drawing.Size(153, 20)
        Me.txtTipoCliente.TabIndex = 10
        Me.txtTipoCliente.Tag = "OBRIGATORIO"
        Me.txtTipoCliente.Text = "CLIENTE VIP"
        '
        'lblTipoCliente
        '
        Me.lblTipoCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoCliente.Location = New System.Drawing.Point(7, 144)
        Me.lblTipoCliente.Name = "lblTipoCliente"
        Me.lblTipoCliente.Size = New System.Drawing.Size(72, 12)
        Me.lblTipoCliente.TabIndex = 262
        Me.lblTipoCliente.Text = "Tipo"
        Me.lblTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(8, 104)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 226
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLojaOrigem
        '
        Me.txtLojaOrigem.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtLojaOrigem.BackColor = System.Drawing.Color.White
        Me.txtLojaOrigem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Desabilitado_Cinza
        Me.txtLojaOrigem.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtLojaOrigem.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtLojaOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaOrigem.ForeColor = System.Drawing.Color.Navy
        Me.txtLojaOrigem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero2Casas
        Me.txtLojaOrigem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtLojaOrigem.Location = New System.Drawing.Point(8, 200)
        Me.txtLojaOrigem.MaxLength = 8
        Me.txtLojaOrigem.Name = "txtLojaOrigem"
        Me.txtLojaOrigem.Size = New System.Drawing.Size(80, 20)
        Me.txtLojaOrigem.TabIndex = 17
        Me.txtLojaOrigem.Text = "1"
        '
        'lblLojaOrigem
        '
        Me.lblLojaOrigem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLojaOrigem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLojaOrigem.Location = New System.Drawing.Point(8, 184)
        Me.lblLojaOrigem.Name = "lblLojaOrigem"
        Me.lblLojaOrigem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLojaOrigem.Size = New System.Drawing.Size(104, 12)
        Me.lblLojaOrigem.TabIndex = 274
        Me.lblLojaOrigem.Text = "Loja de Origem"
        Me.lblLojaOrigem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFidelidade
        '
        Me.chkFidelidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidade.Image = Nothing
        Me.chkFidelidade.Location = New System.Drawing.Point(192, 200)
        Me.chkFidelidade.Name = "chkFidelidade"
        Me.chkFidelidade.Size = New System.Drawing.Size(144, 19)
        Me.chkFidelidade.TabIndex = 19
        Me.chkFidelidade.Text = "Programa de Fidelidade"
        '
        'chkComAtividade
        '
        Me.chkComAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComAtividade.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkComAtividade.Image = Nothing
        Me.chkComAtividade.Location = New System.Drawing.Point(392, 200)
        Me.chkComAtividade.Name = "chkComAtividade"
        Me.chkComAtividade.Size = New System.Drawing.Size(136, 19)
        Me.chkComAtividade.TabIndex = 20
        Me.chkComAtividade.Text = "Com Compra Desde"
        '
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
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
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PowerButtonOperacoes.ImageMargins = "5;3;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuSelecionar, Me.PbMenuSelecionarTodos, Me.PbMenuLimpa, Me.PbMenuMarcarTodos, Me.PbMenuDesmarcatodos, Me.PbMenuImprimir, Me.PbMenuEnviarEmail, Me.PbMenuExporta})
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
        Me.PowerButtonOperacoes.Text = "&Operacoes"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
        '
        'PbMenuSelecionar
        '
        Me.PbMenuSelecionar.Index = 0
        Me.PbMenuSelecionar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuSelecionar.SidebarImage = CType(resources.GetObject("PbMenuSelecionar.SidebarImage"), System.Drawing.Image)
        Me.PbMenuSelecionar.Text = "Seleciona"
        '
        'PbMenuSelecionarTodos
        '
        Me.PbMenuSelecionarTodos.Index = 1
        Me.PbMenuSelecionarTodos.Text = "Selecionar todos os clientes do cadastro"
        '
        'PbMenuLimpa
        '
        Me.PbMenuLimpa.Index = 2
        Me.PbMenuLimpa.Text = "Limpa Seleção"
        '
        'PbMenuMarcarTodos
        '
        Me.PbMenuMarcarTodos.Index = 3
        Me.PbMenuMarcarTodos.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuMarcarTodos.Text = "Marca Todos"
        '
        'PbMenuDesmarcatodos
        '
        Me.PbMenuDesmarcatodos.Index = 4
        Me.PbMenuDesmarcatodos.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuDesmarcatodos.Text = "Desmarca Todos"
        '
        'PbMenuImprimir
        '
        Me.PbMenuImprimir.Index = 5
        Me.PbMenuImprimir.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprimirListagem, Me.PbMenuImprimirEtiquetas})
        Me.PbMenuImprimir.SidebarImage = CType(resources.GetObject("PbMenuImprimir.SidebarImage"), System.Drawing.Image)
        Me.PbMenuImprimir.Text = "Imprime"
        '
        'PbMenuImprimirListagem
        '
        Me.PbMenuImprimirListagem.Index = 0
        Me.PbMenuImprimirListagem.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.PbMenuImprimirListagem.Text = "Listagem"
        '
        'PbMenuImprimirEtiquetas
        '
        Me.PbMenuImprimirEtiquetas.Index = 1
        Me.PbMenuImprimirEtiquetas.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.PbMenuImprimirEtiquetas.Text = "Etiquetas"
        '
        'PbMenuEnviarEmail
        '
        Me.PbMenuEnviarEmail.Index = 6
        Me.PbMenuEnviarEmail.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuEnviarEmail.Text = "Envia Email"
        '
        'PbMenuExporta
        '
        Me.PbMenuExporta.Index = 7
        Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHtml, Me.PbMenuExportaTxt})
        Me.PbMenuExporta.Text = "Exporta"
        '
        'PbMenuExportaExcel
        '
        Me.PbMenuExportaExcel.Index = 0
        Me.PbMenuExportaExcel.Text = "Excel"
        '
        'PbMenuExportaHtml
        '
        Me.PbMenuExportaHtml.Index = 1
        Me.PbMenuExportaHtml.Text = "Html"
        '
        'PbMenuExportaTxt
        '
        Me.PbMenuExportaTxt.Index = 2
        Me.PbMenuExportaTxt.Text = "Txt"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(784, 43)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(224, 285)
        Me.StiOutlookBarInfosProdutos.TabIndex = 2
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(222, 240)
        Me.OutlookPanelFoto.TabIndex = 4
        Me.OutlookPanelFoto.Text = "Foto"
        '
        'GridControl1
        '
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(9, 31)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(204, 192)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.BarraPrograssao)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Location = New System.Drawing.Point(10, 336)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(998, 376)
        Me.Panel1.TabIndex = 460
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(336, 192)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(312, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'BarraPrograssao
        '
        Me.BarraPrograssao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarraPrograssao.EditValue = 100
        Me.BarraPrograssao.Location = New System.Drawing.Point(8, 350)
        Me.BarraPrograssao.Name = "BarraPrograssao"
        Me.BarraPrograssao.Properties.AccessibleName = "custom"
        Me.BarraPrograssao.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BarraPrograssao.Properties.Appearance.Options.UseBackColor = True
        Me.BarraPrograssao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BarraPrograssao.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.BarraPrograssao.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BarraPrograssao.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.BarraPrograssao.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.BarraPrograssao.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.BarraPrograssao.Size = New System.Drawing.Size(980, 16)
        Me.BarraPrograssao.TabIndex = 114
        Me.BarraPrograssao.TabStop = False
        Me.BarraPrograssao.Visible = False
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
        Me.GridControl2.Location = New System.Drawing.Point(8, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(980, 336)
        Me.GridControl2.TabIndex = 113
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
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
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCodigo, Me.ColNome, Me.ColTipo, Me.ColIdade, Me.ColHomem, Me.ColTelefone, Me.ColEmail, Me.ColEnd, Me.ColBairro, Me.ColCEP, Me.ColLoja, Me.ColMalaDireta, Me.ColCidade, Me.ColEstado, Me.ColDataNascimento, Me.ColVisita})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColTipo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Cliente"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 70
        '
        'ColNome
        '
        Me.ColNome.AppearanceCell.Options.UseTextOptions = True
        Me.ColNome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNome.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNome.Caption = "Nome"
        Me.ColNome.FieldName = "Nome Cliente"
        Me.ColNome.Name = "ColNome"
        Me.ColNome.OptionsColumn.AllowEdit = False
        Me.ColNome.OptionsColumn.AllowFocus = False
        Me.ColNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.ReadOnly = True
        Me.ColNome.Visible = True
        Me.ColNome.VisibleIndex = 2
        Me.ColNome.Width = 160
        '
        'ColTipo
        '
        Me.ColTipo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTipo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTipo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTipo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTipo.Caption = "Tipo"
        Me.ColTipo.FieldName = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.OptionsColumn.AllowEdit = False
        Me.ColTipo.OptionsColumn.AllowFocus = False
        Me.ColTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.ReadOnly = True
        '
        'ColIdade
        '
        Me.ColIdade.AppearanceCell.Options.UseTextOptions = True
        Me.ColIdade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIdade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIdade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIdade.Caption = "Idade"
        Me.ColIdade.FieldName = "Idade"
        Me.ColIdade.Name = "ColIdade"
        Me.ColIdade.OptionsColumn.AllowEdit = False
        Me.ColIdade.OptionsColumn.AllowFocus = False
        Me.ColIdade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.ReadOnly = True
        Me.ColIdade.Visible = True
        Me.ColIdade.VisibleIndex = 3
        Me.ColIdade.Width = 56
        '
        'ColHomem
        '
        Me.ColHomem.AppearanceCell.Options.UseTextOptions = True
        Me.ColHomem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColHomem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColHomem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColHomem.Caption = "Homem"
        Me.ColHomem.FieldName = "Homem"
        Me.ColHomem.Name = "ColHomem"
        Me.ColHomem.OptionsColumn.AllowEdit = False
        Me.ColHomem.OptionsColumn.AllowFocus = False
        Me.ColHomem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColHomem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColHomem.OptionsColumn.ReadOnly = True
        Me.ColHomem.Visible = True
        Me.ColHomem.VisibleIndex = 5
        Me.ColHomem.Width = 65
        '
        'ColTelefone
        '
        Me.ColTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.AllowEdit = False
        Me.ColTelefone.OptionsColumn.AllowFocus = False
        Me.ColTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        Me.ColTelefone.Visible = True
        Me.ColTelefone.VisibleIndex = 6
        Me.ColTelefone.Width = 89
        '
        'ColEmail
        '
        Me.ColEmail.AppearanceCell.Options.UseTextOptions = True
        Me.ColEmail.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmail.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEmail.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEmail.Caption = "E-mail"
        Me.ColEmail.FieldName = "e-mail"
        Me.ColEmail.Name = "ColEmail"
        Me.ColEmail.OptionsColumn.AllowEdit = False
        Me.ColEmail.OptionsColumn.AllowFocus = False
        Me.ColEmail.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmail.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEmail.OptionsColumn.ReadOnly = True
        Me.ColEmail.Visible = True
        Me.ColEmail.VisibleIndex = 7
        Me.ColEmail.Width = 151
        '
        'ColEnd
        '
        Me.ColEnd.AppearanceCell.Options.UseTextOptions = True
        Me.ColEnd.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEnd.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEnd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColEnd.Caption = "Endereco"
        Me.ColEnd.FieldName = "Endereço"
        Me.ColEnd.Name = "ColEnd"
        Me.ColEnd.OptionsColumn.AllowEdit = False
        Me.ColEnd.OptionsColumn.AllowFocus = False
        Me.ColEnd.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEnd.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEnd.OptionsColumn.ReadOnly = True
        Me.ColEnd.Visible = True
        Me.ColEnd.VisibleIndex = 9
        Me.ColEnd.Width = 164
        '
        'ColBairro
        '
        Me.ColBairro.AppearanceCell.Options.UseTextOptions = True
        Me.ColBairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColBairro.AppearanceHeader.Options.UseTextOptions = True
        Me.ColBairro.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.AllowEdit = False
        Me.ColBairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.ReadOnly = True
        Me.ColBairro.Visible = True
        Me.ColBairro.VisibleIndex = 10
        Me.ColBairro.Width = 113
        '
        'ColCEP
        '
        Me.ColCEP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCEP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCEP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.AllowEdit = False
        Me.ColCEP.OptionsColumn.AllowFocus = False
        Me.ColCEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.ReadOnly = True
        Me.ColCEP.Visible = True
        Me.ColCEP.VisibleIndex = 11
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 12
        '
        'ColMalaDireta
        '
        Me.ColMalaDireta.AppearanceCell.Options.UseTextOptions = True
        Me.ColMalaDireta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMalaDireta.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMalaDireta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMalaDireta.Caption = "X"
        Me.ColMalaDireta.FieldName = "Mala Direta"
        Me.ColMalaDireta.Name = "ColMalaDireta"
        Me.ColMalaDireta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMalaDireta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMalaDireta.Visible = True
        Me.ColMalaDireta.VisibleIndex = 0
        Me.ColMalaDireta.Width = 39
        '
        'ColCidade
        '
        Me.ColCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowEdit = False
        Me.ColCidade.OptionsColumn.AllowFocus = False
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Visible = True
        Me.ColCidade.VisibleIndex = 13
        Me.ColCidade.Width = 109
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Visible = True
        Me.ColEstado.VisibleIndex = 14
        Me.ColEstado.Width = 49
        '
        'ColDataNascimento
        '
        Me.ColDataNascimento.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataNascimento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataNascimento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataNascimento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataNascimento.Caption = "Nascimento"
        Me.ColDataNascimento.FieldName = "Data Nascimento"
        Me.ColDataNascimento.Name = "ColDataNascimento"
        Me.ColDataNascimento.OptionsColumn.AllowEdit = False
        Me.ColDataNascimento.OptionsColumn.AllowFocus = False
        Me.ColDataNascimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataNascimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataNascimento.OptionsColumn.ReadOnly = True
        Me.ColDataNascimento.Visible = True
        Me.ColDataNascimento.VisibleIndex = 4
        Me.ColDataNascimento.Width = 105
        '
        'ColVisita
        '
        Me.ColVisita.AppearanceCell.Options.UseTextOptions = True
        Me.ColVisita.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColVisita.AppearanceHeader.Options.UseTextOptions = True
        Me.ColVisita.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColVisita.Caption = "Ultima Visita"
        Me.ColVisita.FieldName = "Última Visita"
        Me.ColVisita.Name = "ColVisita"
        Me.ColVisita.OptionsColumn.AllowEdit = False
        Me.ColVisita.OptionsColumn.AllowFocus = False
        Me.ColVisita.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColVisita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColVisita.OptionsColumn.ReadOnly = True
        Me.ColVisita.Visible = True
        Me.ColVisita.VisibleIndex = 8
        Me.ColVisita.Width = 114
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'PwBtCadastros
        '
        Me.PwBtCadastros.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.StyleXP
        Me.PwBtCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtCadastros.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsNone
        Me.PwBtCadastros.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtCadastros.DisabledGradient = True
        Me.PwBtCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.DownGradient = True
        Me.PwBtCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtCadastros.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvUP
        Me.PwBtCadastros.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsNone
        Me.PwBtCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.Gradient = True
        Me.PwBtCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtCadastros.Image = CType(resources.GetObject("PwBtCadastros.Image"), System.Drawing.Image)
        Me.PwBtCadastros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtCadastros.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieResize
        Me.PwBtCadastros.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieConstant
        Me.PwBtCadastros.ImageMargins = "7;4;5;5"
        Me.PwBtCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtCadastros.Location = New System.Drawing.Point(120, 0)
        Me.PwBtCadastros.Menu = True
        Me.PwBtCadastros.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.ibsImage
        Me.PwBtCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroClientes})
        Me.PwBtCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtCadastros.MenuSidebar = True
        Me.PwBtCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtCadastros.MouseInGradient = True
        Me.PwBtCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtCadastros.Name = "PwBtCadastros"
        Me.PwBtCadastros.ShowDefaultBorder = False
        Me.PwBtCadastros.Size = New System.Drawing.Size(104, 32)
        Me.PwBtCadastros.TabIndex = 288
        Me.PwBtCadastros.Text = "&Cadastros"
        Me.PwBtCadastros.TextMargins = "0;0;-15;0"
        Me.PwBtCadastros.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpcsDefault
        '
        'PbMenuCadastroClientes
        '
        Me.PbMenuCadastroClientes.Index = 0
        Me.PbMenuCadastroClientes.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftL
        Me.PbMenuCadastroClientes.SidebarImage = CType(resources.GetObject("PbMenuCadastroClientes.SidebarImage"), System.Drawing.Image)
        Me.PbMenuCadastroClientes.Text = "Clientes"
        '
        'FRM_Mala_Direta_Seleciona
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButtonProximo)
        Me.Controls.Add(Me.PowerButtonAnterior)
        Me.Controls.Add(Me.PwBtCadastros)
        Me.Controls.Add(Me.PowerButton7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Mala_Direta_Seleciona"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Selecao para Mala Direta ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataCadastroInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataCadastroFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelFoto.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.BarraPrograssao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
