Imports System.ComponentModel

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TalraRel.FRM_Vendas_Cartao_Consumo))
        '
        'PwRespostaTEF
        '
        PwRespostaTEF.ShowDefaultBorder = False
        PwRespostaTEF.ShowMenuButtonTriangle = False
        Me.PwRespostaTEF.Size = New System.Drawing.Size(1007, 32)
        Me.PwRespostaTEF.TabIndex = 392
        Me.PwRespostaTEF.TabStop = False
        Me.PwRespostaTEF.Text = "Resposta TEF"
        PwRespostaTEF.TextMargins = "0;0;0;0"
        PwRespostaTEF.TextWrap = True
        PwRespostaTEF.Visible = False
        PwRespostaTEF.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'Timer2
        '
        Timer2.Interval = 1000
        '
        'GPanelTotais
        '
        Me.GPanelTotais.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.GPanelTotais.BackColor = System.Drawing.Color.White
        Me.GPanelTotais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GPanelTotais.Controls.Add(Me.txtTotalNada)
        Me.GPanelTotais.Controls.Add(Me.txtDiferencaConsumoNada)
        Me.GPanelTotais.Controls.Add(Me.txtDescontoNada)
        Me.GPanelTotais.Controls.Add(Me.txtServicoNada)
        Me.GPanelTotais.Controls.Add(Me.txtSubtotalNada)
        Me.GPanelTotais.Controls.Add(Me.txtTaxaEntrega)
        Me.GPanelTotais.Controls.Add(Me.txtSubtotal)
        Me.GPanelTotais.Controls.Add(Me.txtServico)
        Me.GPanelTotais.Controls.Add(Me.txtDesconto)
        Me.GPanelTotais.Controls.Add(Me.txtDiferencaConsumo)
        Me.GPanelTotais.Controls.Add(Me.txtTotal)
        Me.GPanelTotais.Controls.Add(Me.lblSubtotal)
        Me.GPanelTotais.Controls.Add(Me.lblServico)
        Me.GPanelTotais.Controls.Add(Me.lblDesconto)
        Me.GPanelTotais.Controls.Add(Me.lblDiferencaConsumo)
        Me.GPanelTotais.Controls.Add(Me.lblTotal)
        Me.GPanelTotais.Location = New System.Drawing.Point(616, 81)
        Me.GPanelTotais.Name = "GPanelTotais"
        Me.GPanelTotais.Size = New System.Drawing.Size(392, 204)
        Me.GPanelTotais.TabIndex = 394
        '
        'txtTotalNada
        '
        txtTotalNada.Active = False
        Me.txtTotalNada.Anchor = AnchorStyles.Right
        txtTotalNada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.txtTotalNada.BackColor = System.Drawing.SystemColors.Control
        txtTotalNada.Bevel = 0
        txtTotalNada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtTotalNada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtTotalNada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        txtTotalNada.CornerRoundingLevel = "0;0;0;0"
        txtTotalNada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtTotalNada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtTotalNada.DisabledGradient = True
        txtTotalNada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtTotalNada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtTotalNada.DownGradient = True
        txtTotalNada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtTotalNada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtTotalNada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        txtTotalNada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.txtTotalNada.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalNada.ForeColor = System.Drawing.Color.WhiteSmoke
        txtTotalNada.Gradient = True
        txtTotalNada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtTotalNada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        txtTotalNada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotalNada.Location = New System.Drawing.Point(201, 155)
        txtTotalNada.Menu = True
        txtTotalNada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        txtTotalNada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        txtTotalNada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtTotalNada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtTotalNada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtTotalNada.MouseInGradient = True
        txtTotalNada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtTotalNada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtTotalNada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.txtTotalNada.Name = "txtTotalNada"
        txtTotalNada.ShowDefaultBorder = False
        txtTotalNada.ShowMenuButtonTriangle = False
        Me.txtTotalNada.Size = New System.Drawing.Size(176, 40)
        Me.txtTotalNada.TabIndex = 466
        Me.txtTotalNada.TabStop = False
        Me.txtTotalNada.Text = "#,##"
        Me.txtTotalNada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalNada.TextMargins = "0;0;0;0"
        Me.txtTotalNada.TextWrap = True
        Me.txtTotalNada.Visible = False
        txtTotalNada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'txtDiferencaConsumoNada
        '
        txtDiferencaConsumoNada.Active = False
        Me.txtDiferencaConsumoNada.Anchor = AnchorStyles.Right
        txtDiferencaConsumoNada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.txtDiferencaConsumoNada.BackColor = System.Drawing.SystemColors.Control
        txtDiferencaConsumoNada.Bevel = 0
        txtDiferencaConsumoNada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtDiferencaConsumoNada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtDiferencaConsumoNada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        txtDiferencaConsumoNada.CornerRoundingLevel = "0;0;0;0"
        txtDiferencaConsumoNada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtDiferencaConsumoNada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDiferencaConsumoNada.DisabledGradient = True
        txtDiferencaConsumoNada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtDiferencaConsumoNada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDiferencaConsumoNada.DownGradient = True
        txtDiferencaConsumoNada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDiferencaConsumoNada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDiferencaConsumoNada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        txtDiferencaConsumoNada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.txtDiferencaConsumoNada.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiferencaConsumoNada.ForeColor = System.Drawing.Color.WhiteSmoke
        txtDiferencaConsumoNada.Gradient = True
        txtDiferencaConsumoNada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        txtDiferencaConsumoNada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        txtDiferencaConsumoNada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtDiferencaConsumoNada.Location = New System.Drawing.Point(201, 123)
        txtDiferencaConsumoNada.Menu = True
        txtDiferencaConsumoNada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        txtDiferencaConsumoNada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        txtDiferencaConsumoNada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtDiferencaConsumoNada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtDiferencaConsumoNada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDiferencaConsumoNada.MouseInGradient = True
        txtDiferencaConsumoNada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDiferencaConsumoNada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDiferencaConsumoNada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.txtDiferencaConsumoNada.Name = "txtDiferencaConsumoNada"
        txtDiferencaConsumoNada.ShowDefaultBorder = False
        txtDiferencaConsumoNada.ShowMenuButtonTriangle = False
        Me.txtDiferencaConsumoNada.Size = New System.Drawing.Size(176, 24)
        Me.txtDiferencaConsumoNada.TabIndex = 465
        Me.txtDiferencaConsumoNada.TabStop = False
        Me.txtDiferencaConsumoNada.Text = "#,##"
        Me.txtDiferencaConsumoNada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtDiferencaConsumoNada.TextMargins = "0;0;0;0"
        Me.txtDiferencaConsumoNada.TextWrap = True
        Me.txtDiferencaConsumoNada.Visible = False
        txtDiferencaConsumoNada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'txtDescontoNada
        '
        txtDescontoNada.Active = False
        Me.txtDescontoNada.Anchor = AnchorStyles.Right
        txtDescontoNada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.txtDescontoNada.BackColor = System.Drawing.SystemColors.Control
        txtDescontoNada.Bevel = 0
        txtDescontoNada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtDescontoNada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtDescontoNada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        txtDescontoNada.CornerRoundingLevel = "0;0;0;0"
        txtDescontoNada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtDescontoNada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDescontoNada.DisabledGradient = True
        txtDescontoNada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtDescontoNada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDescontoNada.DownGradient = True
        txtDescontoNada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDescontoNada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDescontoNada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        txtDescontoNada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.txtDescontoNada.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescontoNada.ForeColor = System.Drawing.Color.WhiteSmoke
        txtDescontoNada.Gradient = True
        txtDescontoNada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        txtDescontoNada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        txtDescontoNada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtDescontoNada.Location = New System.Drawing.Point(201, 83)
        txtDescontoNada.Menu = True
        txtDescontoNada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        txtDescontoNada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        txtDescontoNada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtDescontoNada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtDescontoNada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtDescontoNada.MouseInGradient = True
        txtDescontoNada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDescontoNada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtDescontoNada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.txtDescontoNada.Name = "txtDescontoNada"
        txtDescontoNada.ShowDefaultBorder = False
        txtDescontoNada.ShowMenuButtonTriangle = False
        Me.txtDescontoNada.Size = New System.Drawing.Size(176, 32)
        Me.txtDescontoNada.TabIndex = 464
        Me.txtDescontoNada.TabStop = False
        Me.txtDescontoNada.Text = "#,##"
        Me.txtDescontoNada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtDescontoNada.TextMargins = "0;0;0;0"
        Me.txtDescontoNada.TextWrap = True
        Me.txtDescontoNada.Visible = False
        txtDescontoNada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'txtServicoNada
        '
        txtServicoNada.Active = False
        Me.txtServicoNada.Anchor = AnchorStyles.Right
        txtServicoNada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.txtServicoNada.BackColor = System.Drawing.SystemColors.Control
        txtServicoNada.Bevel = 0
        txtServicoNada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtServicoNada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtServicoNada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        txtServicoNada.CornerRoundingLevel = "0;0;0;0"
        txtServicoNada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtServicoNada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtServicoNada.DisabledGradient = True
        txtServicoNada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtServicoNada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtServicoNada.DownGradient = True
        txtServicoNada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtServicoNada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtServicoNada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        txtServicoNada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.txtServicoNada.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicoNada.ForeColor = System.Drawing.Color.White
        txtServicoNada.Gradient = True
        txtServicoNada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        txtServicoNada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        txtServicoNada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtServicoNada.Location = New System.Drawing.Point(201, 45)
        txtServicoNada.Menu = True
        txtServicoNada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        txtServicoNada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        txtServicoNada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtServicoNada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtServicoNada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtServicoNada.MouseInGradient = True
        txtServicoNada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtServicoNada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtServicoNada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.txtServicoNada.Name = "txtServicoNada"
        txtServicoNada.ShowDefaultBorder = False
        txtServicoNada.ShowMenuButtonTriangle = False
        Me.txtServicoNada.Size = New System.Drawing.Size(176, 32)
        Me.txtServicoNada.TabIndex = 463
        Me.txtServicoNada.TabStop = False
        Me.txtServicoNada.Text = "#,##"
        Me.txtServicoNada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtServicoNada.TextMargins = "0;0;0;0"
        Me.txtServicoNada.TextWrap = True
        Me.txtServicoNada.Visible = False
        txtServicoNada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'txtSubtotalNada
        '
        txtSubtotalNada.Active = False
        Me.txtSubtotalNada.Anchor = AnchorStyles.Right
        txtSubtotalNada.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.txtSubtotalNada.BackColor = System.Drawing.SystemColors.Control
        txtSubtotalNada.Bevel = 0
        txtSubtotalNada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtSubtotalNada.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtSubtotalNada.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        txtSubtotalNada.CornerRoundingLevel = "0;0;0;0"
        txtSubtotalNada.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        txtSubtotalNada.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtSubtotalNada.DisabledGradient = True
        txtSubtotalNada.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtSubtotalNada.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtSubtotalNada.DownGradient = True
        txtSubtotalNada.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtSubtotalNada.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtSubtotalNada.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        txtSubtotalNada.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.txtSubtotalNada.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotalNada.ForeColor = System.Drawing.Color.WhiteSmoke
        txtSubtotalNada.Gradient = True
        txtSubtotalNada.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        txtSubtotalNada.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        txtSubtotalNada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtSubtotalNada.Location = New System.Drawing.Point(201, 7)
        txtSubtotalNada.Menu = True
        txtSubtotalNada.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        txtSubtotalNada.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        txtSubtotalNada.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        txtSubtotalNada.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        txtSubtotalNada.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        txtSubtotalNada.MouseInGradient = True
        txtSubtotalNada.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        txtSubtotalNada.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        txtSubtotalNada.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.txtSubtotalNada.Name = "txtSubtotalNada"
        txtSubtotalNada.ShowDefaultBorder = False
        txtSubtotalNada.ShowMenuButtonTriangle = False
        Me.txtSubtotalNada.Size = New System.Drawing.Size(176, 32)
        Me.txtSubtotalNada.TabIndex = 462
        Me.txtSubtotalNada.TabStop = False
        Me.txtSubtotalNada.Text = "#,##"
        Me.txtSubtotalNada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtSubtotalNada.TextMargins = "0;0;0;0"
        Me.txtSubtotalNada.TextWrap = True
        Me.txtSubtotalNada.Visible = False
        txtSubtotalNada.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PBExibicao
        '
        PBExibicao.Active = False
        Me.PBExibicao.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PBExibicao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.PBExibicao.BackColor = System.Drawing.SystemColors.Control
        PBExibicao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        PBExibicao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        PBExibicao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        PBExibicao.CornerRoundingLevel = "0;0;0;0"
        PBExibicao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PBExibicao.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao.DisabledGradient = True
        PBExibicao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PBExibicao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PBExibicao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PBExibicao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        PBExibicao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        PBExibicao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        PBExibicao.EnableDownProperties = False
        PBExibicao.EnableMouseInProperties = False
        PBExibicao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.PBExibicao.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExibicao.ForeColor = System.Drawing.Color.Navy
        PBExibicao.Gradient = True
        PBExibicao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        PBExibicao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        PBExibicao.Image = CType(resources.GetObject("PBExibicao.Image"), System.Drawing.Image)
        PBExibicao.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        PBExibicao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieNone
        PBExibicao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieBrighten
        PBExibicao.ImageMargins = "5;5;5;0"
        PBExibicao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao.Location = New System.Drawing.Point(0, 110)
        PBExibicao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        PBExibicao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        PBExibicao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {PowerButtonMenuItem4})
        PBExibicao.MenuSidebar = True
        PBExibicao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        PBExibicao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PBExibicao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.PBExibicao.Name = "PBExibicao"
        PBExibicao.ShowDefaultBorder = False
        PBExibicao.ShowFocusBorder = False
        Me.PBExibicao.Size = New System.Drawing.Size(391, 92)
        Me.PBExibicao.TabIndex = 414
        PBExibicao.TextAlign = System.Drawing.ContentAlignment.TopLeft
        PBExibicao.TextMargins = "4;6;0;0"
        PBExibicao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PowerButtonMenuItem4
        '
        PowerButtonMenuItem4.Index = 0
        PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PBExibicao2
        '
        PBExibicao2.Active = False
        Me.PBExibicao2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PBExibicao2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.PBExibicao2.BackColor = System.Drawing.SystemColors.Control
        PBExibicao2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        PBExibicao2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        PBExibicao2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        PBExibicao2.CornerRoundingLevel = "0;0;0;0"
        PBExibicao2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PBExibicao2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao2.DisabledGradient = True
        PBExibicao2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PBExibicao2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PBExibicao2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PBExibicao2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        PBExibicao2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        PBExibicao2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        PBExibicao2.EnableDownProperties = False
        PBExibicao2.EnableMouseInProperties = False
        PBExibicao2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.PBExibicao2.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExibicao2.ForeColor = System.Drawing.Color.Navy
        PBExibicao2.Gradient = True
        PBExibicao2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PBExibicao2.Image = CType(resources.GetObject("PBExibicao2.Image"), System.Drawing.Image)
        PBExibicao2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        PBExibicao2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieNone
        PBExibicao2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieBrighten
        PBExibicao2.ImageMargins = "5;5;5;10"
        PBExibicao2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao2.Location = New System.Drawing.Point(0, 110)
        PBExibicao2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        PBExibicao2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        PBExibicao2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {PowerButtonMenuItem4})
        PBExibicao2.MenuSidebar = True
        PBExibicao2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PBExibicao2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        PBExibicao2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PBExibicao2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PBExibicao2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.PBExibicao2.Name = "PBExibicao2"
        PBExibicao2.ShowDefaultBorder = False
        PBExibicao2.ShowFocusBorder = False
        Me.PBExibicao2.Size = New System.Drawing.Size(391, 92)
        Me.PBExibicao2.TabIndex = 414
        PBExibicao2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        PBExibicao2.TextMargins = "4;6;0;0"
        PBExibicao2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'GPanelInfosExtras
        '
        Me.GPanelInfosExtras.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.GPanelInfosExtras.BackColor = System.Drawing.Color.White
        Me.GPanelInfosExtras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GPanelInfosExtras.Controls.Add(Me.IO1)
        Me.GPanelInfosExtras.Controls.Add(Me.pboxStatusMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtStatusMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.txtNumeroItens)
        Me.GPanelInfosExtras.Controls.Add(Me.lblMesa)
        Me.GPanelInfosExtras.Controls.Add(Me.lblNumeroItens)
        Me.GPanelInfosExtras.Controls.Add(Me.txtTotalAberto)
        Me.GPanelInfosExtras.Controls.Add(Me.lblTotalAberto)
        Me.GPanelInfosExtras.Location = New System.Drawing.Point(416, 81)
        Me.GPanelInfosExtras.Name = "GPanelInfosExtras"
        Me.GPanelInfosExtras.Size = New System.Drawing.Size(192, 204)
        Me.GPanelInfosExtras.TabIndex = 415
        '
        'IO1
        '
        Me.IO1.ContainingControl = Me
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(176, 8)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 294
        '
        'Panel1
        '
        Me.Panel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtInputDado)
        Me.Panel1.Controls.Add(Me.PBOperacoes)
        Me.Panel1.Controls.Add(Me.PBExibicao2)
        Me.Panel1.Controls.Add(Me.PBExibicao)
        Me.Panel1.Location = New System.Drawing.Point(15, 81)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 204)
        Me.Panel1.TabIndex = 417
        '
        'PowerButton1
        '
        PowerButton1.Active = False
        Me.PowerButton1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asApp1
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        PowerButton1.Bevel = 0
        PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        PowerButton1.CornerRoundingLevel = "0;0;1;0"
        PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PowerButton1.DisabledGradient = True
        PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PowerButton1.DownGradient = True
        PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdXPBlue
        PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        PowerButton1.Gradient = True
        PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.Location = New System.Drawing.Point(944, 302)
        PowerButton1.Menu = True
        PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsNone
        PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PowerButton1.MouseInGradient = True
        PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.PowerButton1.Name = "PowerButton1"
        PowerButton1.ShowDefaultBorder = False
        PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(71, 21)
        Me.PowerButton1.TabIndex = 418
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Un"
        PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PowerButton1.TextMargins = "14;0;0;0"
        PowerButton1.TextWrap = True
        PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'pboxMesaAgrupada
        '
        Me.pboxMesaAgrupada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaAgrupada.Image = CType(resources.GetObject("pboxMesaAgrupada.Image"), System.Drawing.Image)
        Me.pboxMesaAgrupada.Location = New System.Drawing.Point(824, 33)
        Me.pboxMesaAgrupada.Name = "pboxMesaAgrupada"
        Me.pboxMesaAgrupada.Size = New System.Drawing.Size(48, 34)
        Me.pboxMesaAgrupada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaAgrupada.TabIndex = 419
        Me.pboxMesaAgrupada.TabStop = False
        Me.pboxMesaAgrupada.Visible = False
        '
        'PwbAlerta
        '
        PwbAlerta.Active = False
        Me.PwbAlerta.Anchor = AnchorStyles.None
        Me.PwbAlerta.BackColor = System.Drawing.Color.Red
        PwbAlerta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PwbAlerta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asbsContinuous
        PwbAlerta.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        PwbAlerta.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        PwbAlerta.DisabledFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        PwbAlerta.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PwbAlerta.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PwbAlerta.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PwbAlerta.DownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        PwbAlerta.DownFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        PwbAlerta.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PwbAlerta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asfNone
        Me.PwbAlerta.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAlerta.ForeColor = System.Drawing.Color.White
        PwbAlerta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PwbAlerta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieNone
        PwbAlerta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asieBrighten
        PwbAlerta.ImageIndex = 0
        PwbAlerta.ImageMargins = "5;4;5;5"
        PwbAlerta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAlerta.Location = New System.Drawing.Point(258, 608)
        PwbAlerta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asbsFlat
        PwbAlerta.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        PwbAlerta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {PowerButtonMenuItem8, PowerButtonMenuItem9, PowerButtonMenuItem10})
        PwbAlerta.MenuSidebar = True
        PwbAlerta.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PwbAlerta.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.ascsNone
        Me.PwbAlerta.Name = "PwbAlerta"
        PwbAlerta.ShowDefaultBorder = False
        PwbAlerta.ShowFocusBorder = False
        Me.PwbAlerta.Size = New System.Drawing.Size(508, 32)
        Me.PwbAlerta.TabIndex = 455
        Me.PwbAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        PwbAlerta.TextMargins = "0;0;0;0"
        Me.PwbAlerta.Visible = False
        PwbAlerta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xpBlue
        '
        'PowerButtonMenuItem8
        '
        PowerButtonMenuItem8.Index = 0
        PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F2
        PowerButtonMenuItem8.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem8.SidebarImage"), System.Drawing.Image)
        PowerButtonMenuItem8.Text = "&Clientes"
        '
        'PowerButtonMenuItem9
        '
        PowerButtonMenuItem9.Index = 1
        PowerButtonMenuItem9.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem10
        '
        PowerButtonMenuItem10.Index = 2
        PowerButtonMenuItem10.Text = "&Produtos"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Vendas_Cartao_Consumo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1024, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwbAlerta)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbHeader2ConsMinimo)
        Me.Controls.Add(Me.PbHeader2Limite)
        Me.Controls.Add(Me.PbHeader2DifConsumacao)
        Me.Controls.Add(Me.PbHeader2Nome)
        Me.Controls.Add(Me.PbHeader2VIP)
        Me.Controls.Add(Me.PbHeader2Sexo)
        Me.Controls.Add(Me.PbHeader2Consumido)
        Me.Controls.Add(Me.PbHeader2Cartao)
        Me.Controls.Add(Me.PbRodapeHora)
        Me.Controls.Add(Me.PwRespostaTEF)
        Me.Controls.Add(Me.PbHeaderPreco)
        Me.Controls.Add(Me.PbHeaderQtde)
        Me.Controls.Add(Me.PbHeaderPromotor)
        Me.Controls.Add(Me.PbHeaderHora)
        Me.Controls.Add(Me.PbHeaderValor)
        Me.Controls.Add(Me.PbHeaderProduto)
        Me.Controls.Add(Me.PbHeaderCodigo)
        Me.Controls.Add(Me.PbHeaderItens)
        Me.Controls.Add(Me.PbRodapeVersaoAtual)
        Me.Controls.Add(Me.PbRodapelblOperador)
        Me.Controls.Add(Me.PbRodapetxtOperador)
        Me.Controls.Add(Me.PbMenuConfiguracoes)
        Me.Controls.Add(Me.PbMenuCadastros)
        Me.Controls.Add(Me.PbMenuAssinadas)
        Me.Controls.Add(Me.PbMenuCaixa)
        Me.Controls.Add(Me.PbMenuFiscal)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbHeaderAtendente)
        Me.Controls.Add(Me.PbBarraNomeProprietario)
        Me.Controls.Add(Me.Barra_Menu)
        Me.Controls.Add(Me.pboxMesaAgrupada)
        Me.Controls.Add(Me.GPanelInfosExtras)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pboxSemMesa)
        Me.Controls.Add(Me.pboxMesaFechada)
        Me.Controls.Add(Me.pboxMesaAberta)
        Me.Controls.Add(Me.GPanelTotais)
        Me.Controls.Add(Me.ListaAgrupadas)
        Me.Controls.Add(Me.lstProduto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PbFundoSuperior)
        Me.Controls.Add(Me.PbBarraFundo1)
        Me.Controls.Add(Me.PbBarraFundo2)
        Me.Controls.Add(Me.PbBarraFundo3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Cartao_Consumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GPanelTotais.ResumeLayout(False)
        Me.GPanelInfosExtras.ResumeLayout(False)
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
