Partial Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    'ATENÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Pagamento_Varios_Cartoes_Tickets))
        Me.PowerButtonGaveta = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem10 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton()
        Me.lblTipoTela = New System.Windows.Forms.Label()
        Me.lblValor = New System.Windows.Forms.Label()
        Me.txtValor12 = New Controles.TextoNumerico()
        Me.txtValor11 = New Controles.TextoNumerico()
        Me.txtValor10 = New Controles.TextoNumerico()
        Me.txtValor9 = New Controles.TextoNumerico()
        Me.txtValor8 = New Controles.TextoNumerico()
        Me.txtValor7 = New Controles.TextoNumerico()
        Me.txtValor6 = New Controles.TextoNumerico()
        Me.txtValor5 = New Controles.TextoNumerico()
        Me.txtValor4 = New Controles.TextoNumerico()
        Me.txtValor3 = New Controles.TextoNumerico()
        Me.txtValor2 = New Controles.TextoNumerico()
        Me.txtValor1 = New Controles.TextoNumerico()
        Me.PowerButton11Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton10Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton9Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem9 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton8Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem8 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton7Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton6Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton5Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton4Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton3Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton2Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton1Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem7 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.StiGroupLineFormaPgto = New Stimulsoft.Controls.StiGroupLine()
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton12Parcela = New Pelvatra.PowerTouch.PowerButton()
        Me.txtTotal = New Pelvatra.PowerTouch.PowerButton()
        Me.txtSomaTotal = New Pelvatra.PowerTouch.PowerButton()
        Me.lblSomaTotal = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.cbCartaoTicket1 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket2 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket3 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket4 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket5 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket6 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket7 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket8 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket9 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket10 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket11 = New Stimulsoft.Controls.StiComboBox()
        Me.cbCartaoTicket12 = New Stimulsoft.Controls.StiComboBox()
        Me.SuspendLayout()
        '
        'PowerButtonGaveta
        '
        Me.PowerButtonGaveta.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButtonGaveta.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonGaveta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonGaveta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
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
        Me.PowerButtonGaveta.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButtonGaveta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonGaveta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonGaveta.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonGaveta.Gradient = True
        Me.PowerButtonGaveta.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonGaveta.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonGaveta.Image = CType(resources.GetObject("PowerButtonGaveta.Image"), System.Drawing.Image)
        Me.PowerButtonGaveta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonGaveta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButtonGaveta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButtonGaveta.ImageMargins = "3;4;5;5"
        Me.PowerButtonGaveta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonGaveta.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonGaveta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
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
        Me.PowerButtonGaveta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(96, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 105
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(160, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(454, 32)
        Me.PowerButton7.TabIndex = 106
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
        '
        'lblTipoTela
        '
        Me.lblTipoTela.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTipoTela.ForeColor = System.Drawing.Color.Navy
        Me.lblTipoTela.Location = New System.Drawing.Point(8, 61)
        Me.lblTipoTela.Name = "lblTipoTela"
        Me.lblTipoTela.Size = New System.Drawing.Size(80, 16)
        Me.lblTipoTela.TabIndex = 98
        Me.lblTipoTela.Text = "Nome Cartão"
        Me.lblTipoTela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(184, 61)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 96
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValor12
        '
        Me.txtValor12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor12.Location = New System.Drawing.Point(184, 435)
        Me.txtValor12.MaxLength = 8
        Me.txtValor12.Name = "txtValor12"
        Me.txtValor12.Size = New System.Drawing.Size(70, 20)
        Me.txtValor12.TabIndex = 23
        Me.txtValor12.Text = "100,00"
        Me.txtValor12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor12.Visible = False
        '
        'txtValor11
        '
        Me.txtValor11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor11.Location = New System.Drawing.Point(184, 403)
        Me.txtValor11.MaxLength = 8
        Me.txtValor11.Name = "txtValor11"
        Me.txtValor11.Size = New System.Drawing.Size(70, 20)
        Me.txtValor11.TabIndex = 21
        Me.txtValor11.Text = "100,00"
        Me.txtValor11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor11.Visible = False
        '
        'txtValor10
        '
        Me.txtValor10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor10.Location = New System.Drawing.Point(184, 371)
        Me.txtValor10.MaxLength = 8
        Me.txtValor10.Name = "txtValor10"
        Me.txtValor10.Size = New System.Drawing.Size(70, 20)
        Me.txtValor10.TabIndex = 19
        Me.txtValor10.Text = "100,00"
        Me.txtValor10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor10.Visible = False
        '
        'txtValor9
        '
        Me.txtValor9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor9.Location = New System.Drawing.Point(184, 339)
        Me.txtValor9.MaxLength = 8
        Me.txtValor9.Name = "txtValor9"
        Me.txtValor9.Size = New System.Drawing.Size(70, 20)
        Me.txtValor9.TabIndex = 17
        Me.txtValor9.Text = "100,00"
        Me.txtValor9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor9.Visible = False
        '
        'txtValor8
        '
        Me.txtValor8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor8.Location = New System.Drawing.Point(184, 307)
        Me.txtValor8.MaxLength = 8
        Me.txtValor8.Name = "txtValor8"
        Me.txtValor8.Size = New System.Drawing.Size(70, 20)
        Me.txtValor8.TabIndex = 15
        Me.txtValor8.Text = "100,00"
        Me.txtValor8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor8.Visible = False
        '
        'txtValor7
        '
        Me.txtValor7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor7.Location = New System.Drawing.Point(184, 275)
        Me.txtValor7.MaxLength = 8
        Me.txtValor7.Name = "txtValor7"
        Me.txtValor7.Size = New System.Drawing.Size(70, 20)
        Me.txtValor7.TabIndex = 13
        Me.txtValor7.Text = "100,00"
        Me.txtValor7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor7.Visible = False
        '
        'txtValor6
        '
        Me.txtValor6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor6.Location = New System.Drawing.Point(184, 243)
        Me.txtValor6.MaxLength = 8
        Me.txtValor6.Name = "txtValor6"
        Me.txtValor6.Size = New System.Drawing.Size(70, 20)
        Me.txtValor6.TabIndex = 11
        Me.txtValor6.Text = "100,00"
        Me.txtValor6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor6.Visible = False
        '
        'txtValor5
        '
        Me.txtValor5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor5.Location = New System.Drawing.Point(184, 211)
        Me.txtValor5.MaxLength = 8
        Me.txtValor5.Name = "txtValor5"
        Me.txtValor5.Size = New System.Drawing.Size(70, 20)
        Me.txtValor5.TabIndex = 9
        Me.txtValor5.Text = "100,00"
        Me.txtValor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor5.Visible = False
        '
        'txtValor4
        '
        Me.txtValor4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor4.Location = New System.Drawing.Point(184, 179)
        Me.txtValor4.MaxLength = 8
        Me.txtValor4.Name = "txtValor4"
        Me.txtValor4.Size = New System.Drawing.Size(70, 20)
        Me.txtValor4.TabIndex = 7
        Me.txtValor4.Text = "100,00"
        Me.txtValor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor4.Visible = False
        '
        'txtValor3
        '
        Me.txtValor3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor3.Location = New System.Drawing.Point(184, 147)
        Me.txtValor3.MaxLength = 8
        Me.txtValor3.Name = "txtValor3"
        Me.txtValor3.Size = New System.Drawing.Size(70, 20)
        Me.txtValor3.TabIndex = 5
        Me.txtValor3.Text = "100,00"
        Me.txtValor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor3.Visible = False
        '
        'txtValor2
        '
        Me.txtValor2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor2.Location = New System.Drawing.Point(184, 115)
        Me.txtValor2.MaxLength = 8
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(70, 20)
        Me.txtValor2.TabIndex = 3
        Me.txtValor2.Text = "100,00"
        Me.txtValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor2.Visible = False
        '
        'txtValor1
        '
        Me.txtValor1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.TodoConteudo
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro2Decimais
        Me.txtValor1.Location = New System.Drawing.Point(184, 83)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(70, 20)
        Me.txtValor1.TabIndex = 1
        Me.txtValor1.Text = "100,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PowerButton11Parcela
        '
        Me.PowerButton11Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton11Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton11Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton11Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton11Parcela.EnableDownProperties = False
        Me.PowerButton11Parcela.EnableMouseInProperties = False
        Me.PowerButton11Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton11Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton11Parcela.Gradient = True
        Me.PowerButton11Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton11Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton11Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton11Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton11Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton11Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton11Parcela.Location = New System.Drawing.Point(8, 400)
        Me.PowerButton11Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton11Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton11Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem12})
        Me.PowerButton11Parcela.MenuSidebar = True
        Me.PowerButton11Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton11Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton11Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton11Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton11Parcela.Name = "PowerButton11Parcela"
        Me.PowerButton11Parcela.ShowDefaultBorder = False
        Me.PowerButton11Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton11Parcela.TabIndex = 84
        Me.PowerButton11Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton11Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton11Parcela.Visible = False
        Me.PowerButton11Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton10Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton10Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton10Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton10Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton10Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton10Parcela.EnableDownProperties = False
        Me.PowerButton10Parcela.EnableMouseInProperties = False
        Me.PowerButton10Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton10Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton10Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton10Parcela.Gradient = True
        Me.PowerButton10Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton10Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton10Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton10Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton10Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton10Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton10Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton10Parcela.Location = New System.Drawing.Point(8, 368)
        Me.PowerButton10Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton10Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton10Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11})
        Me.PowerButton10Parcela.MenuSidebar = True
        Me.PowerButton10Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton10Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton10Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton10Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton10Parcela.Name = "PowerButton10Parcela"
        Me.PowerButton10Parcela.ShowDefaultBorder = False
        Me.PowerButton10Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton10Parcela.TabIndex = 85
        Me.PowerButton10Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton10Parcela.Visible = False
        Me.PowerButton10Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton9Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton9Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton9Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton9Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton9Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton9Parcela.EnableDownProperties = False
        Me.PowerButton9Parcela.EnableMouseInProperties = False
        Me.PowerButton9Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton9Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton9Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton9Parcela.Gradient = True
        Me.PowerButton9Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton9Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton9Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton9Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton9Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton9Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton9Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton9Parcela.Location = New System.Drawing.Point(8, 336)
        Me.PowerButton9Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton9Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton9Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem9})
        Me.PowerButton9Parcela.MenuSidebar = True
        Me.PowerButton9Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton9Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton9Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton9Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton9Parcela.Name = "PowerButton9Parcela"
        Me.PowerButton9Parcela.ShowDefaultBorder = False
        Me.PowerButton9Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton9Parcela.TabIndex = 86
        Me.PowerButton9Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton9Parcela.Visible = False
        Me.PowerButton9Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton8Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton8Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton8Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton8Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton8Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton8Parcela.EnableDownProperties = False
        Me.PowerButton8Parcela.EnableMouseInProperties = False
        Me.PowerButton8Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton8Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton8Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton8Parcela.Gradient = True
        Me.PowerButton8Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton8Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton8Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton8Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton8Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton8Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton8Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton8Parcela.Location = New System.Drawing.Point(8, 304)
        Me.PowerButton8Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton8Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton8Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8})
        Me.PowerButton8Parcela.MenuSidebar = True
        Me.PowerButton8Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton8Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton8Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton8Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton8Parcela.Name = "PowerButton8Parcela"
        Me.PowerButton8Parcela.ShowDefaultBorder = False
        Me.PowerButton8Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton8Parcela.TabIndex = 87
        Me.PowerButton8Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton8Parcela.Visible = False
        Me.PowerButton8Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton7Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton7Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton7Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton7Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton7Parcela.EnableDownProperties = False
        Me.PowerButton7Parcela.EnableMouseInProperties = False
        Me.PowerButton7Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton7Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton7Parcela.Gradient = True
        Me.PowerButton7Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton7Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton7Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton7Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton7Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton7Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7Parcela.Location = New System.Drawing.Point(8, 272)
        Me.PowerButton7Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton7Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem6})
        Me.PowerButton7Parcela.MenuSidebar = True
        Me.PowerButton7Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton7Parcela.Name = "PowerButton7Parcela"
        Me.PowerButton7Parcela.ShowDefaultBorder = False
        Me.PowerButton7Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton7Parcela.TabIndex = 88
        Me.PowerButton7Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton7Parcela.Visible = False
        Me.PowerButton7Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton6Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton6Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton6Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton6Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton6Parcela.EnableDownProperties = False
        Me.PowerButton6Parcela.EnableMouseInProperties = False
        Me.PowerButton6Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton6Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton6Parcela.Gradient = True
        Me.PowerButton6Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton6Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton6Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton6Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton6Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton6Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6Parcela.Location = New System.Drawing.Point(8, 240)
        Me.PowerButton6Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton6Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PowerButton6Parcela.MenuSidebar = True
        Me.PowerButton6Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton6Parcela.Name = "PowerButton6Parcela"
        Me.PowerButton6Parcela.ShowDefaultBorder = False
        Me.PowerButton6Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton6Parcela.TabIndex = 89
        Me.PowerButton6Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton6Parcela.Visible = False
        Me.PowerButton6Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton5Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton5Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton5Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton5Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton5Parcela.EnableDownProperties = False
        Me.PowerButton5Parcela.EnableMouseInProperties = False
        Me.PowerButton5Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton5Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton5Parcela.Gradient = True
        Me.PowerButton5Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton5Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton5Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton5Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton5Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5Parcela.Location = New System.Drawing.Point(8, 208)
        Me.PowerButton5Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton5Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButton5Parcela.MenuSidebar = True
        Me.PowerButton5Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton5Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton5Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton5Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton5Parcela.Name = "PowerButton5Parcela"
        Me.PowerButton5Parcela.ShowDefaultBorder = False
        Me.PowerButton5Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton5Parcela.TabIndex = 90
        Me.PowerButton5Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton5Parcela.Visible = False
        Me.PowerButton5Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton4Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton4Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton4Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton4Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton4Parcela.EnableDownProperties = False
        Me.PowerButton4Parcela.EnableMouseInProperties = False
        Me.PowerButton4Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton4Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton4Parcela.Gradient = True
        Me.PowerButton4Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton4Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton4Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton4Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4Parcela.Location = New System.Drawing.Point(8, 176)
        Me.PowerButton4Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton4Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton4Parcela.MenuSidebar = True
        Me.PowerButton4Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton4Parcela.Name = "PowerButton4Parcela"
        Me.PowerButton4Parcela.ShowDefaultBorder = False
        Me.PowerButton4Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton4Parcela.TabIndex = 91
        Me.PowerButton4Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton4Parcela.Visible = False
        Me.PowerButton4Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton3Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton3Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton3Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton3Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton3Parcela.EnableDownProperties = False
        Me.PowerButton3Parcela.EnableMouseInProperties = False
        Me.PowerButton3Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton3Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton3Parcela.Gradient = True
        Me.PowerButton3Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton3Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton3Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton3Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3Parcela.Location = New System.Drawing.Point(8, 144)
        Me.PowerButton3Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton3Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PowerButton3Parcela.MenuSidebar = True
        Me.PowerButton3Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton3Parcela.Name = "PowerButton3Parcela"
        Me.PowerButton3Parcela.ShowDefaultBorder = False
        Me.PowerButton3Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton3Parcela.TabIndex = 92
        Me.PowerButton3Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton3Parcela.Visible = False
        Me.PowerButton3Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton2Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton2Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton2Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton2Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton2Parcela.EnableDownProperties = False
        Me.PowerButton2Parcela.EnableMouseInProperties = False
        Me.PowerButton2Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton2Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton2Parcela.Gradient = True
        Me.PowerButton2Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton2Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton2Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton2Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2Parcela.Location = New System.Drawing.Point(8, 112)
        Me.PowerButton2Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton2Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton2Parcela.MenuSidebar = True
        Me.PowerButton2Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton2Parcela.Name = "PowerButton2Parcela"
        Me.PowerButton2Parcela.ShowDefaultBorder = False
        Me.PowerButton2Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton2Parcela.TabIndex = 93
        Me.PowerButton2Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton2Parcela.Visible = False
        Me.PowerButton2Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.PowerButton1Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton1Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton1Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton1Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton1Parcela.EnableDownProperties = False
        Me.PowerButton1Parcela.EnableMouseInProperties = False
        Me.PowerButton1Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton1Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton1Parcela.Gradient = True
        Me.PowerButton1Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton1Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton1Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton1Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton1Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton1Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1Parcela.Location = New System.Drawing.Point(8, 80)
        Me.PowerButton1Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton1Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem7})
        Me.PowerButton1Parcela.MenuSidebar = True
        Me.PowerButton1Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton1Parcela.Name = "PowerButton1Parcela"
        Me.PowerButton1Parcela.ShowDefaultBorder = False
        Me.PowerButton1Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton1Parcela.TabIndex = 94
        Me.PowerButton1Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton1Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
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
        Me.StiGroupLineFormaPgto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupLineFormaPgto.Location = New System.Drawing.Point(8, 48)
        Me.StiGroupLineFormaPgto.Name = "StiGroupLineFormaPgto"
        Me.StiGroupLineFormaPgto.Size = New System.Drawing.Size(592, 8)
        Me.StiGroupLineFormaPgto.TabIndex = 97
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 0
        Me.PowerButtonMenuItem13.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem13.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem13.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem13.Text = "Fechar Conta"
        '
        'PowerButton12Parcela
        '
        Me.PowerButton12Parcela.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.PowerButton12Parcela.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton12Parcela.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerButton12Parcela.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.PowerButton12Parcela.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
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
        Me.PowerButton12Parcela.DownGradient = True
        Me.PowerButton12Parcela.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.PowerButton12Parcela.EnableDownProperties = False
        Me.PowerButton12Parcela.EnableMouseInProperties = False
        Me.PowerButton12Parcela.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton12Parcela.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton12Parcela.ForeColor = System.Drawing.Color.White
        Me.PowerButton12Parcela.Gradient = True
        Me.PowerButton12Parcela.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton12Parcela.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton12Parcela.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton12Parcela.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayImage
        Me.PowerButton12Parcela.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightImage
        Me.PowerButton12Parcela.ImageMargins = "5;5;5;5"
        Me.PowerButton12Parcela.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton12Parcela.Location = New System.Drawing.Point(8, 432)
        Me.PowerButton12Parcela.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.PowerButton12Parcela.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton12Parcela.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem13})
        Me.PowerButton12Parcela.MenuSidebar = True
        Me.PowerButton12Parcela.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton12Parcela.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton12Parcela.MouseInGradient = True
        Me.PowerButton12Parcela.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton12Parcela.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton12Parcela.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PowerButton12Parcela.Name = "PowerButton12Parcela"
        Me.PowerButton12Parcela.ShowDefaultBorder = False
        Me.PowerButton12Parcela.Size = New System.Drawing.Size(256, 28)
        Me.PowerButton12Parcela.TabIndex = 84
        Me.PowerButton12Parcela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton12Parcela.TextMargins = "2;0;0;0"
        Me.PowerButton12Parcela.Visible = False
        Me.PowerButton12Parcela.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
        '
        'txtTotal
        '
        Me.txtTotal.Active = False
        Me.txtTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotal.Bevel = 0
        Me.txtTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.txtTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.txtTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DisabledGradient = True
        Me.txtTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.DownGradient = True
        Me.txtTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.txtTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Gradient = True
        Me.txtTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.txtTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotal.Location = New System.Drawing.Point(416, 80)
        Me.txtTotal.Menu = True
        Me.txtTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.txtTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.txtTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.MouseInGradient = True
        Me.txtTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ShowDefaultBorder = False
        Me.txtTotal.ShowMenuButtonTriangle = False
        Me.txtTotal.Size = New System.Drawing.Size(120, 27)
        Me.txtTotal.TabIndex = 359
        Me.txtTotal.TabStop = False
        Me.txtTotal.Text = "55,30"
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTotal.TextMargins = "0;0;0;0"
        Me.txtTotal.TextWrap = True
        Me.txtTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
        '
        'txtSomaTotal
        '
        Me.txtSomaTotal.Active = False
        Me.txtSomaTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdImageStyle
        Me.txtSomaTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtSomaTotal.Bevel = 0
        Me.txtSomaTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSomaTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.txtSomaTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.txtSomaTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSomaTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSomaTotal.DisabledGradient = True
        Me.txtSomaTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSomaTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSomaTotal.DownGradient = True
        Me.txtSomaTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSomaTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSomaTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical2
        Me.txtSomaTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.txtSomaTotal.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSomaTotal.Gradient = True
        Me.txtSomaTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSomaTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSomaTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtSomaTotal.Location = New System.Drawing.Point(280, 80)
        Me.txtSomaTotal.Menu = True
        Me.txtSomaTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdPartialMenuButtonStyle
        Me.txtSomaTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtSomaTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSomaTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNoBorder
        Me.txtSomaTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSomaTotal.MouseInGradient = True
        Me.txtSomaTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSomaTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSomaTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.txtSomaTotal.Name = "txtSomaTotal"
        Me.txtSomaTotal.ShowDefaultBorder = False
        Me.txtSomaTotal.ShowMenuButtonTriangle = False
        Me.txtSomaTotal.Size = New System.Drawing.Size(120, 27)
        Me.txtSomaTotal.TabIndex = 358
        Me.txtSomaTotal.TabStop = False
        Me.txtSomaTotal.Text = "55,30"
        Me.txtSomaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSomaTotal.TextMargins = "0;0;0;0"
        Me.txtSomaTotal.TextWrap = True
        Me.txtSomaTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdWinLUScheme
        '
        'lblSomaTotal
        '
        Me.lblSomaTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSomaTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSomaTotal.Location = New System.Drawing.Point(280, 61)
        Me.lblSomaTotal.Name = "lblSomaTotal"
        Me.lblSomaTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblSomaTotal.TabIndex = 360
        Me.lblSomaTotal.Text = "Soma Total"
        Me.lblSomaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(416, 61)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(112, 16)
        Me.lblTotal.TabIndex = 361
        Me.lblTotal.Text = "Total em Cartões"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCartaoTicket1
        '
        Me.cbCartaoTicket1.Location = New System.Drawing.Point(16, 83)
        Me.cbCartaoTicket1.Name = "cbCartaoTicket1"
        Me.cbCartaoTicket1.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket1.TabIndex = 0
        Me.cbCartaoTicket1.Tag = ""
        Me.cbCartaoTicket1.Text = "StiComboBox1"
        '
        'cbCartaoTicket2
        '
        Me.cbCartaoTicket2.Location = New System.Drawing.Point(16, 115)
        Me.cbCartaoTicket2.Name = "cbCartaoTicket2"
        Me.cbCartaoTicket2.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket2.TabIndex = 2
        Me.cbCartaoTicket2.Text = "StiComboBox2"
        Me.cbCartaoTicket2.Visible = False
        '
        'cbCartaoTicket3
        '
        Me.cbCartaoTicket3.Location = New System.Drawing.Point(16, 147)
        Me.cbCartaoTicket3.Name = "cbCartaoTicket3"
        Me.cbCartaoTicket3.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket3.TabIndex = 4
        Me.cbCartaoTicket3.Text = "StiComboBox3"
        Me.cbCartaoTicket3.Visible = False
        '
        'cbCartaoTicket4
        '
        Me.cbCartaoTicket4.Location = New System.Drawing.Point(16, 179)
        Me.cbCartaoTicket4.Name = "cbCartaoTicket4"
        Me.cbCartaoTicket4.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket4.TabIndex = 6
        Me.cbCartaoTicket4.Text = "StiComboBox4"
        Me.cbCartaoTicket4.Visible = False
        '
        'cbCartaoTicket5
        '
        Me.cbCartaoTicket5.Location = New System.Drawing.Point(16, 211)
        Me.cbCartaoTicket5.Name = "cbCartaoTicket5"
        Me.cbCartaoTicket5.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket5.TabIndex = 8
        Me.cbCartaoTicket5.Text = "StiComboBox5"
        Me.cbCartaoTicket5.Visible = False
        '
        'cbCartaoTicket6
        '
        Me.cbCartaoTicket6.Location = New System.Drawing.Point(16, 243)
        Me.cbCartaoTicket6.Name = "cbCartaoTicket6"
        Me.cbCartaoTicket6.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket6.TabIndex = 10
        Me.cbCartaoTicket6.Text = "StiComboBox6"
        Me.cbCartaoTicket6.Visible = False
        '
        'cbCartaoTicket7
        '
        Me.cbCartaoTicket7.Location = New System.Drawing.Point(16, 275)
        Me.cbCartaoTicket7.Name = "cbCartaoTicket7"
        Me.cbCartaoTicket7.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket7.TabIndex = 12
        Me.cbCartaoTicket7.Text = "StiComboBox7"
        Me.cbCartaoTicket7.Visible = False
        '
        'cbCartaoTicket8
        '
        Me.cbCartaoTicket8.Location = New System.Drawing.Point(16, 307)
        Me.cbCartaoTicket8.Name = "cbCartaoTicket8"
        Me.cbCartaoTicket8.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket8.TabIndex = 14
        Me.cbCartaoTicket8.Text = "StiComboBox8"
        Me.cbCartaoTicket8.Visible = False
        '
        'cbCartaoTicket9
        '
        Me.cbCartaoTicket9.Location = New System.Drawing.Point(16, 339)
        Me.cbCartaoTicket9.Name = "cbCartaoTicket9"
        Me.cbCartaoTicket9.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket9.TabIndex = 16
        Me.cbCartaoTicket9.Text = "StiComboBox9"
        Me.cbCartaoTicket9.Visible = False
        '
        'cbCartaoTicket10
        '
        Me.cbCartaoTicket10.Location = New System.Drawing.Point(16, 371)
        Me.cbCartaoTicket10.Name = "cbCartaoTicket10"
        Me.cbCartaoTicket10.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket10.TabIndex = 18
        Me.cbCartaoTicket10.Text = "StiComboBox10"
        Me.cbCartaoTicket10.Visible = False
        '
        'cbCartaoTicket11
        '
        Me.cbCartaoTicket11.Location = New System.Drawing.Point(16, 403)
        Me.cbCartaoTicket11.Name = "cbCartaoTicket11"
        Me.cbCartaoTicket11.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket11.TabIndex = 20
        Me.cbCartaoTicket11.Text = "StiComboBox11"
        Me.cbCartaoTicket11.Visible = False
        '
        'cbCartaoTicket12
        '
        Me.cbCartaoTicket12.Location = New System.Drawing.Point(16, 435)
        Me.cbCartaoTicket12.Name = "cbCartaoTicket12"
        Me.cbCartaoTicket12.Size = New System.Drawing.Size(152, 21)
        Me.cbCartaoTicket12.TabIndex = 22
        Me.cbCartaoTicket12.Text = "StiComboBox12"
        Me.cbCartaoTicket12.Visible = False
        '
        'FRM_Pagamento_Varios_Cartoes_Tickets
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(546, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbCartaoTicket12)
        Me.Controls.Add(Me.cbCartaoTicket11)
        Me.Controls.Add(Me.cbCartaoTicket10)
        Me.Controls.Add(Me.cbCartaoTicket9)
        Me.Controls.Add(Me.cbCartaoTicket8)
        Me.Controls.Add(Me.cbCartaoTicket7)
        Me.Controls.Add(Me.cbCartaoTicket6)
        Me.Controls.Add(Me.cbCartaoTicket5)
        Me.Controls.Add(Me.cbCartaoTicket4)
        Me.Controls.Add(Me.cbCartaoTicket3)
        Me.Controls.Add(Me.cbCartaoTicket2)
        Me.Controls.Add(Me.cbCartaoTicket1)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblSomaTotal)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.txtSomaTotal)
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
        Me.Controls.Add(Me.lblTipoTela)
        Me.Controls.Add(Me.lblValor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Varios_Cartoes_Tickets"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Vários Cartões ::"
        Me.ResumeLayout(False)

    End Sub
End Class
