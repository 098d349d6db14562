Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Divide_Assinada))
        Me.PowerButtonGaveta = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFinaliza = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuProcura = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblPermitido = New System.Windows.Forms.Label
        Me.lblLimite = New System.Windows.Forms.Label
        Me.lblSaldo = New System.Windows.Forms.Label
        Me.lblCliente = New System.Windows.Forms.Label
        Me.lblBusca = New System.Windows.Forms.Label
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
        Me.txtPermitido12 = New Controles.TextoNumerico
        Me.txtPermitido11 = New Controles.TextoNumerico
        Me.txtPermitido10 = New Controles.TextoNumerico
        Me.txtPermitido9 = New Controles.TextoNumerico
        Me.txtPermitido8 = New Controles.TextoNumerico
        Me.txtPermitido7 = New Controles.TextoNumerico
        Me.txtPermitido6 = New Controles.TextoNumerico
        Me.txtPermitido5 = New Controles.TextoNumerico
        Me.txtPermitido4 = New Controles.TextoNumerico
        Me.txtPermitido3 = New Controles.TextoNumerico
        Me.txtPermitido2 = New Controles.TextoNumerico
        Me.txtPermitido1 = New Controles.TextoNumerico
        Me.txtLimite12 = New Controles.TextoNumerico
        Me.txtLimite11 = New Controles.TextoNumerico
        Me.txtLimite10 = New Controles.TextoNumerico
        Me.txtLimite9 = New Controles.TextoNumerico
        Me.txtLimite8 = New Controles.TextoNumerico
        Me.txtLimite7 = New Controles.TextoNumerico
        Me.txtLimite6 = New Controles.TextoNumerico
        Me.txtLimite5 = New Controles.TextoNumerico
        Me.txtLimite4 = New Controles.TextoNumerico
        Me.txtLimite3 = New Controles.TextoNumerico
        Me.txtLimite2 = New Controles.TextoNumerico
        Me.txtLimite1 = New Controles.TextoNumerico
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
        Me.txtSaldo12 = New Controles.TextoNumerico
        Me.txtSaldo11 = New Controles.TextoNumerico
        Me.txtSaldo10 = New Controles.TextoNumerico
        Me.txtSaldo9 = New Controles.TextoNumerico
        Me.txtSaldo8 = New Controles.TextoNumerico
        Me.txtSaldo7 = New Controles.TextoNumerico
        Me.txtSaldo6 = New Controles.TextoNumerico
        Me.txtSaldo5 = New Controles.TextoNumerico
        Me.txtSaldo4 = New Controles.TextoNumerico
        Me.txtSaldo3 = New Controles.TextoNumerico
        Me.txtSaldo2 = New Controles.TextoNumerico
        Me.txtSaldo1 = New Controles.TextoNumerico
        Me.lblBuscarPor = New System.Windows.Forms.Label
        Me.cbPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtTotalDigitado = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotalDigitado = New System.Windows.Forms.Label
        Me.lblValorAssinada = New System.Windows.Forms.Label
        Me.txtValorAssinada = New Pelvatra.PowerTouch.PowerButton
        Me.txtBusca12 = New Controles.TextoNumerico
        Me.txtBusca11 = New Controles.TextoNumerico
        Me.txtBusca10 = New Controles.TextoNumerico
        Me.txtBusca9 = New Controles.TextoNumerico
        Me.txtBusca8 = New Controles.TextoNumerico
        Me.txtBusca7 = New Controles.TextoNumerico
        Me.txtBusca6 = New Controles.TextoNumerico
        Me.txtBusca5 = New Controles.TextoNumerico
        Me.txtBusca4 = New Controles.TextoNumerico
        Me.txtBusca3 = New Controles.TextoNumerico
        Me.txtBusca2 = New Controles.TextoNumerico
        Me.txtBusca1 = New Controles.TextoNumerico
        Me.chkBloqueado1 = New System.Windows.Forms.CheckBox
        Me.txtTelefone1 = New System.Windows.Forms.Label
        Me.txtCodigo1 = New System.Windows.Forms.Label
        Me.PanelInfos = New System.Windows.Forms.Panel
        Me.txtCodigo12 = New System.Windows.Forms.Label
        Me.txtTelefone12 = New System.Windows.Forms.Label
        Me.chkBloqueado12 = New System.Windows.Forms.CheckBox
        Me.txtCodigo11 = New System.Windows.Forms.Label
        Me.txtTelefone11 = New System.Windows.Forms.Label
        Me.chkBloqueado11 = New System.Windows.Forms.CheckBox
        Me.txtCodigo10 = New System.Windows.Forms.Label
        Me.txtTelefone10 = New System.Windows.Forms.Label
        Me.chkBloqueado10 = New System.Windows.Forms.CheckBox
        Me.txtCodigo9 = New System.Windows.Forms.Label
        Me.txtTelefone9 = New System.Windows.Forms.Label
        Me.chkBloqueado9 = New System.Windows.Forms.CheckBox
        Me.txtCodigo8 = New System.Windows.Forms.Label
        Me.txtTelefone8 = New System.Windows.Forms.Label
        Me.chkBloqueado8 = New System.Windows.Forms.CheckBox
        Me.txtCodigo7 = New System.Windows.Forms.Label
        Me.txtTelefone7 = New System.Windows.Forms.Label
        Me.chkBloqueado7 = New System.Windows.Forms.CheckBox
        Me.txtCodigo6 = New System.Windows.Forms.Label
        Me.txtTelefone6 = New System.Windows.Forms.Label
        Me.chkBloqueado6 = New System.Windows.Forms.CheckBox
        Me.txtCodigo5 = New System.Windows.Forms.Label
        Me.txtTelefone5 = New System.Windows.Forms.Label
        Me.chkBloqueado5 = New System.Windows.Forms.CheckBox
        Me.txtCodigo4 = New System.Windows.Forms.Label
        Me.txtTelefone4 = New System.Windows.Forms.Label
        Me.chkBloqueado4 = New System.Windows.Forms.CheckBox
        Me.txtCodigo3 = New System.Windows.Forms.Label
        Me.txtTelefone3 = New System.Windows.Forms.Label
        Me.chkBloqueado3 = New System.Windows.Forms.CheckBox
        Me.txtCodigo2 = New System.Windows.Forms.Label
        Me.txtTelefone2 = New System.Windows.Forms.Label
        Me.chkBloqueado2 = New System.Windows.Forms.CheckBox
        Me.txtLoja12 = New System.Windows.Forms.Label
        Me.txtLoja11 = New System.Windows.Forms.Label
        Me.txtLoja10 = New System.Windows.Forms.Label
        Me.txtLoja9 = New System.Windows.Forms.Label
        Me.txtLoja8 = New System.Windows.Forms.Label
        Me.txtLoja7 = New System.Windows.Forms.Label
        Me.txtLoja6 = New System.Windows.Forms.Label
        Me.txtLoja5 = New System.Windows.Forms.Label
        Me.txtLoja4 = New System.Windows.Forms.Label
        Me.txtLoja3 = New System.Windows.Forms.Label
        Me.txtLoja2 = New System.Windows.Forms.Label
        Me.txtLoja1 = New System.Windows.Forms.Label
        Me.lblLoja = New System.Windows.Forms.Label
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.Panel1.SuspendLayout()
        Me.PanelInfos.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButtonGaveta
        '
        Me.PowerButtonGaveta.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleWindowsXP
        Me.PowerButtonGaveta.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonGaveta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonGaveta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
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
        Me.PowerButtonGaveta.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantVSmall
        Me.PowerButtonGaveta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleDefault
        Me.PowerButtonGaveta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonGaveta.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonGaveta.Gradient = True
        Me.PowerButtonGaveta.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonGaveta.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonGaveta.Image = CType(resources.GetObject("PowerButtonGaveta.Image"), System.Drawing.Image)
        Me.PowerButtonGaveta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonGaveta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectIn
        Me.PowerButtonGaveta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOut
        Me.PowerButtonGaveta.ImageMargins = "3;4;5;5"
        Me.PowerButtonGaveta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonGaveta.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonGaveta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleDown
        Me.PowerButtonGaveta.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonGaveta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFinaliza, Me.PbMenuProcura})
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
        Me.PowerButtonGaveta.TabStop = False
        Me.PowerButtonGaveta.Text = "&Continua"
        Me.PowerButtonGaveta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonGaveta.TextMargins = "0;0;14;0"
        Me.PowerButtonGaveta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PbMenuFinaliza
        '
        Me.PbMenuFinaliza.Index = 0
        Me.PbMenuFinaliza.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuFinaliza.Text = "Finaliza"
        '
        'PbMenuProcura
        '
        Me.PbMenuProcura.Index = 1
        Me.PbMenuProcura.Text = "&Procura (F7 - no Campo de Busca)"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleWindowsXP
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantVSmall
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleDefault
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectIn
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOut
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(96, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 105
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleWindowsXP
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantVSmall
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleDefault
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectIn
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOut
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(160, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleDown
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(602, 32)
        Me.PowerButton7.TabIndex = 106
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNormalColor
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(656, 56)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 101
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPermitido
        '
        Me.lblPermitido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPermitido.ForeColor = System.Drawing.Color.Navy
        Me.lblPermitido.Location = New System.Drawing.Point(576, 56)
        Me.lblPermitido.Name = "lblPermitido"
        Me.lblPermitido.Size = New System.Drawing.Size(64, 16)
        Me.lblPermitido.TabIndex = 100
        Me.lblPermitido.Text = "Permitido"
        Me.lblPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimite
        '
        Me.lblLimite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLimite.ForeColor = System.Drawing.Color.Navy
        Me.lblLimite.Location = New System.Drawing.Point(408, 56)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(72, 16)
        Me.lblLimite.TabIndex = 97
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSaldo
        '
        Me.lblSaldo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSaldo.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldo.Location = New System.Drawing.Point(496, 56)
        Me.lblSaldo.Name = "lblSaldo"
        Me.lblSaldo.Size = New System.Drawing.Size(80, 16)
        Me.lblSaldo.TabIndex = 98
        Me.lblSaldo.Text = "Saldo"
        Me.lblSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblCliente.Location = New System.Drawing.Point(128, 56)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(56, 16)
        Me.lblCliente.TabIndex = 96
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBusca
        '
        Me.lblBusca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblBusca.Location = New System.Drawing.Point(40, 56)
        Me.lblBusca.Name = "lblBusca"
        Me.lblBusca.Size = New System.Drawing.Size(72, 16)
        Me.lblBusca.TabIndex = 95
        Me.lblBusca.Text = "Busca"
        Me.lblBusca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome12
        '
        Me.txtNome12.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome12.BackColor = System.Drawing.Color.White
        Me.txtNome12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome12.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome12.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome12.ForeColor = System.Drawing.Color.Navy
        Me.txtNome12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome12.Location = New System.Drawing.Point(128, 434)
        Me.txtNome12.MaxLength = 100
        Me.txtNome12.Name = "txtNome12"
        Me.txtNome12.ReadOnly = True
        Me.txtNome12.Size = New System.Drawing.Size(272, 20)
        Me.txtNome12.TabIndex = 68
        Me.txtNome12.TabStop = False
        Me.txtNome12.Text = "JOAO PEREIRA LIMA"
        Me.txtNome12.Visible = False
        '
        'txtNome11
        '
        Me.txtNome11.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome11.BackColor = System.Drawing.Color.White
        Me.txtNome11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome11.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome11.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome11.ForeColor = System.Drawing.Color.Navy
        Me.txtNome11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome11.Location = New System.Drawing.Point(128, 402)
        Me.txtNome11.MaxLength = 100
        Me.txtNome11.Name = "txtNome11"
        Me.txtNome11.ReadOnly = True
        Me.txtNome11.Size = New System.Drawing.Size(272, 20)
        Me.txtNome11.TabIndex = 62
        Me.txtNome11.TabStop = False
        Me.txtNome11.Text = "JOAO PEREIRA LIMA"
        Me.txtNome11.Visible = False
        '
        'txtNome10
        '
        Me.txtNome10.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome10.BackColor = System.Drawing.Color.White
        Me.txtNome10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome10.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome10.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome10.ForeColor = System.Drawing.Color.Navy
        Me.txtNome10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome10.Location = New System.Drawing.Point(128, 370)
        Me.txtNome10.MaxLength = 100
        Me.txtNome10.Name = "txtNome10"
        Me.txtNome10.ReadOnly = True
        Me.txtNome10.Size = New System.Drawing.Size(272, 20)
        Me.txtNome10.TabIndex = 56
        Me.txtNome10.TabStop = False
        Me.txtNome10.Text = "JOAO PEREIRA LIMA"
        Me.txtNome10.Visible = False
        '
        'txtNome9
        '
        Me.txtNome9.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome9.BackColor = System.Drawing.Color.White
        Me.txtNome9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome9.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome9.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome9.ForeColor = System.Drawing.Color.Navy
        Me.txtNome9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome9.Location = New System.Drawing.Point(128, 338)
        Me.txtNome9.MaxLength = 100
        Me.txtNome9.Name = "txtNome9"
        Me.txtNome9.ReadOnly = True
        Me.txtNome9.Size = New System.Drawing.Size(272, 20)
        Me.txtNome9.TabIndex = 50
        Me.txtNome9.TabStop = False
        Me.txtNome9.Text = "JOAO PEREIRA LIMA"
        Me.txtNome9.Visible = False
        '
        'txtNome8
        '
        Me.txtNome8.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome8.BackColor = System.Drawing.Color.White
        Me.txtNome8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome8.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome8.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome8.ForeColor = System.Drawing.Color.Navy
        Me.txtNome8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome8.Location = New System.Drawing.Point(128, 306)
        Me.txtNome8.MaxLength = 100
        Me.txtNome8.Name = "txtNome8"
        Me.txtNome8.ReadOnly = True
        Me.txtNome8.Size = New System.Drawing.Size(272, 20)
        Me.txtNome8.TabIndex = 44
        Me.txtNome8.TabStop = False
        Me.txtNome8.Text = "JOAO PEREIRA LIMA"
        Me.txtNome8.Visible = False
        '
        'txtNome7
        '
        Me.txtNome7.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome7.BackColor = System.Drawing.Color.White
        Me.txtNome7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome7.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome7.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome7.ForeColor = System.Drawing.Color.Navy
        Me.txtNome7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome7.Location = New System.Drawing.Point(128, 274)
        Me.txtNome7.MaxLength = 100
        Me.txtNome7.Name = "txtNome7"
        Me.txtNome7.ReadOnly = True
        Me.txtNome7.Size = New System.Drawing.Size(272, 20)
        Me.txtNome7.TabIndex = 38
        Me.txtNome7.TabStop = False
        Me.txtNome7.Text = "JOAO PEREIRA LIMA"
        Me.txtNome7.Visible = False
        '
        'txtNome6
        '
        Me.txtNome6.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome6.BackColor = System.Drawing.Color.White
        Me.txtNome6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome6.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome6.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome6.ForeColor = System.Drawing.Color.Navy
        Me.txtNome6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome6.Location = New System.Drawing.Point(128, 242)
        Me.txtNome6.MaxLength = 100
        Me.txtNome6.Name = "txtNome6"
        Me.txtNome6.ReadOnly = True
        Me.txtNome6.Size = New System.Drawing.Size(272, 20)
        Me.txtNome6.TabIndex = 32
        Me.txtNome6.TabStop = False
        Me.txtNome6.Text = "JOAO PEREIRA LIMA"
        Me.txtNome6.Visible = False
        '
        'txtNome5
        '
        Me.txtNome5.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome5.BackColor = System.Drawing.Color.White
        Me.txtNome5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome5.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome5.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome5.ForeColor = System.Drawing.Color.Navy
        Me.txtNome5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome5.Location = New System.Drawing.Point(128, 210)
        Me.txtNome5.MaxLength = 100
        Me.txtNome5.Name = "txtNome5"
        Me.txtNome5.ReadOnly = True
        Me.txtNome5.Size = New System.Drawing.Size(272, 20)
        Me.txtNome5.TabIndex = 26
        Me.txtNome5.TabStop = False
        Me.txtNome5.Text = "JOAO PEREIRA LIMA"
        Me.txtNome5.Visible = False
        '
        'txtNome4
        '
        Me.txtNome4.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome4.BackColor = System.Drawing.Color.White
        Me.txtNome4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome4.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome4.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome4.ForeColor = System.Drawing.Color.Navy
        Me.txtNome4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome4.Location = New System.Drawing.Point(128, 178)
        Me.txtNome4.MaxLength = 100
        Me.txtNome4.Name = "txtNome4"
        Me.txtNome4.ReadOnly = True
        Me.txtNome4.Size = New System.Drawing.Size(272, 20)
        Me.txtNome4.TabIndex = 20
        Me.txtNome4.TabStop = False
        Me.txtNome4.Text = "JOAO PEREIRA LIMA"
        Me.txtNome4.Visible = False
        '
        'txtNome3
        '
        Me.txtNome3.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome3.BackColor = System.Drawing.Color.White
        Me.txtNome3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome3.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome3.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome3.ForeColor = System.Drawing.Color.Navy
        Me.txtNome3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome3.Location = New System.Drawing.Point(128, 146)
        Me.txtNome3.MaxLength = 100
        Me.txtNome3.Name = "txtNome3"
        Me.txtNome3.ReadOnly = True
        Me.txtNome3.Size = New System.Drawing.Size(272, 20)
        Me.txtNome3.TabIndex = 14
        Me.txtNome3.TabStop = False
        Me.txtNome3.Text = "JOAO PEREIRA LIMA"
        Me.txtNome3.Visible = False
        '
        'txtNome2
        '
        Me.txtNome2.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome2.BackColor = System.Drawing.Color.White
        Me.txtNome2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome2.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome2.ForeColor = System.Drawing.Color.Navy
        Me.txtNome2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome2.Location = New System.Drawing.Point(128, 114)
        Me.txtNome2.MaxLength = 100
        Me.txtNome2.Name = "txtNome2"
        Me.txtNome2.ReadOnly = True
        Me.txtNome2.Size = New System.Drawing.Size(272, 20)
        Me.txtNome2.TabIndex = 8
        Me.txtNome2.TabStop = False
        Me.txtNome2.Text = "JOAO PEREIRA LIMA"
        Me.txtNome2.Visible = False
        '
        'txtNome1
        '
        Me.txtNome1.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome1.BackColor = System.Drawing.Color.White
        Me.txtNome1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome1.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome1.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome1.ForeColor = System.Drawing.Color.Navy
        Me.txtNome1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNome1.Location = New System.Drawing.Point(128, 82)
        Me.txtNome1.MaxLength = 100
        Me.txtNome1.Name = "txtNome1"
        Me.txtNome1.ReadOnly = True
        Me.txtNome1.Size = New System.Drawing.Size(272, 20)
        Me.txtNome1.TabIndex = 2
        Me.txtNome1.TabStop = False
        Me.txtNome1.Text = "JOAO PEREIRA LIMA"
        '
        'txtPermitido12
        '
        Me.txtPermitido12.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido12.BackColor = System.Drawing.Color.White
        Me.txtPermitido12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido12.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido12.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido12.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido12.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido12.Location = New System.Drawing.Point(576, 434)
        Me.txtPermitido12.MaxLength = 50
        Me.txtPermitido12.Name = "txtPermitido12"
        Me.txtPermitido12.ReadOnly = True
        Me.txtPermitido12.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido12.TabIndex = 71
        Me.txtPermitido12.TabStop = False
        Me.txtPermitido12.Text = "Sem Limite"
        Me.txtPermitido12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido12.Visible = False
        '
        'txtPermitido11
        '
        Me.txtPermitido11.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido11.BackColor = System.Drawing.Color.White
        Me.txtPermitido11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido11.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido11.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido11.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido11.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido11.Location = New System.Drawing.Point(576, 402)
        Me.txtPermitido11.MaxLength = 50
        Me.txtPermitido11.Name = "txtPermitido11"
        Me.txtPermitido11.ReadOnly = True
        Me.txtPermitido11.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido11.TabIndex = 65
        Me.txtPermitido11.TabStop = False
        Me.txtPermitido11.Text = "Sem Limite"
        Me.txtPermitido11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido11.Visible = False
        '
        'txtPermitido10
        '
        Me.txtPermitido10.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido10.BackColor = System.Drawing.Color.White
        Me.txtPermitido10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido10.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido10.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido10.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido10.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido10.Location = New System.Drawing.Point(576, 370)
        Me.txtPermitido10.MaxLength = 50
        Me.txtPermitido10.Name = "txtPermitido10"
        Me.txtPermitido10.ReadOnly = True
        Me.txtPermitido10.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido10.TabIndex = 59
        Me.txtPermitido10.TabStop = False
        Me.txtPermitido10.Text = "Sem Limite"
        Me.txtPermitido10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido10.Visible = False
        '
        'txtPermitido9
        '
        Me.txtPermitido9.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido9.BackColor = System.Drawing.Color.White
        Me.txtPermitido9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido9.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido9.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido9.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido9.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido9.Location = New System.Drawing.Point(576, 338)
        Me.txtPermitido9.MaxLength = 50
        Me.txtPermitido9.Name = "txtPermitido9"
        Me.txtPermitido9.ReadOnly = True
        Me.txtPermitido9.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido9.TabIndex = 53
        Me.txtPermitido9.TabStop = False
        Me.txtPermitido9.Text = "Sem Limite"
        Me.txtPermitido9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido9.Visible = False
        '
        'txtPermitido8
        '
        Me.txtPermitido8.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido8.BackColor = System.Drawing.Color.White
        Me.txtPermitido8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido8.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido8.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido8.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido8.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido8.Location = New System.Drawing.Point(576, 306)
        Me.txtPermitido8.MaxLength = 50
        Me.txtPermitido8.Name = "txtPermitido8"
        Me.txtPermitido8.ReadOnly = True
        Me.txtPermitido8.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido8.TabIndex = 47
        Me.txtPermitido8.TabStop = False
        Me.txtPermitido8.Text = "Sem Limite"
        Me.txtPermitido8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido8.Visible = False
        '
        'txtPermitido7
        '
        Me.txtPermitido7.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido7.BackColor = System.Drawing.Color.White
        Me.txtPermitido7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido7.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido7.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido7.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido7.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido7.Location = New System.Drawing.Point(576, 274)
        Me.txtPermitido7.MaxLength = 50
        Me.txtPermitido7.Name = "txtPermitido7"
        Me.txtPermitido7.ReadOnly = True
        Me.txtPermitido7.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido7.TabIndex = 41
        Me.txtPermitido7.TabStop = False
        Me.txtPermitido7.Text = "Sem Limite"
        Me.txtPermitido7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido7.Visible = False
        '
        'txtPermitido6
        '
        Me.txtPermitido6.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido6.BackColor = System.Drawing.Color.White
        Me.txtPermitido6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPermitido6.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPermitido6.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtPermitido6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido6.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido6.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtPermitido6.Location = New System.Drawing.Point(576, 242)
        Me.txtPermitido6.MaxLength = 50
        Me.txtPermitido6.Name = "txtPermitido6"
        Me.txtPermitido6.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
