Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Balcao_Touch))
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'PBLogoNFD
        '
        Me.PBLogoNFD.Active = False
        Me.PBLogoNFD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBLogoNFD.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXPStyle
        Me.PBLogoNFD.BackColor = System.Drawing.SystemColors.Control
        Me.PBLogoNFD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBLogoNFD.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PBLogoNFD.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogoNFD.CornerRoundingLevel = "0;0;0;0"
        Me.PBLogoNFD.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBLogoNFD.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.DisabledGradient = True
        Me.PBLogoNFD.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogoNFD.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBLogoNFD.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogoNFD.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBLogoNFD.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdLinearDownward
        Me.PBLogoNFD.EnableDownProperties = False
        Me.PBLogoNFD.EnableMouseInProperties = False
        Me.PBLogoNFD.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PBLogoNFD.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLogoNFD.ForeColor = System.Drawing.Color.White
        Me.PBLogoNFD.Gradient = True
        Me.PBLogoNFD.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBLogoNFD.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PBLogoNFD.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdSunken
        Me.PBLogoNFD.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdRaised
        Me.PBLogoNFD.ImageMargins = "0;-3;5;5"
        Me.PBLogoNFD.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBLogoNFD.Location = New System.Drawing.Point(0, 676)
        Me.PBLogoNFD.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdTrinagle
        Me.PBLogoNFD.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBLogoNFD.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PBLogoNFD.MenuSidebar = True
        Me.PBLogoNFD.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBLogoNFD.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBLogoNFD.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBLogoNFD.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBLogoNFD.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PBLogoNFD.Name = "PBLogoNFD"
        Me.PBLogoNFD.ShowDefaultBorder = False
        Me.PBLogoNFD.ShowFocusBorder = False
        Me.PBLogoNFD.Size = New System.Drawing.Size(416, 56)
        Me.PBLogoNFD.TabIndex = 414
        Me.PBLogoNFD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PBLogoNFD.TextMargins = "6;5;0;0"
        Me.PBLogoNFD.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOlive
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'PwRespostaTEF
        '
        Me.PwRespostaTEF.Active = False
        Me.PwRespostaTEF.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwRespostaTEF.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdXPStyle
        Me.PwRespostaTEF.BackColor = System.Drawing.SystemColors.Control
        Me.PwRespostaTEF.Bevel = 0
        Me.PwRespostaTEF.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PwRespostaTEF.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwRespostaTEF.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.DisabledGradient = True
        Me.PwRespostaTEF.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.DownGradient = True
        Me.PwRespostaTEF.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdLinearDownward
        Me.PwRespostaTEF.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PwRespostaTEF.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwRespostaTEF.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PwRespostaTEF.Gradient = True
        Me.PwRespostaTEF.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PwRespostaTEF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwRespostaTEF.Location = New System.Drawing.Point(0, 336)
        Me.PwRespostaTEF.Menu = True
        Me.PwRespostaTEF.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdTrinagle
        Me.PwRespostaTEF.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PwRespostaTEF.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwRespostaTEF.MouseInGradient = True
        Me.PwRespostaTEF.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwRespostaTEF.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwRespostaTEF.Name = "PwRespostaTEF"
        Me.PwRespostaTEF.ShowDefaultBorder = False
        Me.PwRespostaTEF.ShowMenuButtonTriangle = False
        Me.PwRespostaTEF.Size = New System.Drawing.Size(1024, 32)
        Me.PwRespostaTEF.TabIndex = 410
        Me.PwRespostaTEF.TabStop = False
        Me.PwRespostaTEF.Text = "Resposta TEF"
        Me.PwRespostaTEF.TextMargins = "0;0;0;0"
        Me.PwRespostaTEF.TextWrap = True
        Me.PwRespostaTEF.Visible = False
        Me.PwRespostaTEF.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOlive
        '
        'PwbAlerta
        '
        Me.PwbAlerta.Active = False
        Me.PwbAlerta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PwbAlerta.BackColor = System.Drawing.Color.Red
        Me.PwbAlerta.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbAlerta.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdSingle
        Me.PwbAlerta.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAlerta.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAlerta.DisabledFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAlerta.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAlerta.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAlerta.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAlerta.DownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAlerta.DownFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAlerta.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAlerta.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PwbAlerta.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAlerta.ForeColor = System.Drawing.Color.White
        Me.PwbAlerta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAlerta.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdSunken
        Me.PwbAlerta.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdRaised
        Me.PwbAlerta.ImageIndex = 0
        Me.PwbAlerta.ImageMargins = "5;4;5;5"
        Me.PwbAlerta.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAlerta.Location = New System.Drawing.Point(438, 336)
        Me.PwbAlerta.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdTrinagle
        Me.PwbAlerta.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAlerta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem8, Me.PowerButtonMenuItem9, Me.PowerButtonMenuItem10})
        Me.PwbAlerta.MenuSidebar = True
        Me.PwbAlerta.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbAlerta.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAlerta.Name = "PwbAlerta"
        Me.PwbAlerta.ShowDefaultBorder = False
        Me.PwbAlerta.ShowFocusBorder = False
        Me.PwbAlerta.Size = New System.Drawing.Size(508, 32)
        Me.PwbAlerta.TabIndex = 455
        Me.PwbAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        Me.PwbAlerta.TextMargins = "0;0;0;0"
        Me.PwbAlerta.Visible = False
        Me.PwbAlerta.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdOlive
        '
        'PowerButtonMenuItem8
        '
        Me.PowerButtonMenuItem8.Index = 0
        Me.PowerButtonMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem8.Text = "&Clientes"
        '
        'PowerButtonMenuItem9
        '
        Me.PowerButtonMenuItem9.Index = 1
        Me.PowerButtonMenuItem9.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem10
        '
        Me.PowerButtonMenuItem10.Index = 2
        Me.PowerButtonMenuItem10.Text = "&Produtos"
        '
        'Frm_Balcao_Touch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwbAlerta)
        Me.Controls.Add(Me.PwRespostaTEF)
        Me.Controls.Add(Me.PnListaTotal)
        Me.Controls.Add(Me.PnProdutos)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Balcao_Touch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PnProdutos.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.IO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PnListaTotal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
