Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.
    'Não o modifique usando o editor de códigos.
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega))
        Me.PbBarraNomeProprietario.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraNomeProprietario.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraNomeProprietario.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraNomeProprietario.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraNomeProprietario.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbBarraNomeProprietario.EnableDownProperties = False
        Me.PbBarraNomeProprietario.EnableMouseInProperties = False
        Me.PbBarraNomeProprietario.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbBarraNomeProprietario.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraNomeProprietario.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraNomeProprietario.Gradient = True
        Me.PbBarraNomeProprietario.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraNomeProprietario.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraNomeProprietario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraNomeProprietario.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdgray2
        Me.PbBarraNomeProprietario.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdlighten2
        Me.PbBarraNomeProprietario.ImageMargins = "5;5;5;5"
        Me.PbBarraNomeProprietario.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        Me.PbBarraNomeProprietario.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbBarraNomeProprietario.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraNomeProprietario.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PbBarraNomeProprietario.MenuSidebar = True
        Me.PbBarraNomeProprietario.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraNomeProprietario.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraNomeProprietario.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraNomeProprietario.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraNomeProprietario.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbBarraNomeProprietario.Name = "PbBarraNomeProprietario"
        Me.PbBarraNomeProprietario.ShowDefaultBorder = False
        Me.PbBarraNomeProprietario.Size = New System.Drawing.Size(1024, 36)
        Me.PbBarraNomeProprietario.TabIndex = 8
        Me.PbBarraNomeProprietario.TabStop = False
        Me.PbBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        Me.PbBarraNomeProprietario.TextMargins = "10;5;0;0"
        Me.PbBarraNomeProprietario.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        Me.Timer1.SynchronizingObject = Me
        '
        'pboxMesaCartaoAberto
        '
        Me.pboxMesaCartaoAberto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoAberto.Image = CType(resources.GetObject("pboxMesaCartaoAberto.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoAberto.Location = New System.Drawing.Point(869, 38)
        Me.pboxMesaCartaoAberto.Name = "pboxMesaCartaoAberto"
        Me.pboxMesaCartaoAberto.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoAberto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoAberto.TabIndex = 289
        Me.pboxMesaCartaoAberto.TabStop = False
        Me.pboxMesaCartaoAberto.Visible = False
        '
        'pboxMesaCartaoFechado
        '
        Me.pboxMesaCartaoFechado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoFechado.Image = CType(resources.GetObject("pboxMesaCartaoFechado.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoFechado.Location = New System.Drawing.Point(917, 38)
        Me.pboxMesaCartaoFechado.Name = "pboxMesaCartaoFechado"
        Me.pboxMesaCartaoFechado.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoFechado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoFechado.TabIndex = 290
        Me.pboxMesaCartaoFechado.TabStop = False
        Me.pboxMesaCartaoFechado.Visible = False
        '
        'pboxSemMesaCartao
        '
        Me.pboxSemMesaCartao.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxSemMesaCartao.Location = New System.Drawing.Point(965, 38)
        Me.pboxSemMesaCartao.Name = "pboxSemMesaCartao"
        Me.pboxSemMesaCartao.Size = New System.Drawing.Size(48, 24)
        Me.pboxSemMesaCartao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSemMesaCartao.TabIndex = 291
        Me.pboxSemMesaCartao.TabStop = False
        Me.pboxSemMesaCartao.Visible = False
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Active = False
        Me.txtVersaoAtual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersaoAtual.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.txtVersaoAtual.BackColor = System.Drawing.SystemColors.Control
        Me.txtVersaoAtual.Bevel = 0
        Me.txtVersaoAtual.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVersaoAtual.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtVersaoAtual.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtVersaoAtual.CornerRoundingLevel = "0;0;0;0"
        Me.txtVersaoAtual.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVersaoAtual.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtVersaoAtual.DisabledGradient = True
        Me.txtVersaoAtual.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtVersaoAtual.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtVersaoAtual.DownGradient = True
        Me.txtVersaoAtual.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.txtVersaoAtual.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.txtVersaoAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersaoAtual.ForeColor = System.Drawing.Color.LightCyan
        Me.txtVersaoAtual.Gradient = True
        Me.txtVersaoAtual.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVersaoAtual.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtVersaoAtual.Location = New System.Drawing.Point(-1, 691)
        Me.txtVersaoAtual.Menu = True
        Me.txtVersaoAtual.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.txtVersaoAtual.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtVersaoAtual.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtVersaoAtual.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtVersaoAtual.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtVersaoAtual.MouseInGradient = True
        Me.txtVersaoAtual.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.ShowDefaultBorder = False
        Me.txtVersaoAtual.ShowMenuButtonTriangle = False
        Me.txtVersaoAtual.Size = New System.Drawing.Size(769, 18)
        Me.txtVersaoAtual.TabIndex = 307
        Me.txtVersaoAtual.TabStop = False
        Me.txtVersaoAtual.Text = "F3 - Imprime  |  F4 - Último Pedido  |  F5 - Recebe  |  F8 - Cancela Operação  | " & _
            " (-) Cancela Último"
        Me.txtVersaoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtVersaoAtual.TextMargins = "2;0;0;2"
        Me.txtVersaoAtual.TextWrap = True
        Me.txtVersaoAtual.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'lblOperador
        '
        Me.lblOperador.Active = False
        Me.lblOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.lblOperador.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperador.Bevel = 0
        Me.lblOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.lblOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.lblOperador.CornerRoundingLevel = "0;0;0;0"
        Me.lblOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblOperador.DisabledGradient = True
        Me.lblOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblOperador.DownGradient = True
        Me.lblOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.lblOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Gradient = True
        Me.lblOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOperador.Location = New System.Drawing.Point(768, 691)
        Me.lblOperador.Menu = True
        Me.lblOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.lblOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.lblOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.lblOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblOperador.MouseInGradient = True
        Me.lblOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.ShowDefaultBorder = False
        Me.lblOperador.ShowMenuButtonTriangle = False
        Me.lblOperador.Size = New System.Drawing.Size(40, 18)
        Me.lblOperador.TabIndex = 306
        Me.lblOperador.TabStop = False
        Me.lblOperador.Text = "Op.:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOperador.TextMargins = "0;0;0;0"
        Me.lblOperador.TextWrap = True
        Me.lblOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'txtHora
        '
        Me.txtHora.Active = False
        Me.txtHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.txtHora.BackColor = System.Drawing.SystemColors.Control
        Me.txtHora.Bevel = 0
        Me.txtHora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtHora.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtHora.CornerRoundingLevel = "0;0;0;0"
        Me.txtHora.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHora.DisabledGradient = True
        Me.txtHora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHora.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHora.DownGradient = True
        Me.txtHora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.txtHora.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.txtHora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.ForeColor = System.Drawing.Color.LightCyan
        Me.txtHora.Gradient = True
        Me.txtHora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtHora.Location = New System.Drawing.Point(920, 691)
        Me.txtHora.Menu = True
        Me.txtHora.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.txtHora.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtHora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtHora.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtHora.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHora.MouseInGradient = True
        Me.txtHora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtHora.Name = "txtHora"
        Me.txtHora.ShowDefaultBorder = False
        Me.txtHora.ShowMenuButtonTriangle = False
        Me.txtHora.Size = New System.Drawing.Size(104, 18)
        Me.txtHora.TabIndex = 305
        Me.txtHora.TabStop = False
        Me.txtHora.Text = "Hora"
        Me.txtHora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtHora.TextMargins = "0;0;10;0"
        Me.txtHora.TextWrap = True
        Me.txtHora.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'txtOperador
        '
        Me.txtOperador.Active = False
        Me.txtOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.txtOperador.BackColor = System.Drawing.SystemColors.Control
        Me.txtOperador.Bevel = 0
        Me.txtOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtOperador.CornerRoundingLevel = "0;0;0;0"
        Me.txtOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtOperador.DisabledGradient = True
        Me.txtOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtOperador.DownGradient = True
        Me.txtOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.txtOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.txtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.LightCyan
        Me.txtOperador.Gradient = True
        Me.txtOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtOperador.Location = New System.Drawing.Point(808, 691)
        Me.txtOperador.Menu = True
        Me.txtOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.txtOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.txtOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtOperador.MouseInGradient = True
        Me.txtOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.ShowDefaultBorder = False
        Me.txtOperador.ShowMenuButtonTriangle = False
        Me.txtOperador.Size = New System.Drawing.Size(112, 18)
        Me.txtOperador.TabIndex = 304
        Me.txtOperador.TabStop = False
        Me.txtOperador.Text = "USUARIO MASTER"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtOperador.TextMargins = "3;0;0;0"
        Me.txtOperador.TextWrap = True
        Me.txtOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'Barra_Menu
        '
        Me.Barra_Menu.Active = False
        Me.Barra_Menu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Barra_Menu.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.Barra_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.Barra_Menu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Barra_Menu.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.Barra_Menu.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.Barra_Menu.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Barra_Menu.DisabledGradient = True
        Me.Barra_Menu.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Barra_Menu.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Barra_Menu.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Barra_Menu.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.Barra_Menu.DownGradient = True
        Me.Barra_Menu.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Barra_Menu.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.Barra_Menu.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.Barra_Menu.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.Barra_Menu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barra_Menu.ForeColor = System.Drawing.Color.Navy
        Me.Barra_Menu.Gradient = True
        Me.Barra_Menu.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Barra_Menu.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Barra_Menu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Barra_Menu.ImageMargins = "3;0;0;0"
        Me.Barra_Menu.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Barra_Menu.Location = New System.Drawing.Point(0, 0)
        Me.Barra_Menu.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.Barra_Menu.MenuForeColor = System.Drawing.Color.Navy
        Me.Barra_Menu.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Barra_Menu.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.Barra_Menu.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.Barra_Menu.MouseInGradient = True
        Me.Barra_Menu.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Barra_Menu.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Barra_Menu.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.Barra_Menu.Name = "Barra_Menu"
        Me.Barra_Menu.ShowDefaultBorder = False
        Me.Barra_Menu.ShowMenuButtonTriangle = False
        Me.Barra_Menu.Size = New System.Drawing.Size(1024, 30)
        Me.Barra_Menu.TabIndex = 388
        Me.Barra_Menu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Barra_Menu.TextMargins = "0;0;10;0"
        Me.Barra_Menu.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(8, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button2.Location = New System.Drawing.Point(32, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 390
        Me.Button2.Text = "Button2"
        Me.Button2.Visible = False
        '
        'PbHeaderPreco
        '
        Me.PbHeaderPreco.Active = False
        Me.PbHeaderPreco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderPreco.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PbHeaderPreco.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderPreco.Bevel = 0
        Me.PbHeaderPreco.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderPreco.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderPreco.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderPreco.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderPreco.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DisabledGradient = True
        Me.PbHeaderPreco.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.DownGradient = True
        Me.PbHeaderPreco.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbHeaderPreco.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbHeaderPreco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderPreco.ForeColor = System.Drawing.Color.White
        Me.PbHeaderPreco.Gradient = True
        Me.PbHeaderPreco.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderPreco.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderPreco.Location = New System.Drawing.Point(287, 6)
        Me.PbHeaderPreco.Menu = True
        Me.PbHeaderPreco.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbHeaderPreco.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderPreco.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderPreco.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPreco.MouseInGradient = True
        Me.PbHeaderPreco.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderPreco.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderPreco.Name = "PbHeaderPreco"
        Me.PbHeaderPreco.ShowDefaultBorder = False
        Me.PbHeaderPreco.ShowMenuButtonTriangle = False
        Me.PbHeaderPreco.Size = New System.Drawing.Size(72, 21)
        Me.PbHeaderPreco.TabIndex = 395
        Me.PbHeaderPreco.TabStop = False
        Me.PbHeaderPreco.Text = "Preço"
        Me.PbHeaderPreco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderPreco.TextMargins = "0;0;0;0"
        Me.PbHeaderPreco.TextWrap = True
        Me.PbHeaderPreco.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PbHeaderQtde
        '
        Me.PbHeaderQtde.Active = False
        Me.PbHeaderQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderQtde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PbHeaderQtde.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderQtde.Bevel = 0
        Me.PbHeaderQtde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderQtde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderQtde.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderQtde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DisabledGradient = True
        Me.PbHeaderQtde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DownGradient = True
        Me.PbHeaderQtde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbHeaderQtde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbHeaderQtde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderQtde.ForeColor = System.Drawing.Color.White
        Me.PbHeaderQtde.Gradient = True
        Me.PbHeaderQtde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderQtde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderQtde.Location = New System.Drawing.Point(231, 6)
        Me.PbHeaderQtde.Menu = True
        Me.PbHeaderQtde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbHeaderQtde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderQtde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.MouseInGradient = True
        Me.PbHeaderQtde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderQtde.Name = "PbHeaderQtde"
        Me.PbHeaderQtde.ShowDefaultBorder = False
        Me.PbHeaderQtde.ShowMenuButtonTriangle = False
        Me.PbHeaderQtde.Size = New System.Drawing.Size(56, 21)
        Me.PbHeaderQtde.TabIndex = 394
        Me.PbHeaderQtde.TabStop = False
        Me.PbHeaderQtde.Text = "Qtde"
        Me.PbHeaderQtde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderQtde.TextMargins = "0;0;0;0"
        Me.PbHeaderQtde.TextWrap = True
        Me.PbHeaderQtde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PbHeaderValor
        '
        Me.PbHeaderValor.Active = False
        Me.PbHeaderValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderValor.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PbHeaderValor.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderValor.Bevel = 0
        Me.PbHeaderValor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderValor.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderValor.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderValor.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DisabledGradient = True
        Me.PbHeaderValor.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DownGradient = True
        Me.PbHeaderValor.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbHeaderValor.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbHeaderValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderValor.ForeColor = System.Drawing.Color.White
        Me.PbHeaderValor.Gradient = True
        Me.PbHeaderValor.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderValor.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderValor.Location = New System.Drawing.Point(359, 6)
        Me.PbHeaderValor.Menu = True
        Me.PbHeaderValor.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbHeaderValor.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderValor.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.MouseInGradient = True
        Me.PbHeaderValor.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderValor.Name = "PbHeaderValor"
        Me.PbHeaderValor.ShowDefaultBorder = False
        Me.PbHeaderValor.ShowMenuButtonTriangle = False
        Me.PbHeaderValor.Size = New System.Drawing.Size(80, 21)
        Me.PbHeaderValor.TabIndex = 397
        Me.PbHeaderValor.TabStop = False
        Me.PbHeaderValor.Text = "Valor"
        Me.PbHeaderValor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderValor.TextMargins = "0;0;0;0"
        Me.PbHeaderValor.TextWrap = True
        Me.PbHeaderValor.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PbHeaderProduto
        '
        Me.PbHeaderProduto.Active = False
        Me.PbHeaderProduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PbHeaderProduto.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderProduto.Bevel = 0
        Me.PbHeaderProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderProduto.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.DisabledGradient = True
        Me.PbHeaderProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.DownGradient = True
        Me.PbHeaderProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbHeaderProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbHeaderProduto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderProduto.ForeColor = System.Drawing.Color.White
        Me.PbHeaderProduto.Gradient = True
        Me.PbHeaderProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderProduto.Location = New System.Drawing.Point(88, 6)
        Me.PbHeaderProduto.Menu = True
        Me.PbHeaderProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbHeaderProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderProduto.MouseInGradient = True
        Me.PbHeaderProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderProduto.Name = "PbHeaderProduto"
        Me.PbHeaderProduto.ShowDefaultBorder = False
        Me.PbHeaderProduto.ShowMenuButtonTriangle = False
        Me.PbHeaderProduto.Size = New System.Drawing.Size(144, 21)
        Me.PbHeaderProduto.TabIndex = 396
        Me.PbHeaderProduto.TabStop = False
        Me.PbHeaderProduto.Text = "Produto"
        Me.PbHeaderProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderProduto.TextMargins = "6;0;0;0"
        Me.PbHeaderProduto.TextWrap = True
        Me.PbHeaderProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PbHeaderCodigo
        '
        Me.PbHeaderCodigo.Active = False
        Me.PbHeaderCodigo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PbHeaderCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderCodigo.Bevel = 0
        Me.PbHeaderCodigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderCodigo.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderCodigo.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderCodigo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DisabledGradient = True
        Me.PbHeaderCodigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DownGradient = True
        Me.PbHeaderCodigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PbHeaderCodigo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PbHeaderCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderCodigo.ForeColor = System.Drawing.Color.White
        Me.PbHeaderCodigo.Gradient = True
        Me.PbHeaderCodigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderCodigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderCodigo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderCodigo.Location = New System.Drawing.Point(1, 6)
        Me.PbHeaderCodigo.Menu = True
        Me.PbHeaderCodigo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PbHeaderCodigo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PbHeaderCodigo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.MouseInGradient = True
        Me.PbHeaderCodigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PbHeaderCodigo.Name = "PbHeaderCodigo"
        Me.PbHeaderCodigo.ShowDefaultBorder = False
        Me.PbHeaderCodigo.ShowMenuButtonTriangle = False
        Me.PbHeaderCodigo.Size = New System.Drawing.Size(87, 21)
        Me.PbHeaderCodigo.TabIndex = 393
        Me.PbHeaderCodigo.TabStop = False
        Me.PbHeaderCodigo.Text = "Código"
        Me.PbHeaderCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderCodigo.TextMargins = "0;0;0;0"
        Me.PbHeaderCodigo.TextWrap = True
        Me.PbHeaderCodigo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaPreco, Me.ColunaValor, Me.ColunaAtentende, Me.ColunaItem, Me.ColunaDataHora, Me.ColunaPromotor, Me.ColunaObs, Me.ColunaUnidade})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(1, 10)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(668, 248)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 3
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Código"
        Me.ColumnCodigo.Width = 90
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.Width = 140
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColunaPreco
        '
        Me.ColunaPreco.Text = "Preço"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 70
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 80
        '
        'ColunaAtentende
        '
        Me.ColunaAtentende.Width = 0
        '
        'ColunaItem
        '
        Me.ColunaItem.Text = "It."
        Me.ColunaItem.Width = 40
        '
        'ColunaDataHora
        '
        Me.ColunaDataHora.Width = 0
        '
        'ColunaPromotor
        '
        Me.ColunaPromotor.Width = 0
        '
        'ColunaObs
        '
        Me.ColunaObs.Text = "Observação"
        Me.ColunaObs.Width = 116
        '
        'ColunaUnidade
        '
        Me.ColunaUnidade.Text = "Un"
        Me.ColunaUnidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColunaUnidade.Width = 50
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtInputDado
        '
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Sem_Cor
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Sem_Cor_no_Foco
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero_Do_Tipo_Caixa_Registradora
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtInputDado.Location = New System.Drawing.Point(20, 54)
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(296, 53)
        Me.txtInputDado.TabIndex = 0
        Me.txtInputDado.Text = ""
        '
        'PBOperacoes
        '
        Me.PBOperacoes.Active = False
        Me.PBOperacoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXP_WindowsxpDefault
        Me.PBOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PBOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdbrdNoBorderStyle
        Me.PBOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PBOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DisabledGradient = True
        Me.PBOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdhorizontal
        Me.PBOperacoes.EnableDownProperties = False
        Me.PBOperacoes.EnableMouseInProperties = False
        Me.PBOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdflatNeverChangeAppearance
        Me.PBOperacoes.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOperacoes.ForeColor = System.Drawing.Color.White
        Me.PBOperacoes.Gradient = True
        Me.PBOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PBOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdgray2
        Me.PBOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdlighten2
        Me.PBOperacoes.ImageMargins = "5;5;5;5"
        Me.PBOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.Location = New System.Drawing.Point(8, 10)
        Me.PBOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdLeftMenuTriangle
        Me.PBOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PBOperacoes.MenuSidebar = True
        Me.PBOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoneSound
        Me.PBOperacoes.Name = "PBOperacoes"
        Me.PBOperacoes.ShowDefaultBorder = False
        Me.PBOperacoes.Size = New System.Drawing.Size(320, 102)
        Me.PBOperacoes.TabIndex = 399
        Me.PBOperacoes.Text = "Código"
        Me.PBOperacoes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBOperacoes.TextMargins = "4;5;0;0"
        Me.PBOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdxpWindowsDefault
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'PBExibicao
        '
        Me.PBExibicao.Active = False
    End Sub

End Class
