Partial Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNomeAgencia As Controles.TextoNumerico
    Friend WithEvents txtCodAgencia As Controles.TextoNumerico
    Friend WithEvents txtNomeConta As Controles.TextoNumerico
    Friend WithEvents txtCodigoConta As Controles.TextoNumerico
    Friend WithEvents chkContaCaixa As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtContaCorrente As Controles.TextoNumerico
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblCodAgencia As System.Windows.Forms.Label
    Friend WithEvents lblNomeConta As System.Windows.Forms.Label
    Friend WithEvents lblCodigoConta As System.Windows.Forms.Label
    Friend WithEvents lblNomeAgencia As System.Windows.Forms.Label
    Friend WithEvents lblContaCorrente As System.Windows.Forms.Label
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents Col_Codigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Conta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ContaCorrente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Agencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_NomeAgencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Contas_Financeiras))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonProximo = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonAnterior = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_Codigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Conta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Agencia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_NomeAgencia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_ContaCorrente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLimite = New DevExpress.XtraGrid.Columns.GridColumn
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
        Me.txtLimite = New Controles.TextoNumerico
        Me.lblLimite = New System.Windows.Forms.Label
        Me.txtContaCorrente = New Controles.TextoNumerico
        Me.lblContaCorrente = New System.Windows.Forms.Label
        Me.chkContaCaixa = New Stimulsoft.Controls.StiCheckBox
        Me.lblNomeAgencia = New System.Windows.Forms.Label
        Me.txtNomeAgencia = New Controles.TextoNumerico
        Me.txtCodAgencia = New Controles.TextoNumerico
        Me.lblCodAgencia = New System.Windows.Forms.Label
        Me.lblNomeConta = New System.Windows.Forms.Label
        Me.txtNomeConta = New Controles.TextoNumerico
        Me.txtCodigoConta = New Controles.TextoNumerico
        Me.lblCodigoConta = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdSoundDefault
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(292, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonRight
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(292, 32)
        Me.PowerButton7.TabIndex = 14
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
        '
        'PowerButtonProximo
        '
        Me.PowerButtonProximo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButtonProximo.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonProximo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonProximo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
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
        Me.PowerButtonProximo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButtonProximo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButtonProximo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonProximo.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonProximo.Gradient = True
        Me.PowerButtonProximo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonProximo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonProximo.Image = CType(resources.GetObject("PowerButtonProximo.Image"), System.Drawing.Image)
        Me.PowerButtonProximo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonProximo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButtonProximo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButtonProximo.ImageMargins = "7;4;5;5"
        Me.PowerButtonProximo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonProximo.Location = New System.Drawing.Point(204, 0)
        Me.PowerButtonProximo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonRight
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
        Me.PowerButtonProximo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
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
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdSoundDefault
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(584, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdSoundDefault
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 15
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
        '
        'PowerButtonAnterior
        '
        Me.PowerButtonAnterior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButtonAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonAnterior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonAnterior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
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
        Me.PowerButtonAnterior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButtonAnterior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButtonAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonAnterior.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonAnterior.Gradient = True
        Me.PowerButtonAnterior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonAnterior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonAnterior.Image = CType(resources.GetObject("PowerButtonAnterior.Image"), System.Drawing.Image)
        Me.PowerButtonAnterior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonAnterior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButtonAnterior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButtonAnterior.ImageMargins = "5;4;5;5"
        Me.PowerButtonAnterior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonAnterior.Location = New System.Drawing.Point(120, 0)
        Me.PowerButtonAnterior.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonRight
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
        Me.PowerButtonAnterior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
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
        '
        '
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(9, 248)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(610, 210)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Codigo, Me.Col_Conta, Me.Col_Agencia, Me.Col_NomeAgencia, Me.Col_ContaCorrente, Me.ColLimite})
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
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Codigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Codigo
        '
        Me.Col_Codigo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.Caption = "Código"
        Me.Col_Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Codigo.FieldName = "Código Conta"
        Me.Col_Codigo.Name = "Col_Codigo"
        Me.Col_Codigo.OptionsColumn.AllowEdit = False
        Me.Col_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Codigo.OptionsColumn.ReadOnly = True
        Me.Col_Codigo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Codigo.OptionsFilter.AllowFilter = False
        Me.Col_Codigo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.Col_Codigo.Visible = True
        Me.Col_Codigo.VisibleIndex = 0
        Me.Col_Codigo.Width = 78
        '
        'Col_Conta
        '
        Me.Col_Conta.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Conta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Conta.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Conta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Conta.Caption = "Nome Conta"
        Me.Col_Conta.FieldName = "Nome Conta"
        Me.Col_Conta.Name = "Col_Conta"
        Me.Col_Conta.OptionsColumn.AllowEdit = False
        Me.Col_Conta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Conta.OptionsColumn.ReadOnly = True
        Me.Col_Conta.OptionsFilter.AllowAutoFilter = False
        Me.Col_Conta.OptionsFilter.AllowFilter = False
        Me.Col_Conta.Visible = True
        Me.Col_Conta.VisibleIndex = 1
        Me.Col_Conta.Width = 147
        '
        'Col_Agencia
        '
        Me.Col_Agencia.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Agencia.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Agencia.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Agencia.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Agencia.Caption = "Agencia"
        Me.Col_Agencia.FieldName = "Agencia"
        Me.Col_Agencia.Name = "Col_Agencia"
        Me.Col_Agencia.OptionsColumn.AllowEdit = False
        Me.Col_Agencia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_Agencia.OptionsColumn.ReadOnly = True
        Me.Col_Agencia.OptionsFilter.AllowAutoFilter = False
        Me.Col_Agencia.OptionsFilter.AllowFilter = False
        Me.Col_Agencia.Visible = True
        Me.Col_Agencia.VisibleIndex = 3
        Me.Col_Agencia.Width = 80
        '
        'Col_NomeAgencia
        '
        Me.Col_NomeAgencia.Caption = "Nome Agencia"
        Me.Col_NomeAgencia.FieldName = "Nome Agencia"
        Me.Col_NomeAgencia.Name = "Col_NomeAgencia"
        Me.Col_NomeAgencia.OptionsColumn.AllowEdit = False
        Me.Col_NomeAgencia.OptionsColumn.ReadOnly = True
        Me.Col_NomeAgencia.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomeAgencia.OptionsFilter.AllowFilter = False
        Me.Col_NomeAgencia.Visible = True
        Me.Col_NomeAgencia.VisibleIndex = 4
        Me.Col_NomeAgencia.Width = 134
        '
        'Col_ContaCorrente
        '
        Me.Col_ContaCorrente.AppearanceCell.Options.UseTextOptions = True
        Me.Col_ContaCorrente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_ContaCorrente.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_ContaCorrente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_ContaCorrente.Caption = "Conta Corrente"
        Me.Col_ContaCorrente.FieldName = "Conta Corrente"
        Me.Col_ContaCorrente.Name = "Col_ContaCorrente"
        Me.Col_ContaCorrente.OptionsColumn.AllowEdit = False
        Me.Col_ContaCorrente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.Col_ContaCorrente.OptionsColumn.ReadOnly = True
        Me.Col_ContaCorrente.OptionsFilter.AllowAutoFilter = False
        Me.Col_ContaCorrente.OptionsFilter.AllowFilter = False
        Me.Col_ContaCorrente.Visible = True
        Me.Col_ContaCorrente.VisibleIndex = 2
        Me.Col_ContaCorrente.Width = 97
        '
        'ColLimite
        '
        Me.ColLimite.AppearanceCell.Options.UseTextOptions = True
        Me.ColLimite.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColLimite.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLimite.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColLimite.Caption = "Limite"
        Me.ColLimite.DisplayFormat.FormatString = "###,##0.00"
        Me.ColLimite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColLimite.FieldName = "Limite"
        Me.ColLimite.Name = "ColLimite"
        Me.ColLimite.OptionsColumn.AllowEdit = False
        Me.ColLimite.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColLimite.OptionsColumn.ReadOnly = True
        Me.ColLimite.OptionsFilter.AllowAutoFilter = False
        Me.ColLimite.OptionsFilter.AllowFilter = False
        Me.ColLimite.Visible = True
        Me.ColLimite.VisibleIndex = 5
        Me.ColLimite.Width = 72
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
        Me.btRestaurar.Location = New System.Drawing.Point(520, 16)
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
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Agencia", "Código Conta", "Conta Corrente", "Limite", "Nome Agencia", "Nome Conta"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(240, 17)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(184, 21)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Textoapos
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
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
        Me.btFiltrar.Location = New System.Drawing.Point(456, 16)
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
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdSoundDefault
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
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 520)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonRight
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdSoundDefault
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(656, 17)
        Me.PowerButton4.TabIndex = 16
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Fo" & _
            "co Busca   "
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;-1;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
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
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 42)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(630, 470)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(9, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtLimite)
        Me.GroupBox1.Controls.Add(Me.lblLimite)
        Me.GroupBox1.Controls.Add(Me.txtContaCorrente)
        Me.GroupBox1.Controls.Add(Me.lblContaCorrente)
        Me.GroupBox1.Controls.Add(Me.chkContaCaixa)
        Me.GroupBox1.Controls.Add(Me.lblNomeAgencia)
        Me.GroupBox1.Controls.Add(Me.txtNomeAgencia)
        Me.GroupBox1.Controls.Add(Me.txtCodAgencia)
        Me.GroupBox1.Controls.Add(Me.lblCodAgencia)
        Me.GroupBox1.Controls.Add(Me.lblNomeConta)
        Me.GroupBox1.Controls.Add(Me.txtNomeConta)
        Me.GroupBox1.Controls.Add(Me.txtCodigoConta)
        Me.GroupBox1.Controls.Add(Me.lblCodigoConta)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'txtLimite
        '
        Me.txtLimite.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtLimite.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLimite.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite.Formatacao = Controles.TextoNumerico.TipoFormatacao.FormatoDecimal
        Me.txtLimite.Location = New System.Drawing.Point(16, 144)
        Me.txtLimite.MaxLength = 10
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.Size = New System.Drawing.Size(104, 20)
        Me.txtLimite.TabIndex = 5
        Me.txtLimite.Tag = "OBRIGATORIO"
        Me.txtLimite.Text = "1000,00"
        '
        'lblLimite
        '
        Me.lblLimite.BackColor = System.Drawing.Color.Transparent
        Me.lblLimite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLimite.Location = New System.Drawing.Point(16, 128)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(96, 12)
        Me.lblLimite.TabIndex = 266
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtContaCorrente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContaCorrente.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.ForeColor = System.Drawing.Color.Navy
        Me.txtContaCorrente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtContaCorrente.Location = New System.Drawing.Point(16, 104)
        Me.txtContaCorrente.MaxLength = 50
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(104, 20)
        Me.txtContaCorrente.TabIndex = 2
        Me.txtContaCorrente.Tag = "OBRIGATORIO"
        Me.txtContaCorrente.Text = "62456-9"
        '
        'lblContaCorrente
        '
        Me.lblContaCorrente.BackColor = System.Drawing.Color.Transparent
        Me.lblContaCorrente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaCorrente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContaCorrente.Location = New System.Drawing.Point(16, 88)
        Me.lblContaCorrente.Name = "lblContaCorrente"
        Me.lblContaCorrente.Size = New System.Drawing.Size(96, 12)
        Me.lblContaCorrente.TabIndex = 264
        Me.lblContaCorrente.Text = "Conta Corrente"
        Me.lblContaCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkContaCaixa
        '
        Me.chkContaCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContaCaixa.ForeColor = System.Drawing.Color.Navy
        Me.chkContaCaixa.Image = Nothing
        Me.chkContaCaixa.Location = New System.Drawing.Point(168, 144)
        Me.chkContaCaixa.Name = "chkContaCaixa"
        Me.chkContaCaixa.Size = New System.Drawing.Size(96, 19)
        Me.chkContaCaixa.TabIndex = 6
        Me.chkContaCaixa.Text = "Conta Caixa"
        Me.chkContaCaixa.Visible = False
        '
        'lblNomeAgencia
        '
        Me.lblNomeAgencia.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeAgencia.Location = New System.Drawing.Point(320, 88)
        Me.lblNomeAgencia.Name = "lblNomeAgencia"
        Me.lblNomeAgencia.Size = New System.Drawing.Size(80, 12)
        Me.lblNomeAgencia.TabIndex = 261
        Me.lblNomeAgencia.Text = "Nome Agência"
        Me.lblNomeAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeAgencia
        '
        Me.txtNomeAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtNomeAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtNomeAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeAgencia.Location = New System.Drawing.Point(320, 104)
        Me.txtNomeAgencia.MaxLength = 100
        Me.txtNomeAgencia.Name = "txtNomeAgencia"
        Me.txtNomeAgencia.Size = New System.Drawing.Size(272, 20)
        Me.txtNomeAgencia.TabIndex = 4
        Me.txtNomeAgencia.Tag = "OBRIGATORIO"
        Me.txtNomeAgencia.Text = "TREZE DE MAIO"
        '
        'txtCodAgencia
        '
        Me.txtCodAgencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodAgencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtCodAgencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodAgencia.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtCodAgencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodAgencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodAgencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCodAgencia.Location = New System.Drawing.Point(168, 104)
        Me.txtCodAgencia.MaxLength = 50
        Me.txtCodAgencia.Name = "txtCodAgencia"
        Me.txtCodAgencia.Size = New System.Drawing.Size(112, 20)
        Me.txtCodAgencia.TabIndex = 3
        Me.txtCodAgencia.Tag = "OBRIGATORIO"
        Me.txtCodAgencia.Text = "0125"
        '
        'lblCodAgencia
        '
        Me.lblCodAgencia.BackColor = System.Drawing.Color.Transparent
        Me.lblCodAgencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodAgencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodAgencia.Location = New System.Drawing.Point(168, 88)
        Me.lblCodAgencia.Name = "lblCodAgencia"
        Me.lblCodAgencia.Size = New System.Drawing.Size(80, 12)
        Me.lblCodAgencia.TabIndex = 224
        Me.lblCodAgencia.Text = "Cód. Agência"
        Me.lblCodAgencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeConta
        '
        Me.lblNomeConta.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeConta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeConta.Location = New System.Drawing.Point(320, 48)
        Me.lblNomeConta.Name = "lblNomeConta"
        Me.lblNomeConta.Size = New System.Drawing.Size(72, 12)
        Me.lblNomeConta.TabIndex = 222
        Me.lblNomeConta.Text = "Nome Conta"
        Me.lblNomeConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeConta
        '
        Me.txtNomeConta.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeConta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtNomeConta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeConta.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtNomeConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeConta.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeConta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeConta.Location = New System.Drawing.Point(320, 64)
        Me.txtNomeConta.MaxLength = 100
        Me.txtNomeConta.Name = "txtNomeConta"
        Me.txtNomeConta.Size = New System.Drawing.Size(272, 20)
        Me.txtNomeConta.TabIndex = 1
        Me.txtNomeConta.Tag = "OBRIGATORIO"
        Me.txtNomeConta.Text = "CONTA CAIXA"
        '
        'txtCodigoConta
        '
        Me.txtCodigoConta.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConta.BackColor = System.Drawing.Color.White
        Me.txtCodigoConta.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo_Claro
        Me.txtCodigoConta.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoConta.Foco = Controles.TextoNumerico.TipoGotFocus.TextoanTes
        Me.txtCodigoConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoConta.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoConta.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo_Loja
        Me.txtCodigoConta.Location = New System.Drawing.Point(16, 64)
        Me.txtCodigoConta.MaxLength = 8
        Me.txtCodigoConta.Name = "txtCodigoConta"
        Me.txtCodigoConta.ReadOnly = True
        Me.txtCodigoConta.Size = New System.Drawing.Size(264, 20)
        Me.txtCodigoConta.TabIndex = 0
        Me.txtCodigoConta.Text = "1"
        '
        'lblCodigoConta
        '
        Me.lblCodigoConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoConta.Location = New System.Drawing.Point(16, 48)
        Me.lblCodigoConta.Name = "lblCodigoConta"
        Me.lblCodigoConta.Size = New System.Drawing.Size(104, 12)
        Me.lblCodigoConta.TabIndex = 220
        Me.lblCodigoConta.Text = "Código"
        Me.lblCodigoConta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(408, 24)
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
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(320, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(152, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CARLOS PEREIRA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceProfessional
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderFlat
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
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.pelvatraInSideVariant
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WinFlat
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideDown
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectSlideUp
        Me.PowerButtonOperacoes.ImageMargins = "5;2;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonRight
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
        Me.PowerButtonOperacoes.TabIndex = 70
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPRegular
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
        'FRM_Cadastro_Contas_Financeiras
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(650, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelDadosProduto)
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
        Me.Name = "FRM_Cadastro_Contas_Financeiras"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Contas Financeiras"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
