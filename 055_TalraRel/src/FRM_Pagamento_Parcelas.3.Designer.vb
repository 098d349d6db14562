Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Pagamento_Parcelas))
        Me.PowerButtonGaveta = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem10 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.lblNome = New System.Windows.Forms.Label
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblNumeroChequeBoleto = New System.Windows.Forms.Label
        Me.lblCarteira = New System.Windows.Forms.Label
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.txtNome12 = New Controles.TextoNumerico
        Me.txtNome11 = New Controles.TextoNumerico
        Me.txtNome10 = New Controles.TextoNumerico
        Me.txtNome9 = New Controles.TextoNumerico
        Me.txtNome8 = New Controles.TextoNumerico
        Me.txtNome7 = New Controles.TextoNumerico
        Me.txtNome6 = New Controles.TextoNumerico
        Me.txtNome5 = New Controles.TextoNumerico
        Me.txtNome4 = New Controles.TextoNumerico
        Me.txtNome3 = New Controles.TextoNumerico
        Me.txtNome2 = New Controles.TextoNumerico
        Me.txtNome1 = New Controles.TextoNumerico
        Me.txtTelefone12 = New Controles.TextoNumerico
        Me.txtTelefone11 = New Controles.TextoNumerico
        Me.txtTelefone10 = New Controles.TextoNumerico
        Me.txtTelefone9 = New Controles.TextoNumerico
        Me.txtTelefone8 = New Controles.TextoNumerico
        Me.txtTelefone7 = New Controles.TextoNumerico
        Me.txtTelefone6 = New Controles.TextoNumerico
        Me.txtTelefone5 = New Controles.TextoNumerico
        Me.txtTelefone4 = New Controles.TextoNumerico
        Me.txtTelefone3 = New Controles.TextoNumerico
        Me.txtTelefone2 = New Controles.TextoNumerico
        Me.txtTelefone1 = New Controles.TextoNumerico
        Me.txtBanco12 = New Controles.TextoNumerico
        Me.txtBanco11 = New Controles.TextoNumerico
        Me.txtBanco10 = New Controles.TextoNumerico
        Me.txtBanco9 = New Controles.TextoNumerico
        Me.txtBanco8 = New Controles.TextoNumerico
        Me.txtBanco7 = New Controles.TextoNumerico
        Me.txtBanco6 = New Controles.TextoNumerico
        Me.txtBanco5 = New Controles.TextoNumerico
        Me.txtBanco4 = New Controles.TextoNumerico
        Me.txtBanco3 = New Controles.TextoNumerico
        Me.txtBanco2 = New Controles.TextoNumerico
        Me.txtBanco1 = New Controles.TextoNumerico
        Me.txtValor12 = New Controles.TextoNumerico
        Me.txtValor11 = New Controles.TextoNumerico
        Me.txtValor10 = New Controles.TextoNumerico
        Me.txtValor9 = New Controles.TextoNumerico
        Me.txtValor8 = New Controles.TextoNumerico
        Me.txtValor7 = New Controles.TextoNumerico
        Me.txtValor6 = New Controles.TextoNumerico
        Me.txtValor5 = New Controles.TextoNumerico
        Me.txtValor4 = New Controles.TextoNumerico
        Me.txtValor3 = New Controles.TextoNumerico
        Me.txtValor2 = New Controles.TextoNumerico
        Me.txtValor1 = New Controles.TextoNumerico
        Me.PowerButton12Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton11Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton10Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton9Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton8Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton7Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton6Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton5Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton4Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton3Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton2Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton1Parcela = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem7 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiGroupLineFormaPgto = New Stimulsoft.Controls.StiGroupLine
        Me.StiComboBox1 = New Stimulsoft.Controls.StiComboBox
        Me.StiComboBox2 = New Stimulsoft.Controls.StiComboBox
        Me.StiComboBox3 = New Stimulsoft.Controls.StiComboBox
        Me.txtCheque12 = New Controles.TextoNumerico
        Me.txtCheque11 = New Controles.TextoNumerico
        Me.txtCheque10 = New Controles.TextoNumerico
        Me.txtCheque9 = New Controles.TextoNumerico
        Me.txtCheque8 = New Controles.TextoNumerico
        Me.txtCheque7 = New Controles.TextoNumerico
        Me.txtCheque6 = New Controles.TextoNumerico
        Me.txtCheque5 = New Controles.TextoNumerico
        Me.txtCheque4 = New Controles.TextoNumerico
        Me.txtCheque3 = New Controles.TextoNumerico
        Me.txtCheque2 = New Controles.TextoNumerico
        Me.txtCheque1 = New Controles.TextoNumerico
        Me.txtData1 = New DevExpress.XtraEditors.DateEdit
        Me.txtData12 = New DevExpress.XtraEditors.DateEdit
        Me.txtData4 = New DevExpress.XtraEditors.DateEdit
        Me.txtData3 = New DevExpress.XtraEditors.DateEdit
        Me.txtData2 = New DevExpress.XtraEditors.DateEdit
        Me.txtData6 = New DevExpress.XtraEditors.DateEdit
        Me.txtData11 = New DevExpress.XtraEditors.DateEdit
        Me.txtData10 = New DevExpress.XtraEditors.DateEdit
        Me.txtData9 = New DevExpress.XtraEditors.DateEdit
        Me.txtData8 = New DevExpress.XtraEditors.DateEdit
        Me.txtData7 = New DevExpress.XtraEditors.DateEdit
        Me.txtData5 = New DevExpress.XtraEditors.DateEdit
        CType(Me.txtData1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtData5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButtonGaveta
        '
        Me.PowerButtonGaveta.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButtonGaveta.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonGaveta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonGaveta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Etched
        Me.PowerButtonGaveta.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonGaveta.DisabledGradient = True
        Me.PowerButtonGaveta.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonGaveta.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonGaveta.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonGaveta.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonGaveta.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonGaveta.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonGaveta.DownGradient = True
        Me.PowerButtonGaveta.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonGaveta.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonGaveta.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButtonGaveta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButtonGaveta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonGaveta.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonGaveta.Gradient = True
        Me.PowerButtonGaveta.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonGaveta.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonGaveta.Image = CType(resources.GetObject("PowerButtonGaveta.Image"), System.Drawing.Image)
        Me.PowerButtonGaveta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonGaveta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButtonGaveta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButtonGaveta.ImageMargins = "3;4;5;5"
        Me.PowerButtonGaveta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonGaveta.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonGaveta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButtonGaveta.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonGaveta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem10})
        Me.PowerButtonGaveta.MenuSidebar = True
        Me.PowerButtonGaveta.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonGaveta.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonGaveta.MouseInGradient = True
        Me.PowerButtonGaveta.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonGaveta.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonGaveta.Name = "PowerButtonGaveta"
        Me.PowerButtonGaveta.ShowDefaultBorder = False
        Me.PowerButtonGaveta.Size = New System.Drawing.Size(96, 32)
        Me.PowerButtonGaveta.TabIndex = 104
        Me.PowerButtonGaveta.Text = "&Continua"
        Me.PowerButtonGaveta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonGaveta.TextMargins = "0;0;14;0"
        Me.PowerButtonGaveta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem10
        '
        Me.PowerButtonMenuItem10.Index = 0
        Me.PowerButtonMenuItem10.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem10.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem10.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem10.Text = "Fechar Conta"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Etched
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(96, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 105
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Etched
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(160, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(474, 32)
        Me.PowerButton7.TabIndex = 106
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNome.ForeColor = System.Drawing.Color.Navy
        Me.lblNome.Location = New System.Drawing.Point(456, 61)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(56, 16)
        Me.lblNome.TabIndex = 101
        Me.lblNome.Text = "RG"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelefone.ForeColor = System.Drawing.Color.Navy
        Me.lblTelefone.Location = New System.Drawing.Point(376, 61)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 16)
        Me.lblTelefone.TabIndex = 100
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumeroChequeBoleto
        '
        Me.lblNumeroChequeBoleto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroChequeBoleto.ForeColor = System.Drawing.Color.Navy
        Me.lblNumeroChequeBoleto.Location = New System.Drawing.Point(208, 61)
        Me.lblNumeroChequeBoleto.Name = "lblNumeroChequeBoleto"
        Me.lblNumeroChequeBoleto.Size = New System.Drawing.Size(72, 16)
        Me.lblNumeroChequeBoleto.TabIndex = 97
        Me.lblNumeroChequeBoleto.Text = "Banco"
        Me.lblNumeroChequeBoleto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCarteira
        '
        Me.lblCarteira.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCarteira.ForeColor = System.Drawing.Color.Navy
        Me.lblCarteira.Location = New System.Drawing.Point(296, 61)
        Me.lblCarteira.Name = "lblCarteira"
        Me.lblCarteira.Size = New System.Drawing.Size(80, 16)
        Me.lblCarteira.TabIndex = 98
        Me.lblCarteira.Text = "Nº Cheque"
        Me.lblCarteira.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(128, 61)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 96
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblData
        '
        Me.lblData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblData.ForeColor = System.Drawing.Color.Navy
        Me.lblData.Location = New System.Drawing.Point(40, 61)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(56, 16)
        Me.lblData.TabIndex = 95
        Me.lblData.Text = "Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome12
        '
        Me.txtNome12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome12.ForeColor = System.Drawing.Color.Navy
        Me.txtNome12.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome12.Location = New System.Drawing.Point(456, 435)
        Me.txtNome12.MaxLength = 100
        Me.txtNome12.Name = "txtNome12"
        Me.txtNome12.Size = New System.Drawing.Size(160, 20)
        Me.txtNome12.TabIndex = 70
        Me.txtNome12.Text = "EMPRESA EXEMPLO"
        Me.txtNome12.Visible = False
        '
        'txtNome11
        '
        Me.txtNome11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome11.ForeColor = System.Drawing.Color.Navy
        Me.txtNome11.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome11.Location = New System.Drawing.Point(456, 403)
        Me.txtNome11.MaxLength = 100
        Me.txtNome11.Name = "txtNome11"
        Me.txtNome11.Size = New System.Drawing.Size(160, 20)
        Me.txtNome11.TabIndex = 64
        Me.txtNome11.Text = "EMPRESA EXEMPLO"
        Me.txtNome11.Visible = False
        '
        'txtNome10
        '
        Me.txtNome10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome10.ForeColor = System.Drawing.Color.Navy
        Me.txtNome10.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome10.Location = New System.Drawing.Point(456, 371)
        Me.txtNome10.MaxLength = 100
        Me.txtNome10.Name = "txtNome10"
        Me.txtNome10.Size = New System.Drawing.Size(160, 20)
        Me.txtNome10.TabIndex = 58
        Me.txtNome10.Text = "EMPRESA EXEMPLO"
        Me.txtNome10.Visible = False
        '
        'txtNome9
        '
        Me.txtNome9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome9.ForeColor = System.Drawing.Color.Navy
        Me.txtNome9.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome9.Location = New System.Drawing.Point(456, 339)
        Me.txtNome9.MaxLength = 100
        Me.txtNome9.Name = "txtNome9"
        Me.txtNome9.Size = New System.Drawing.Size(160, 20)
        Me.txtNome9.TabIndex = 52
        Me.txtNome9.Text = "EMPRESA EXEMPLO"
        Me.txtNome9.Visible = False
        '
        'txtNome8
        '
        Me.txtNome8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome8.ForeColor = System.Drawing.Color.Navy
        Me.txtNome8.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome8.Location = New System.Drawing.Point(456, 307)
        Me.txtNome8.MaxLength = 100
        Me.txtNome8.Name = "txtNome8"
        Me.txtNome8.Size = New System.Drawing.Size(160, 20)
        Me.txtNome8.TabIndex = 46
        Me.txtNome8.Text = "EMPRESA EXEMPLO"
        Me.txtNome8.Visible = False
        '
        'txtNome7
        '
        Me.txtNome7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome7.ForeColor = System.Drawing.Color.Navy
        Me.txtNome7.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome7.Location = New System.Drawing.Point(456, 275)
        Me.txtNome7.MaxLength = 100
        Me.txtNome7.Name = "txtNome7"
        Me.txtNome7.Size = New System.Drawing.Size(160, 20)
        Me.txtNome7.TabIndex = 40
        Me.txtNome7.Text = "EMPRESA EXEMPLO"
        Me.txtNome7.Visible = False
        '
        'txtNome6
        '
        Me.txtNome6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome6.ForeColor = System.Drawing.Color.Navy
        Me.txtNome6.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome6.Location = New System.Drawing.Point(456, 243)
        Me.txtNome6.MaxLength = 100
        Me.txtNome6.Name = "txtNome6"
        Me.txtNome6.Size = New System.Drawing.Size(160, 20)
        Me.txtNome6.TabIndex = 34
        Me.txtNome6.Text = "EMPRESA EXEMPLO"
        Me.txtNome6.Visible = False
        '
        'txtNome5
        '
        Me.txtNome5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome5.ForeColor = System.Drawing.Color.Navy
        Me.txtNome5.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome5.Location = New System.Drawing.Point(456, 211)
        Me.txtNome5.MaxLength = 100
        Me.txtNome5.Name = "txtNome5"
        Me.txtNome5.Size = New System.Drawing.Size(160, 20)
        Me.txtNome5.TabIndex = 28
        Me.txtNome5.Text = "EMPRESA EXEMPLO"
        Me.txtNome5.Visible = False
        '
        'txtNome4
        '
        Me.txtNome4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome4.ForeColor = System.Drawing.Color.Navy
        Me.txtNome4.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome4.Location = New System.Drawing.Point(456, 179)
        Me.txtNome4.MaxLength = 100
        Me.txtNome4.Name = "txtNome4"
        Me.txtNome4.Size = New System.Drawing.Size(160, 20)
        Me.txtNome4.TabIndex = 22
        Me.txtNome4.Text = "EMPRESA EXEMPLO"
        Me.txtNome4.Visible = False
        '
        'txtNome3
        '
        Me.txtNome3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome3.ForeColor = System.Drawing.Color.Navy
        Me.txtNome3.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome3.Location = New System.Drawing.Point(456, 147)
        Me.txtNome3.MaxLength = 100
        Me.txtNome3.Name = "txtNome3"
        Me.txtNome3.Size = New System.Drawing.Size(160, 20)
        Me.txtNome3.TabIndex = 16
        Me.txtNome3.Text = "EMPRESA EXEMPLO"
        Me.txtNome3.Visible = False
        '
        'txtNome2
        '
        Me.txtNome2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome2.ForeColor = System.Drawing.Color.Navy
        Me.txtNome2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome2.Location = New System.Drawing.Point(456, 115)
        Me.txtNome2.MaxLength = 100
        Me.txtNome2.Name = "txtNome2"
        Me.txtNome2.Size = New System.Drawing.Size(160, 20)
        Me.txtNome2.TabIndex = 10
        Me.txtNome2.Text = "EMPRESA EXEMPLO"
        Me.txtNome2.Visible = False
        '
        'txtNome1
        '
        Me.txtNome1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtNome1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtNome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome1.ForeColor = System.Drawing.Color.Navy
        Me.txtNome1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome1.Location = New System.Drawing.Point(456, 83)
        Me.txtNome1.MaxLength = 100
        Me.txtNome1.Name = "txtNome1"
        Me.txtNome1.Size = New System.Drawing.Size(160, 20)
        Me.txtNome1.TabIndex = 4
        Me.txtNome1.Text = "EMPRESA EXEMPLO"
        '
        'txtTelefone12
        '
        Me.txtTelefone12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone12.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone12.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone12.Location = New System.Drawing.Point(376, 435)
        Me.txtTelefone12.MaxLength = 50
        Me.txtTelefone12.Name = "txtTelefone12"
        Me.txtTelefone12.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone12.TabIndex = 69
        Me.txtTelefone12.Text = "5550100"
        Me.txtTelefone12.Visible = False
        '
        'txtTelefone11
        '
        Me.txtTelefone11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone11.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone11.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone11.Location = New System.Drawing.Point(376, 403)
        Me.txtTelefone11.MaxLength = 50
        Me.txtTelefone11.Name = "txtTelefone11"
        Me.txtTelefone11.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone11.TabIndex = 63
        Me.txtTelefone11.Text = "5550100"
        Me.txtTelefone11.Visible = False
        '
        'txtTelefone10
        '
        Me.txtTelefone10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone10.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone10.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone10.Location = New System.Drawing.Point(376, 371)
        Me.txtTelefone10.MaxLength = 50
        Me.txtTelefone10.Name = "txtTelefone10"
        Me.txtTelefone10.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone10.TabIndex = 57
        Me.txtTelefone10.Text = "5550100"
        Me.txtTelefone10.Visible = False
        '
        'txtTelefone9
        '
        Me.txtTelefone9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone9.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone9.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone9.Location = New System.Drawing.Point(376, 339)
        Me.txtTelefone9.MaxLength = 50
        Me.txtTelefone9.Name = "txtTelefone9"
        Me.txtTelefone9.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone9.TabIndex = 51
        Me.txtTelefone9.Text = "5550100"
        Me.txtTelefone9.Visible = False
        '
        'txtTelefone8
        '
        Me.txtTelefone8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone8.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone8.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone8.Location = New System.Drawing.Point(376, 307)
        Me.txtTelefone8.MaxLength = 50
        Me.txtTelefone8.Name = "txtTelefone8"
        Me.txtTelefone8.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone8.TabIndex = 45
        Me.txtTelefone8.Text = "5550100"
        Me.txtTelefone8.Visible = False
        '
        'txtTelefone7
        '
        Me.txtTelefone7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone7.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone7.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone7.Location = New System.Drawing.Point(376, 275)
        Me.txtTelefone7.MaxLength = 50
        Me.txtTelefone7.Name = "txtTelefone7"
        Me.txtTelefone7.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone7.TabIndex = 39
        Me.txtTelefone7.Text = "5550100"
        Me.txtTelefone7.Visible = False
        '
        'txtTelefone6
        '
        Me.txtTelefone6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone6.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone6.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone6.Location = New System.Drawing.Point(376, 243)
        Me.txtTelefone6.MaxLength = 50
        Me.txtTelefone6.Name = "txtTelefone6"
        Me.txtTelefone6.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone6.TabIndex = 33
        Me.txtTelefone6.Text = "5550100"
        Me.txtTelefone6.Visible = False
        '
        'txtTelefone5
        '
        Me.txtTelefone5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone5.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone5.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone5.Location = New System.Drawing.Point(376, 211)
        Me.txtTelefone5.MaxLength = 50
        Me.txtTelefone5.Name = "txtTelefone5"
        Me.txtTelefone5.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone5.TabIndex = 27
        Me.txtTelefone5.Text = "5550100"
        Me.txtTelefone5.Visible = False
        '
        'txtTelefone4
        '
        Me.txtTelefone4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone4.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone4.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone4.Location = New System.Drawing.Point(376, 179)
        Me.txtTelefone4.MaxLength = 50
        Me.txtTelefone4.Name = "txtTelefone4"
        Me.txtTelefone4.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone4.TabIndex = 21
        Me.txtTelefone4.Text = "5550100"
        Me.txtTelefone4.Visible = False
        '
        'txtTelefone3
        '
        Me.txtTelefone3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone3.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone3.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone3.Location = New System.Drawing.Point(376, 147)
        Me.txtTelefone3.MaxLength = 50
        Me.txtTelefone3.Name = "txtTelefone3"
        Me.txtTelefone3.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone3.TabIndex = 15
        Me.txtTelefone3.Text = "5550100"
        Me.txtTelefone3.Visible = False
        '
        'txtTelefone2
        '
        Me.txtTelefone2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone2.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone2.Location = New System.Drawing.Point(376, 115)
        Me.txtTelefone2.MaxLength = 50
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone2.TabIndex = 9
        Me.txtTelefone2.Text = "5550100"
        Me.txtTelefone2.Visible = False
        '
        'txtTelefone1
        '
        Me.txtTelefone1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtTelefone1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtTelefone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone1.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone1.Location = New System.Drawing.Point(376, 83)
        Me.txtTelefone1.MaxLength = 50
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone1.TabIndex = 3
        Me.txtTelefone1.Text = "5550100"
        '
        'txtBanco12
        '
        Me.txtBanco12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco12.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco12.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco12.Location = New System.Drawing.Point(208, 435)
        Me.txtBanco12.MaxLength = 50
        Me.txtBanco12.Name = "txtBanco12"
        Me.txtBanco12.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco12.TabIndex = 67
        Me.txtBanco12.Text = "654123"
        Me.txtBanco12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco12.Visible = False
        '
        'txtBanco11
        '
        Me.txtBanco11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco11.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco11.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco11.Location = New System.Drawing.Point(208, 403)
        Me.txtBanco11.MaxLength = 50
        Me.txtBanco11.Name = "txtBanco11"
        Me.txtBanco11.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco11.TabIndex = 61
        Me.txtBanco11.Text = "654123"
        Me.txtBanco11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco11.Visible = False
        '
        'txtBanco10
        '
        Me.txtBanco10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco10.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco10.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco10.Location = New System.Drawing.Point(208, 371)
        Me.txtBanco10.MaxLength = 50
        Me.txtBanco10.Name = "txtBanco10"
        Me.txtBanco10.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco10.TabIndex = 55
        Me.txtBanco10.Text = "654123"
        Me.txtBanco10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco10.Visible = False
        '
        'txtBanco9
        '
        Me.txtBanco9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco9.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco9.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco9.Location = New System.Drawing.Point(208, 339)
        Me.txtBanco9.MaxLength = 50
        Me.txtBanco9.Name = "txtBanco9"
        Me.txtBanco9.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco9.TabIndex = 49
        Me.txtBanco9.Text = "654123"
        Me.txtBanco9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco9.Visible = False
        '
        'txtBanco8
        '
        Me.txtBanco8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco8.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco8.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco8.Location = New System.Drawing.Point(208, 307)
        Me.txtBanco8.MaxLength = 50
        Me.txtBanco8.Name = "txtBanco8"
        Me.txtBanco8.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco8.TabIndex = 43
        Me.txtBanco8.Text = "654123"
        Me.txtBanco8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco8.Visible = False
        '
        'txtBanco7
        '
        Me.txtBanco7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco7.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco7.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco7.Location = New System.Drawing.Point(208, 275)
        Me.txtBanco7.MaxLength = 50
        Me.txtBanco7.Name = "txtBanco7"
        Me.txtBanco7.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco7.TabIndex = 37
        Me.txtBanco7.Text = "654123"
        Me.txtBanco7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco7.Visible = False
        '
        'txtBanco6
        '
        Me.txtBanco6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco6.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco6.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco6.Location = New System.Drawing.Point(208, 243)
        Me.txtBanco6.MaxLength = 50
        Me.txtBanco6.Name = "txtBanco6"
        Me.txtBanco6.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco6.TabIndex = 31
        Me.txtBanco6.Text = "654123"
        Me.txtBanco6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco6.Visible = False
        '
        'txtBanco5
        '
        Me.txtBanco5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco5.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco5.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco5.Location = New System.Drawing.Point(208, 211)
        Me.txtBanco5.MaxLength = 50
        Me.txtBanco5.Name = "txtBanco5"
        Me.txtBanco5.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco5.TabIndex = 25
        Me.txtBanco5.Text = "654123"
        Me.txtBanco5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco5.Visible = False
        '
        'txtBanco4
        '
        Me.txtBanco4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco4.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco4.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco4.Location = New System.Drawing.Point(208, 179)
        Me.txtBanco4.MaxLength = 50
        Me.txtBanco4.Name = "txtBanco4"
        Me.txtBanco4.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco4.TabIndex = 19
        Me.txtBanco4.Text = "654123"
        Me.txtBanco4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco4.Visible = False
        '
        'txtBanco3
        '
        Me.txtBanco3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco3.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco3.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco3.Location = New System.Drawing.Point(208, 147)
        Me.txtBanco3.MaxLength = 50
        Me.txtBanco3.Name = "txtBanco3"
        Me.txtBanco3.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco3.TabIndex = 13
        Me.txtBanco3.Text = "654123"
        Me.txtBanco3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco3.Visible = False
        '
        'txtBanco2
        '
        Me.txtBanco2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco2.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco2.Location = New System.Drawing.Point(208, 115)
        Me.txtBanco2.MaxLength = 50
        Me.txtBanco2.Name = "txtBanco2"
        Me.txtBanco2.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco2.TabIndex = 7
        Me.txtBanco2.Text = "654123"
        Me.txtBanco2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBanco2.Visible = False
        '
        'txtBanco1
        '
        Me.txtBanco1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtBanco1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtBanco1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco1.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtBanco1.Location = New System.Drawing.Point(208, 83)
        Me.txtBanco1.MaxLength = 50
        Me.txtBanco1.Name = "txtBanco1"
        Me.txtBanco1.Size = New System.Drawing.Size(80, 20)
        Me.txtBanco1.TabIndex = 1
        Me.txtBanco1.Text = "654123"
        Me.txtBanco1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtValor12
        '
        Me.txtValor12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor12.Location = New System.Drawing.Point(128, 435)
        Me.txtValor12.MaxLength = 8
        Me.txtValor12.Name = "txtValor12"
        Me.txtValor12.Size = New System.Drawing.Size(70, 20)
        Me.txtValor12.TabIndex = 66
        Me.txtValor12.Text = "100,00"
        Me.txtValor12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor12.Visible = False
        '
        'txtValor11
        '
        Me.txtValor11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor11.Location = New System.Drawing.Point(128, 403)
        Me.txtValor11.MaxLength = 8
        Me.txtValor11.Name = "txtValor11"
        Me.txtValor11.Size = New System.Drawing.Size(70, 20)
        Me.txtValor11.TabIndex = 60
        Me.txtValor11.Text = "100,00"
        Me.txtValor11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor11.Visible = False
        '
        'txtValor10
        '
        Me.txtValor10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor10.Location = New System.Drawing.Point(128, 371)
        Me.txtValor10.MaxLength = 8
        Me.txtValor10.Name = "txtValor10"
        Me.txtValor10.Size = New System.Drawing.Size(70, 20)
        Me.txtValor10.TabIndex = 54
        Me.txtValor10.Text = "100,00"
        Me.txtValor10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor10.Visible = False
        '
        'txtValor9
        '
        Me.txtValor9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor9.Location = New System.Drawing.Point(128, 339)
        Me.txtValor9.MaxLength = 8
        Me.txtValor9.Name = "txtValor9"
        Me.txtValor9.Size = New System.Drawing.Size(70, 20)
        Me.txtValor9.TabIndex = 48
        Me.txtValor9.Text = "100,00"
        Me.txtValor9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor9.Visible = False
        '
        'txtValor8
        '
        Me.txtValor8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor8.Location = New System.Drawing.Point(128, 307)
        Me.txtValor8.MaxLength = 8
        Me.txtValor8.Name = "txtValor8"
        Me.txtValor8.Size = New System.Drawing.Size(70, 20)
        Me.txtValor8.TabIndex = 42
        Me.txtValor8.Text = "100,00"
        Me.txtValor8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor8.Visible = False
        '
        'txtValor7
        '
        Me.txtValor7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor7.Location = New System.Drawing.Point(128, 275)
        Me.txtValor7.MaxLength = 8
        Me.txtValor7.Name = "txtValor7"
        Me.txtValor7.Size = New System.Drawing.Size(70, 20)
        Me.txtValor7.TabIndex = 36
        Me.txtValor7.Text = "100,00"
        Me.txtValor7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor7.Visible = False
        '
        'txtValor6
        '
        Me.txtValor6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor6.Location = New System.Drawing.Point(128, 243)
        Me.txtValor6.MaxLength = 8
        Me.txtValor6.Name = "txtValor6"
        Me.txtValor6.Size = New System.Drawing.Size(70, 20)
        Me.txtValor6.TabIndex = 30
        Me.txtValor6.Text = "100,00"
        Me.txtValor6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor6.Visible = False
        '
        'txtValor5
        '
        Me.txtValor5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor5.Location = New System.Drawing.Point(128, 211)
        Me.txtValor5.MaxLength = 8
        Me.txtValor5.Name = "txtValor5"
        Me.txtValor5.Size = New System.Drawing.Size(70, 20)
        Me.txtValor5.TabIndex = 24
        Me.txtValor5.Text = "100,00"
        Me.txtValor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor5.Visible = False
        '
        'txtValor4
        '
        Me.txtValor4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor4.Location = New System.Drawing.Point(128, 179)
        Me.txtValor4.MaxLength = 8
        Me.txtValor4.Name = "txtValor4"
        Me.txtValor4.Size = New System.Drawing.Size(70, 20)
        Me.txtValor4.TabIndex = 18
        Me.txtValor4.Text = "100,00"
        Me.txtValor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor4.Visible = False
        '
        'txtValor3
        '
        Me.txtValor3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor3.Location = New System.Drawing.Point(128, 147)
        Me.txtValor3.MaxLength = 8
        Me.txtValor3.Name = "txtValor3"
        Me.txtValor3.Size = New System.Drawing.Size(70, 20)
        Me.txtValor3.TabIndex = 12
        Me.txtValor3.Text = "100,00"
        Me.txtValor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor3.Visible = False
        '
        'txtValor2
        '
        Me.txtValor2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor2.Location = New System.Drawing.Point(128, 115)
        Me.txtValor2.MaxLength = 8
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(70, 20)
        Me.txtValor2.TabIndex = 6
        Me.txtValor2.Text = "100,00"
        Me.txtValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor2.Visible = False
        '
        'txtValor1
        '
        Me.txtValor1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtValor1.Location = New System.Drawing.Point(128, 83)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(70, 20)
        Me.txtValor1.TabIndex = 0
        Me.txtValor1.Text = "100,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PowerButton12Parcela
        '
        Me.PowerButton12Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton12Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton12Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton12Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton12Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton12Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.DisabledGradient = True
        Me.PowerButton12Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton12Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.DisabledImage = CType(resources.GetObject("PowerButton12Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton12Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton12Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton12Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton12Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton12Parcela.EnableDownProperties = False
        Me.PowerButton12Parcela.EnableMouseInProperties = False
        Me.PowerButton12Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton12Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton12Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton12Parcela.Gradient = True
        Me.PowerButton12Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton12Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton12Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton12Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton12Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton12Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton12Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton12Parcela.Location = New System.Drawing.Point(8, 432)
        Me.PowerButton12Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton12Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton12Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem13})
        Me.PowerButton12Parcela.MenuSidebar = True
        Me.PowerButton12Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton12Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton12Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton12Parcela.Name = "PowerButton12Parcela"
        Me.PowerButton12Parcela.ShowDefaultBorder = False
        Me.PowerButton12Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton12Parcela.TabIndex = 84
        Me.PowerButton12Parcela.Text = "12º"
        Me.PowerButton12Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton12Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton12Parcela.Visible = False
        Me.PowerButton12Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 0
        Me.PowerButtonMenuItem13.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem13.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem13.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem13.Text = "Fechar Conta"
        '
        'PowerButton11Parcela
        '
        Me.PowerButton11Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton11Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton11Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton11Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.DisabledGradient = True
        Me.PowerButton11Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.DisabledImage = CType(resources.GetObject("PowerButton11Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton11Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton11Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton11Parcela.EnableDownProperties = False
        Me.PowerButton11Parcela.EnableMouseInProperties = False
        Me.PowerButton11Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton11Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton11Parcela.Gradient = True
        Me.PowerButton11Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton11Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton11Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton11Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton11Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton11Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11Parcela.Location = New System.Drawing.Point(8, 400)
        Me.PowerButton11Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton11Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem12})
        Me.PowerButton11Parcela.MenuSidebar = True
        Me.PowerButton11Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton11Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton11Parcela.Name = "PowerButton11Parcela"
        Me.PowerButton11Parcela.ShowDefaultBorder = False
        Me.PowerButton11Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton11Parcela.TabIndex = 84
        Me.PowerButton11Parcela.Text = "11º"
        Me.PowerButton11Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton11Parcela.Visible = False
        Me.PowerButton11Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Index = 0
        Me.PowerButtonMenuItem12.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem12.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem12.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem12.Text = "Fechar Conta"
        '
        'PowerButton10Parcela
        '
        Me.PowerButton10Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton10Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton10Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton10Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton10Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.DisabledGradient = True
        Me.PowerButton10Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.DisabledImage = CType(resources.GetObject("PowerButton10Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton10Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton10Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton10Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton10Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton10Parcela.EnableDownProperties = False
        Me.PowerButton10Parcela.EnableMouseInProperties = False
        Me.PowerButton10Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton10Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton10Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton10Parcela.Gradient = True
        Me.PowerButton10Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton10Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton10Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton10Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton10Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton10Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton10Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton10Parcela.Location = New System.Drawing.Point(8, 368)
        Me.PowerButton10Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton10Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton10Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11})
        Me.PowerButton10Parcela.MenuSidebar = True
        Me.PowerButton10Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton10Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton10Parcela.Name = "PowerButton10Parcela"
        Me.PowerButton10Parcela.ShowDefaultBorder = False
        Me.PowerButton10Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton10Parcela.TabIndex = 85
        Me.PowerButton10Parcela.Text = "10º"
        Me.PowerButton10Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton10Parcela.Visible = False
        Me.PowerButton10Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 0
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "Fechar Conta"
        '
        'PowerButton9Parcela
        '
        Me.PowerButton9Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton9Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton9Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton9Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton9Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.DisabledGradient = True
        Me.PowerButton9Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton9Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.DisabledImage = CType(resources.GetObject("PowerButton9Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton9Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton9Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton9Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton9Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton9Parcela.EnableDownProperties = False
        Me.PowerButton9Parcela.EnableMouseInProperties = False
        Me.PowerButton9Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton9Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton9Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton9Parcela.Gradient = True
        Me.PowerButton9Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton9Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton9Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton9Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton9Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton9Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton9Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton9Parcela.Location = New System.Drawing.Point(8, 336)
        Me.PowerButton9Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton9Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton9Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem9})
        Me.PowerButton9Parcela.MenuSidebar = True
        Me.PowerButton9Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton9Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton9Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton9Parcela.Name = "PowerButton9Parcela"
        Me.PowerButton9Parcela.ShowDefaultBorder = False
        Me.PowerButton9Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton9Parcela.TabIndex = 86
        Me.PowerButton9Parcela.Text = "9º"
        Me.PowerButton9Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton9Parcela.Visible = False
        Me.PowerButton9Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem9
        '
        Me.PowerButtonMenuItem9.Index = 0
        Me.PowerButtonMenuItem9.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem9.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem9.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem9.Text = "Fechar Conta"
        '
        'PowerButton8Parcela
        '
        Me.PowerButton8Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton8Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton8Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton8Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton8Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.DisabledGradient = True
        Me.PowerButton8Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton8Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.DisabledImage = CType(resources.GetObject("PowerButton8Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton8Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton8Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton8Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton8Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton8Parcela.EnableDownProperties = False
        Me.PowerButton8Parcela.EnableMouseInProperties = False
        Me.PowerButton8Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton8Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton8Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton8Parcela.Gradient = True
        Me.PowerButton8Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton8Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton8Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton8Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton8Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton8Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton8Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton8Parcela.Location = New System.Drawing.Point(8, 304)
        Me.PowerButton8Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton8Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton8Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8})
        Me.PowerButton8Parcela.MenuSidebar = True
        Me.PowerButton8Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton8Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton8Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton8Parcela.Name = "PowerButton8Parcela"
        Me.PowerButton8Parcela.ShowDefaultBorder = False
        Me.PowerButton8Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton8Parcela.TabIndex = 87
        Me.PowerButton8Parcela.Text = "8º"
        Me.PowerButton8Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton8Parcela.Visible = False
        Me.PowerButton8Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem8
        '
        Me.PowerButtonMenuItem8.Index = 0
        Me.PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem8.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem8.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem8.Text = "Fechar Conta"
        '
        'PowerButton7Parcela
        '
        Me.PowerButton7Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton7Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton7Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton7Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.DisabledGradient = True
        Me.PowerButton7Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.DisabledImage = CType(resources.GetObject("PowerButton7Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton7Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton7Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton7Parcela.EnableDownProperties = False
        Me.PowerButton7Parcela.EnableMouseInProperties = False
        Me.PowerButton7Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton7Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton7Parcela.Gradient = True
        Me.PowerButton7Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton7Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton7Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton7Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton7Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton7Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7Parcela.Location = New System.Drawing.Point(8, 272)
        Me.PowerButton7Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton7Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem6})
        Me.PowerButton7Parcela.MenuSidebar = True
        Me.PowerButton7Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton7Parcela.Name = "PowerButton7Parcela"
        Me.PowerButton7Parcela.ShowDefaultBorder = False
        Me.PowerButton7Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton7Parcela.TabIndex = 88
        Me.PowerButton7Parcela.Text = "7º"
        Me.PowerButton7Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton7Parcela.Visible = False
        Me.PowerButton7Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 0
        Me.PowerButtonMenuItem6.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem6.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem6.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem6.Text = "Fechar Conta"
        '
        'PowerButton6Parcela
        '
        Me.PowerButton6Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton6Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton6Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton6Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.DisabledGradient = True
        Me.PowerButton6Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.DisabledImage = CType(resources.GetObject("PowerButton6Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton6Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton6Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton6Parcela.EnableDownProperties = False
        Me.PowerButton6Parcela.EnableMouseInProperties = False
        Me.PowerButton6Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton6Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton6Parcela.Gradient = True
        Me.PowerButton6Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton6Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton6Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton6Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton6Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton6Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6Parcela.Location = New System.Drawing.Point(8, 240)
        Me.PowerButton6Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton6Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PowerButton6Parcela.MenuSidebar = True
        Me.PowerButton6Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton6Parcela.Name = "PowerButton6Parcela"
        Me.PowerButton6Parcela.ShowDefaultBorder = False
        Me.PowerButton6Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton6Parcela.TabIndex = 89
        Me.PowerButton6Parcela.Text = "6º"
        Me.PowerButton6Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton6Parcela.Visible = False
        Me.PowerButton6Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PowerButton5Parcela
        '
        Me.PowerButton5Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton5Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton5Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton5Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton5Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.DisabledGradient = True
        Me.PowerButton5Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.DisabledImage = CType(resources.GetObject("PowerButton5Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton5Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton5Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton5Parcela.EnableDownProperties = False
        Me.PowerButton5Parcela.EnableMouseInProperties = False
        Me.PowerButton5Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton5Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton5Parcela.Gradient = True
        Me.PowerButton5Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton5Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton5Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton5Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton5Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5Parcela.Location = New System.Drawing.Point(8, 208)
        Me.PowerButton5Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton5Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButton5Parcela.MenuSidebar = True
        Me.PowerButton5Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton5Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton5Parcela.Name = "PowerButton5Parcela"
        Me.PowerButton5Parcela.ShowDefaultBorder = False
        Me.PowerButton5Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton5Parcela.TabIndex = 90
        Me.PowerButton5Parcela.Text = "5º"
        Me.PowerButton5Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton5Parcela.Visible = False
        Me.PowerButton5Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PowerButton4Parcela
        '
        Me.PowerButton4Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton4Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton4Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton4Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.DisabledGradient = True
        Me.PowerButton4Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.DisabledImage = CType(resources.GetObject("PowerButton4Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton4Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton4Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton4Parcela.EnableDownProperties = False
        Me.PowerButton4Parcela.EnableMouseInProperties = False
        Me.PowerButton4Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton4Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton4Parcela.Gradient = True
        Me.PowerButton4Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton4Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton4Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton4Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4Parcela.Location = New System.Drawing.Point(8, 176)
        Me.PowerButton4Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton4Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton4Parcela.MenuSidebar = True
        Me.PowerButton4Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton4Parcela.Name = "PowerButton4Parcela"
        Me.PowerButton4Parcela.ShowDefaultBorder = False
        Me.PowerButton4Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton4Parcela.TabIndex = 91
        Me.PowerButton4Parcela.Text = "4º"
        Me.PowerButton4Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton4Parcela.Visible = False
        Me.PowerButton4Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PowerButton3Parcela
        '
        Me.PowerButton3Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton3Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton3Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton3Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.DisabledGradient = True
        Me.PowerButton3Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.DisabledImage = CType(resources.GetObject("PowerButton3Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton3Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton3Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton3Parcela.EnableDownProperties = False
        Me.PowerButton3Parcela.EnableMouseInProperties = False
        Me.PowerButton3Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton3Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton3Parcela.Gradient = True
        Me.PowerButton3Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton3Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton3Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton3Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3Parcela.Location = New System.Drawing.Point(8, 144)
        Me.PowerButton3Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton3Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PowerButton3Parcela.MenuSidebar = True
        Me.PowerButton3Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton3Parcela.Name = "PowerButton3Parcela"
        Me.PowerButton3Parcela.ShowDefaultBorder = False
        Me.PowerButton3Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton3Parcela.TabIndex = 92
        Me.PowerButton3Parcela.Text = "3º"
        Me.PowerButton3Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton3Parcela.Visible = False
        Me.PowerButton3Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'PowerButton2Parcela
        '
        Me.PowerButton2Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton2Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton2Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton2Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.DisabledGradient = True
        Me.PowerButton2Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.DisabledImage = CType(resources.GetObject("PowerButton2Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton2Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton2Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton2Parcela.EnableDownProperties = False
        Me.PowerButton2Parcela.EnableMouseInProperties = False
        Me.PowerButton2Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton2Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton2Parcela.Gradient = True
        Me.PowerButton2Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton2Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton2Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton2Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2Parcela.Location = New System.Drawing.Point(8, 112)
        Me.PowerButton2Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton2Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton2Parcela.MenuSidebar = True
        Me.PowerButton2Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton2Parcela.Name = "PowerButton2Parcela"
        Me.PowerButton2Parcela.ShowDefaultBorder = False
        Me.PowerButton2Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton2Parcela.TabIndex = 93
        Me.PowerButton2Parcela.Text = "2º"
        Me.PowerButton2Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton2Parcela.Visible = False
        Me.PowerButton2Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PowerButton1Parcela
        '
        Me.PowerButton1Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
        Me.PowerButton1Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton1Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton1Parcela.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1Parcela.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.DisabledGradient = True
        Me.PowerButton1Parcela.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1Parcela.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.DisabledImage = CType(resources.GetObject("PowerButton1Parcela.DisabledImage"), System.Drawing.Image)
        Me.PowerButton1Parcela.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1Parcela.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1Parcela.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton1Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantOne
        Me.PowerButton1Parcela.EnableDownProperties = False
        Me.PowerButton1Parcela.EnableMouseInProperties = False
        Me.PowerButton1Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.None
        Me.PowerButton1Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton1Parcela.Gradient = True
        Me.PowerButton1Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton1Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton1Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.DarkOverlay
        Me.PowerButton1Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.LightOverlay
        Me.PowerButton1Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton1Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1Parcela.Location = New System.Drawing.Point(8, 80)
        Me.PowerButton1Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Custom
        Me.PowerButton1Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem7})
        Me.PowerButton1Parcela.MenuSidebar = True
        Me.PowerButton1Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PowerButton1Parcela.Name = "PowerButton1Parcela"
        Me.PowerButton1Parcela.ShowDefaultBorder = False
        Me.PowerButton1Parcela.Size = New System.Drawing.Size(616, 28)
        Me.PowerButton1Parcela.TabIndex = 94
        Me.PowerButton1Parcela.Text = "1º"
        Me.PowerButton1Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton1Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Standard
        '
        'PowerButtonMenuItem7
        '
        Me.PowerButtonMenuItem7.Index = 0
        Me.PowerButtonMenuItem7.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem7.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem7.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem7.Text = "Fechar Conta"
        '
        'StiGroupLineFormaPgto
        '
        Me.StiGroupLineFormaPgto.Location = New System.Drawing.Point(8, 48)
        Me.StiGroupLineFormaPgto.Name = "StiGroupLineFormaPgto"
        Me.StiGroupLineFormaPgto.Size = New System.Drawing.Size(616, 8)
        Me.StiGroupLineFormaPgto.TabIndex = 97
        '
        'StiComboBox1
        '
        Me.StiComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StiComboBox1.Enabled = False
        Me.StiComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StiComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StiComboBox1.Items.AddRange(New Object() {"ITAU/175", "ITAU/109"})
        Me.StiComboBox1.Location = New System.Drawing.Point(288, 147)
        Me.StiComboBox1.MaxLength = 2
        Me.StiComboBox1.Name = "StiComboBox1"
        Me.StiComboBox1.Size = New System.Drawing.Size(96, 21)
        Me.StiComboBox1.TabIndex = 12
        Me.StiComboBox1.Visible = False
        '
        'StiComboBox2
        '
        Me.StiComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StiComboBox2.Enabled = False
        Me.StiComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StiComboBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StiComboBox2.Location = New System.Drawing.Point(392, 83)
        Me.StiComboBox2.MaxLength = 2
        Me.StiComboBox2.Name = "StiComboBox2"
        Me.StiComboBox2.Size = New System.Drawing.Size(72, 21)
        Me.StiComboBox2.TabIndex = 3
        '
        'StiComboBox3
        '
        Me.StiComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StiComboBox3.Enabled = False
        Me.StiComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StiComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StiComboBox3.Location = New System.Drawing.Point(392, 115)
        Me.StiComboBox3.MaxLength = 2
        Me.StiComboBox3.Name = "StiComboBox3"
        Me.StiComboBox3.Size = New System.Drawing.Size(72, 21)
        Me.StiComboBox3.TabIndex = 8
        Me.StiComboBox3.Visible = False
        '
        'txtCheque12
        '
        Me.txtCheque12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque12.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque12.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque12.Location = New System.Drawing.Point(296, 435)
        Me.txtCheque12.MaxLength = 50
        Me.txtCheque12.Name = "txtCheque12"
        Me.txtCheque12.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque12.TabIndex = 68
        Me.txtCheque12.Text = "654123"
        Me.txtCheque12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque12.Visible = False
        '
        'txtCheque11
        '
        Me.txtCheque11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque11.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque11.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque11.Location = New System.Drawing.Point(296, 403)
        Me.txtCheque11.MaxLength = 50
        Me.txtCheque11.Name = "txtCheque11"
        Me.txtCheque11.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque11.TabIndex = 62
        Me.txtCheque11.Text = "654123"
        Me.txtCheque11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque11.Visible = False
        '
        'txtCheque10
        '
        Me.txtCheque10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque10.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque10.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque10.Location = New System.Drawing.Point(296, 371)
        Me.txtCheque10.MaxLength = 50
        Me.txtCheque10.Name = "txtCheque10"
        Me.txtCheque10.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque10.TabIndex = 56
        Me.txtCheque10.Text = "654123"
        Me.txtCheque10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque10.Visible = False
        '
        'txtCheque9
        '
        Me.txtCheque9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque9.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque9.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque9.Location = New System.Drawing.Point(296, 339)
        Me.txtCheque9.MaxLength = 50
        Me.txtCheque9.Name = "txtCheque9"
        Me.txtCheque9.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque9.TabIndex = 50
        Me.txtCheque9.Text = "654123"
        Me.txtCheque9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque9.Visible = False
        '
        'txtCheque8
        '
        Me.txtCheque8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque8.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque8.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque8.Location = New System.Drawing.Point(296, 307)
        Me.txtCheque8.MaxLength = 50
        Me.txtCheque8.Name = "txtCheque8"
        Me.txtCheque8.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque8.TabIndex = 44
        Me.txtCheque8.Text = "654123"
        Me.txtCheque8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque8.Visible = False
        '
        'txtCheque7
        '
        Me.txtCheque7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque7.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque7.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque7.Location = New System.Drawing.Point(296, 275)
        Me.txtCheque7.MaxLength = 50
        Me.txtCheque7.Name = "txtCheque7"
        Me.txtCheque7.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque7.TabIndex = 38
        Me.txtCheque7.Text = "654123"
        Me.txtCheque7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque7.Visible = False
        '
        'txtCheque6
        '
        Me.txtCheque6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque6.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque6.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque6.Location = New System.Drawing.Point(296, 243)
        Me.txtCheque6.MaxLength = 50
        Me.txtCheque6.Name = "txtCheque6"
        Me.txtCheque6.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque6.TabIndex = 32
        Me.txtCheque6.Text = "654123"
        Me.txtCheque6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque6.Visible = False
        '
        'txtCheque5
        '
        Me.txtCheque5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque5.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque5.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque5.Location = New System.Drawing.Point(296, 211)
        Me.txtCheque5.MaxLength = 50
        Me.txtCheque5.Name = "txtCheque5"
        Me.txtCheque5.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque5.TabIndex = 26
        Me.txtCheque5.Text = "654123"
        Me.txtCheque5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque5.Visible = False
        '
        'txtCheque4
        '
        Me.txtCheque4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque4.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque4.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque4.Location = New System.Drawing.Point(296, 179)
        Me.txtCheque4.MaxLength = 50
        Me.txtCheque4.Name = "txtCheque4"
        Me.txtCheque4.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque4.TabIndex = 20
        Me.txtCheque4.Text = "654123"
        Me.txtCheque4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque4.Visible = False
        '
        'txtCheque3
        '
        Me.txtCheque3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque3.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque3.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque3.Location = New System.Drawing.Point(296, 147)
        Me.txtCheque3.MaxLength = 50
        Me.txtCheque3.Name = "txtCheque3"
        Me.txtCheque3.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque3.TabIndex = 14
        Me.txtCheque3.Text = "654123"
        Me.txtCheque3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque3.Visible = False
        '
        'txtCheque2
        '
        Me.txtCheque2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque2.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque2.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque2.Location = New System.Drawing.Point(296, 115)
        Me.txtCheque2.MaxLength = 50
        Me.txtCheque2.Name = "txtCheque2"
        Me.txtCheque2.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque2.TabIndex = 8
        Me.txtCheque2.Text = "654123"
        Me.txtCheque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCheque2.Visible = False
        '
        'txtCheque1
        '
        Me.txtCheque1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtCheque1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodoTexto
        Me.txtCheque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque1.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque1.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtCheque1.Location = New System.Drawing.Point(296, 83)
        Me.txtCheque1.MaxLength = 50
        Me.txtCheque1.Name = "txtCheque1"
        Me.txtCheque1.Size = New System.Drawing.Size(72, 20)
        Me.txtCheque1.TabIndex = 2
        Me.txtCheque1.Text = "654123"
        Me.txtCheque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtData1
        '
        Me.txtData1.EditValue = New Date(2005, 9, 4, 0, 0, 0, 0)
        Me.txtData1.EnterMoveNextControl = True
        Me.txtData1.Location = New System.Drawing.Point(40, 83)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData1.Properties.Appearance.Options.UseForeColor = True
        Me.txtData1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData1.Size = New System.Drawing.Size(80, 20)
        Me.txtData1.TabIndex = 0
        '
        'txtData12
        '
        Me.txtData12.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData12.EnterMoveNextControl = True
        Me.txtData12.Location = New System.Drawing.Point(40, 435)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData12.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData12.Properties.Appearance.Options.UseForeColor = True
        Me.txtData12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData12.Size = New System.Drawing.Size(80, 20)
        Me.txtData12.TabIndex = 65
        Me.txtData12.Visible = False
        '
        'txtData4
        '
        Me.txtData4.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData4.EnterMoveNextControl = True
        Me.txtData4.Location = New System.Drawing.Point(40, 179)
        Me.txtData4.Name = "txtData4"
        Me.txtData4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData4.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData4.Properties.Appearance.Options.UseForeColor = True
        Me.txtData4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData4.Size = New System.Drawing.Size(80, 20)
        Me.txtData4.TabIndex = 17
        Me.txtData4.Visible = False
        '
        'txtData3
        '
        Me.txtData3.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData3.EnterMoveNextControl = True
        Me.txtData3.Location = New System.Drawing.Point(40, 147)
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData3.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData3.Properties.Appearance.Options.UseForeColor = True
        Me.txtData3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData3.Size = New System.Drawing.Size(80, 20)
        Me.txtData3.TabIndex = 11
        Me.txtData3.Visible = False
        '
        'txtData2
        '
        Me.txtData2.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData2.EnterMoveNextControl = True
        Me.txtData2.Location = New System.Drawing.Point(40, 115)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData2.Properties.Appearance.Options.UseForeColor = True
        Me.txtData2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData2.Size = New System.Drawing.Size(80, 20)
        Me.txtData2.TabIndex = 5
        Me.txtData2.Visible = False
        '
        'txtData6
        '
        Me.txtData6.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData6.EnterMoveNextControl = True
        Me.txtData6.Location = New System.Drawing.Point(40, 243)
        Me.txtData6.Name = "txtData6"
        Me.txtData6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData6.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData6.Properties.Appearance.Options.UseForeColor = True
        Me.txtData6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData6.Size = New System.Drawing.Size(80, 20)
        Me.txtData6.TabIndex = 29
        Me.txtData6.Visible = False
        '
        'txtData11
        '
        Me.txtData11.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData11.EnterMoveNextControl = True
        Me.txtData11.Location = New System.Drawing.Point(40, 403)
        Me.txtData11.Name = "txtData11"
        Me.txtData11.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData11.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData11.Properties.Appearance.Options.UseForeColor = True
        Me.txtData11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData11.Size = New System.Drawing.Size(80, 20)
        Me.txtData11.TabIndex = 59
        Me.txtData11.Visible = False
        '
        'txtData10
        '
        Me.txtData10.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData10.EnterMoveNextControl = True
        Me.txtData10.Location = New System.Drawing.Point(40, 371)
        Me.txtData10.Name = "txtData10"
        Me.txtData10.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData10.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData10.Properties.Appearance.Options.UseForeColor = True
        Me.txtData10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData10.Size = New System.Drawing.Size(80, 20)
        Me.txtData10.TabIndex = 53
        Me.txtData10.Visible = False
        '
        'txtData9
        '
        Me.txtData9.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData9.EnterMoveNextControl = True
        Me.txtData9.Location = New System.Drawing.Point(40, 339)
        Me.txtData9.Name = "txtData9"
        Me.txtData9.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData9.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData9.Properties.Appearance.Options.UseForeColor = True
        Me.txtData9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData9.Size = New System.Drawing.Size(80, 20)
        Me.txtData9.TabIndex = 47
        Me.txtData9.Visible = False
        '
        'txtData8
        '
        Me.txtData8.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData8.EnterMoveNextControl = True
        Me.txtData8.Location = New System.Drawing.Point(40, 307)
        Me.txtData8.Name = "txtData8"
        Me.txtData8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData8.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData8.Properties.Appearance.Options.UseForeColor = True
        Me.txtData8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData8.Size = New System.Drawing.Size(80, 20)
        Me.txtData8.TabIndex = 41
        Me.txtData8.Visible = False
        '
        'txtData7
        '
        Me.txtData7.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData7.EnterMoveNextControl = True
        Me.txtData7.Location = New System.Drawing.Point(40, 275)
        Me.txtData7.Name = "txtData7"
        Me.txtData7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData7.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData7.Properties.Appearance.Options.UseForeColor = True
        Me.txtData7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData7.Size = New System.Drawing.Size(80, 20)
        Me.txtData7.TabIndex = 35
        Me.txtData7.Visible = False
        '
        'txtData5
        '
        Me.txtData5.EditValue = New Date(2005, 9, 3, 0, 0, 0, 0)
        Me.txtData5.EnterMoveNextControl = True
        Me.txtData5.Location = New System.Drawing.Point(40, 211)
        Me.txtData5.Name = "txtData5"
        Me.txtData5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtData5.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtData5.Properties.Appearance.Options.UseForeColor = True
        Me.txtData5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtData5.Size = New System.Drawing.Size(80, 20)
        Me.txtData5.TabIndex = 23
        Me.txtData5.Visible = False
        '
        'FRM_Pagamento_Parcelas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(634, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtData5)
        Me.Controls.Add(Me.txtData7)
        Me.Controls.Add(Me.txtData8)
        Me.Controls.Add(Me.txtData9)
        Me.Controls.Add(Me.txtData10)
        Me.Controls.Add(Me.txtData11)
        Me.Controls.Add(Me.txtData6)
        Me.Controls.Add(Me.txtData2)
        Me.Controls.Add(Me.txtData3)
        Me.Controls.Add(Me.txtData4)
        Me.Controls.Add(Me.txtData12)
        Me.Controls.Add(Me.txtData1)
        Me.Controls.Add(Me.txtCheque12)
        Me.Controls.Add(Me.txtCheque11)
        Me.Controls.Add(Me.txtCheque10)
        Me.Controls.Add(Me.txtCheque9)
        Me.Controls.Add(Me.txtCheque8)
        Me.Controls.Add(Me.txtCheque7)
        Me.Controls.Add(Me.txtCheque6)
        Me.Controls.Add(Me.txtCheque5)
        Me.Controls.Add(Me.txtCheque4)
        Me.Controls.Add(Me.txtCheque3)
        Me.Controls.Add(Me.txtCheque2)
        Me.Controls.Add(Me.txtCheque1)
        Me.Controls.Add(Me.txtNome12)
        Me.Controls.Add(Me.txtNome11)
        Me.Controls.Add(Me.txtNome10)
        Me.Controls.Add(Me.txtNome9)
        Me.Controls.Add(Me.txtNome8)
        Me.Controls.Add(Me.txtNome7)
        Me.Controls.Add(Me.txtNome6)
        Me.Controls.Add(Me.txtNome5)
        Me.Controls.Add(Me.txtNome4)
        Me.Controls.Add(Me.txtNome3)
        Me.Controls.Add(Me.txtNome2)
        Me.Controls.Add(Me.txtNome1)
        Me.Controls.Add(Me.txtTelefone12)
        Me.Controls.Add(Me.txtTelefone11)
        Me.Controls.Add(Me.txtTelefone10)
        Me.Controls.Add(Me.txtTelefone9)
        Me.Controls.Add(Me.txtTelefone8)
        Me.Controls.Add(Me.txtTelefone7)
        Me.Controls.Add(Me.txtTelefone6)
        Me.Controls.Add(Me.txtTelefone5)
        Me.Controls.Add(Me.txtTelefone4)
        Me.Controls.Add(Me.txtTelefone3)
        Me.Controls.Add(Me.txtTelefone2)
        Me.Controls.Add(Me.txtTelefone1)
        Me.Controls.Add(Me.txtBanco12)
        Me.Controls.Add(Me.txtBanco11)
        Me.Controls.Add(Me.txtBanco10)
        Me.Controls.Add(Me.txtBanco9)
        Me.Controls.Add(Me.txtBanco8)
        Me.Controls.Add(Me.txtBanco7)
        Me.Controls.Add(Me.txtBanco6)
        Me.Controls.Add(Me.txtBanco5)
        Me.Controls.Add(Me.txtBanco4)
        Me.Controls.Add(Me.txtBanco3)
        Me.Controls.Add(Me.txtBanco2)
        Me.Controls.Add(Me.txtBanco1)
        Me.Controls.Add(Me.txtValor12)
        Me.Controls.Add(Me.txtValor11)
        Me.Controls.Add(Me.txtValor10)
        Me.Controls.Add(Me.txtValor9)
        Me.Controls.Add(Me.txtValor8)
        Me.Controls.Add(Me.txtValor7)
        Me.Controls.Add(Me.txtValor6)
        Me.Controls.Add(Me.txtValor5)
        Me.Controls.Add(Me.txtValor4)
        Me.Controls.Add(Me.txtValor3)
        Me.Controls.Add(Me.txtValor2)
        Me.Controls.Add(Me.txtValor1)
        Me.Controls.Add(Me.PowerButton12Parcela)
        Me.Controls.Add(Me.PowerButton11Parcela)
        Me.Controls.Add(Me.PowerButton10Parcela)
        Me.Controls.Add(Me.PowerButton9Parcela)
        Me.Controls.Add(Me.PowerButton8Parcela)
        Me.Controls.Add(Me.PowerButton7Parcela)
        Me.Controls.Add(Me.PowerButton6Parcela)
        Me.Controls.Add(Me.PowerButton5Parcela)
        Me.Controls.Add(Me.PowerButton4Parcela)
        Me.Controls.Add(Me.PowerButton3Parcela)
        Me.Controls.Add(Me.PowerButton2Parcela)
        Me.Controls.Add(Me.PowerButton1Parcela)
        Me.Controls.Add(Me.PowerButtonGaveta)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.StiGroupLineFormaPgto)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.lblTelefone)
        Me.Controls.Add(Me.lblNumeroChequeBoleto)
        Me.Controls.Add(Me.lblCarteira)
        Me.Controls.Add(Me.lblValor)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.StiComboBox1)
        Me.Controls.Add(Me.StiComboBox2)
        Me.Controls.Add(Me.StiComboBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Parcelas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = ":: Detalhes do(s) Cheque(s) ::"
        CType(Me.txtData1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtData5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
