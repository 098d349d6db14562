Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'txtTotal
        '
        Me.txtTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.txtTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.txtTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.txtTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotal.MouseInGradient = True
        Me.txtTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.txtTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.txtTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ShowDefaultBorder = False
        Me.txtTotal.ShowMenuButtonTriangle = False
        Me.txtTotal.Size = New System.Drawing.Size(192, 48)
        Me.txtTotal.TabIndex = 439
        Me.txtTotal.TabStop = False
        Me.txtTotal.Text = "0,00"
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotal.TextMargins = "0;0;0;0"
        Me.txtTotal.TextWrap = True
        Me.txtTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Active = False
        Me.lblSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSubtotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXP
        Me.lblSubtotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubtotal.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asdBevelNone
        Me.lblSubtotal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblSubtotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblSubtotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblSubtotal.CornerRoundingLevel = "0;0;0;0"
        Me.lblSubtotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblSubtotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblSubtotal.DisabledGradient = True
        Me.lblSubtotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblSubtotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblSubtotal.DownGradient = True
        Me.lblSubtotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblSubtotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblSubtotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdNormal
        Me.lblSubtotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubtotal.Gradient = True
        Me.lblSubtotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.lblSubtotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.lblSubtotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblSubtotal.Location = New System.Drawing.Point(24, 318)
        Me.lblSubtotal.Menu = True
        Me.lblSubtotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdModern
        Me.lblSubtotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.lblSubtotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblSubtotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblSubtotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblSubtotal.MouseInGradient = True
        Me.lblSubtotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblSubtotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblSubtotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.ShowDefaultBorder = False
        Me.lblSubtotal.ShowMenuButtonTriangle = False
        Me.lblSubtotal.Size = New System.Drawing.Size(120, 35)
        Me.lblSubtotal.TabIndex = 440
        Me.lblSubtotal.TabStop = False
        Me.lblSubtotal.Text = "Subtotal"
        Me.lblSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSubtotal.TextMargins = "0;0;0;0"
        Me.lblSubtotal.TextWrap = True
        Me.lblSubtotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.Active = False
        Me.lblTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTaxaEntrega.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXP
        Me.lblTaxaEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.lblTaxaEntrega.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asdBevelNone
        Me.lblTaxaEntrega.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTaxaEntrega.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblTaxaEntrega.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblTaxaEntrega.CornerRoundingLevel = "0;0;0;0"
        Me.lblTaxaEntrega.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTaxaEntrega.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTaxaEntrega.DisabledGradient = True
        Me.lblTaxaEntrega.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblTaxaEntrega.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTaxaEntrega.DownGradient = True
        Me.lblTaxaEntrega.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblTaxaEntrega.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblTaxaEntrega.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdNormal
        Me.lblTaxaEntrega.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.lblTaxaEntrega.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaEntrega.ForeColor = System.Drawing.Color.White
        Me.lblTaxaEntrega.Gradient = True
        Me.lblTaxaEntrega.GradientColor1 = System.Drawing.Color.FromArgb(CType(192, Byte), CType(64, Byte), CType(0, Byte))
        Me.lblTaxaEntrega.GradientColor2 = System.Drawing.Color.FromArgb(CType(244, Byte), CType(164, Byte), CType(96, Byte))
        Me.lblTaxaEntrega.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(24, 363)
        Me.lblTaxaEntrega.Menu = True
        Me.lblTaxaEntrega.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdModern
        Me.lblTaxaEntrega.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.lblTaxaEntrega.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblTaxaEntrega.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblTaxaEntrega.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTaxaEntrega.MouseInGradient = True
        Me.lblTaxaEntrega.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblTaxaEntrega.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblTaxaEntrega.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.ShowDefaultBorder = False
        Me.lblTaxaEntrega.ShowMenuButtonTriangle = False
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(120, 35)
        Me.lblTaxaEntrega.TabIndex = 441
        Me.lblTaxaEntrega.TabStop = False
        Me.lblTaxaEntrega.Text = "Entrega"
        Me.lblTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTaxaEntrega.TextMargins = "0;0;0;0"
        Me.lblTaxaEntrega.TextWrap = True
        Me.lblTaxaEntrega.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'lblDesconto
        '
        Me.lblDesconto.Active = False
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXP
        Me.lblDesconto.BackColor = System.Drawing.SystemColors.Control
        Me.lblDesconto.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asdBevelNone
        Me.lblDesconto.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblDesconto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblDesconto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblDesconto.CornerRoundingLevel = "0;0;0;0"
        Me.lblDesconto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblDesconto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblDesconto.DisabledGradient = True
        Me.lblDesconto.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblDesconto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblDesconto.DownGradient = True
        Me.lblDesconto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblDesconto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblDesconto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdNormal
        Me.lblDesconto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDesconto.Gradient = True
        Me.lblDesconto.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.lblDesconto.GradientColor2 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.lblDesconto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDesconto.Location = New System.Drawing.Point(24, 409)
        Me.lblDesconto.Menu = True
        Me.lblDesconto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdModern
        Me.lblDesconto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.lblDesconto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblDesconto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblDesconto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblDesconto.MouseInGradient = True
        Me.lblDesconto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblDesconto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblDesconto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.ShowDefaultBorder = False
        Me.lblDesconto.ShowMenuButtonTriangle = False
        Me.lblDesconto.Size = New System.Drawing.Size(128, 35)
        Me.lblDesconto.TabIndex = 442
        Me.lblDesconto.TabStop = False
        Me.lblDesconto.Text = "Desconto"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesconto.TextMargins = "0;0;0;0"
        Me.lblDesconto.TextWrap = True
        Me.lblDesconto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'lblTotal
        '
        Me.lblTotal.Active = False
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindowsXP
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotal.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asdBevelNone
        Me.lblTotal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblTotal.CornerRoundingLevel = "0;0;0;0"
        Me.lblTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DisabledGradient = True
        Me.lblTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DownGradient = True
        Me.lblTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdNormal
        Me.lblTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal.Gradient = True
        Me.lblTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(69, Byte), CType(0, Byte))
        Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTotal.Location = New System.Drawing.Point(24, 457)
        Me.lblTotal.Menu = True
        Me.lblTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdModern
        Me.lblTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.lblTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.lblTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.lblTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.MouseInGradient = True
        Me.lblTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.lblTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.lblTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNo
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.ShowDefaultBorder = False
        Me.lblTotal.ShowMenuButtonTriangle = False
        Me.lblTotal.Size = New System.Drawing.Size(104, 48)
        Me.lblTotal.TabIndex = 443
        Me.lblTotal.TabStop = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotal.TextMargins = "0;0;0;0"
        Me.lblTotal.TextWrap = True
        Me.lblTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPNone
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(9, 126)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(654, 203)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(154, Byte), CType(190, Byte), CType(243, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(231, Byte), CType(242, Byte), CType(254, Byte))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(59, Byte), CType(97, Byte), CType(156, Byte))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(49, Byte), CType(106, Byte), CType(197, Byte))
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(49, Byte), CType(106, Byte), CType(197, Byte))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(153, Byte), CType(228, Byte))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(224, Byte), CType(251, Byte))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(252, Byte), CType(255, Byte))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(88, Byte), CType(129, Byte), CType(185, Byte))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(69, Byte), CType(126, Byte), CType(217, Byte))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaData, Me.ColunaCupom, Me.ColunaAtendente, Me.ColunaCodigo, Me.ColunaNomeProduto, Me.ColunaQuantidade, Me.ColunaObservacao, Me.ColunaValorProduto, Me.ColunaContador})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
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
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaData, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCupom, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaContador, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaData
        '
        Me.ColunaData.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaData.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaData.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaData.Caption = "Data"
        Me.ColunaData.FieldName = "Data Caixa"
        Me.ColunaData.Name = "ColunaData"
        Me.ColunaData.OptionsColumn.AllowEdit = False
        Me.ColunaData.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaData.OptionsColumn.ReadOnly = True
        Me.ColunaData.OptionsFilter.AllowAutoFilter = False
        Me.ColunaData.OptionsFilter.AllowFilter = False
        Me.ColunaData.Width = 114
        '
        'ColunaCupom
        '
        Me.ColunaCupom.Caption = "Nº Cupom"
        Me.ColunaCupom.FieldName = "Nº Cupom"
        Me.ColunaCupom.Name = "ColunaCupom"
        Me.ColunaCupom.OptionsColumn.AllowEdit = False
        Me.ColunaCupom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.ReadOnly = True
        Me.ColunaCupom.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCupom.OptionsFilter.AllowFilter = False
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Entregador"
        Me.ColunaAtendente.FieldName = "Nome Funcionário"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Width = 104
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 77
        '
        'ColunaNomeProduto
        '
        Me.ColunaNomeProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNomeProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNomeProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNomeProduto.Caption = "Produto"
        Me.ColunaNomeProduto.FieldName = "Nome Produto"
        Me.ColunaNomeProduto.Name = "ColunaNomeProduto"
        Me.ColunaNomeProduto.OptionsColumn.AllowEdit = False
        Me.ColunaNomeProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNomeProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaNomeProduto.OptionsColumn.ReadOnly = True
        Me.ColunaNomeProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNomeProduto.OptionsFilter.AllowFilter = False
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 1
        Me.ColunaNomeProduto.Width = 138
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Qtde"
        Me.ColunaQuantidade.DisplayFormat.FormatString = "{0:n3}"
        Me.ColunaQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 3
        Me.ColunaQuantidade.Width = 64
        '
        'ColunaObservacao
        '
        Me.ColunaObservacao.Caption = "Observação"
        Me.ColunaObservacao.FieldName = "Observação"
        Me.ColunaObservacao.Name = "ColunaObservacao"
        Me.ColunaObservacao.OptionsColumn.AllowEdit = False
        Me.ColunaObservacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaObservacao.OptionsColumn.ReadOnly = True
        Me.ColunaObservacao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaObservacao.OptionsFilter.AllowFilter = False
        Me.ColunaObservacao.Visible = True
        Me.ColunaObservacao.VisibleIndex = 2
        Me.ColunaObservacao.Width = 159
        '
        'ColunaValorProduto
        '
        Me.ColunaValorProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorProduto.Caption = "Valor"
        Me.ColunaValorProduto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaValorProduto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValorProduto.FieldName = "Preço"
        Me.ColunaValorProduto.Name = "ColunaValorProduto"
        Me.ColunaValorProduto.OptionsColumn.AllowEdit = False
        Me.ColunaValorProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaValorProduto.OptionsColumn.ReadOnly = True
        Me.ColunaValorProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorProduto.OptionsFilter.AllowFilter = False
        Me.ColunaValorProduto.Visible = True
        Me.ColunaValorProduto.VisibleIndex = 4
        Me.ColunaValorProduto.Width = 71
        '
        'ColunaContador
        '
        Me.ColunaContador.Caption = "Contador"
        Me.ColunaContador.FieldName = "Contador Inteiros"
        Me.ColunaContador.Name = "ColunaContador"
        Me.ColunaContador.OptionsColumn.AllowEdit = False
        Me.ColunaContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.ReadOnly = True
        Me.ColunaContador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaContador.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'PControl_Cliente
        '
        Me.PControl_Cliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PControl_Cliente.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PControl_Cliente.Appearance.Options.UseBackColor = True
        Me.PControl_Cliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.PControl_Cliente.Controls.Add(Me.txtObs)
        Me.PControl_Cliente.Controls.Add(Me.txtComplemento)
        Me.PControl_Cliente.Controls.Add(Me.lblComplemento)
        Me.PControl_Cliente.Controls.Add(Me.txtNumero)
        Me.PControl_Cliente.Controls.Add(Me.lblNumero)
        Me.PControl_Cliente.Controls.Add(Me.txtPontos)
        Me.PControl_Cliente.Controls.Add(Me.lblPontos)
        Me.PControl_Cliente.Controls.Add(Me.txtTaxaCliente)
        Me.PControl_Cliente.Controls.Add(Me.GridControl1)
        Me.PControl_Cliente.Controls.Add(Me.txtCartaoCredito)
        Me.PControl_Cliente.Controls.Add(Me.lblCartaoCredito)
        Me.PControl_Cliente.Controls.Add(Me.txtEndereco)
        Me.PControl_Cliente.Controls.Add(Me.lblEndereco)
        Me.PControl_Cliente.Controls.Add(Me.txtNome)
        Me.PControl_Cliente.Controls.Add(Me.lblNome)
        Me.PControl_Cliente.Controls.Add(Me.txtTelefone)
        Me.PControl_Cliente.Controls.Add(Me.lblTelefone)
        Me.PControl_Cliente.Controls.Add(Me.lblTaxa)
        Me.PControl_Cliente.Controls.Add(Me.txtBairro)
        Me.PControl_Cliente.Controls.Add(Me.lblObs)
        Me.PControl_Cliente.Controls.Add(Me.txtCodigo)
        Me.PControl_Cliente.Controls.Add(Me.lblCodigo)
        Me.PControl_Cliente.Controls.Add(Me.lblBairro)
        Me.PControl_Cliente.Controls.Add(Me.txtCNPJ)
        Me.PControl_Cliente.Controls.Add(Me.txtCPF)
        Me.PControl_Cliente.Controls.Add(Me.txtTaxaReal)
        Me.PControl_Cliente.Location = New System.Drawing.Point(8, 10)
        Me.PControl_Cliente.Name = "PControl_Cliente"
        Me.PControl_Cliente.Size = New System.Drawing.Size(672, 338)
        Me.PControl_Cliente.TabIndex = 1
        Me.PControl_Cliente.Text = "PanelControl1"
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtComplemento.Location = New System.Drawing.Point(96, 96)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtComplemento.Size = New System.Drawing.Size(160, 20)
        Me.txtComplemento.TabIndex = 8
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = ""
        Me.txtComplemento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.Color.Navy
        Me.lblComplemento.Location = New System.Drawing.Point(8, 96)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(84, 20)
        Me.lblComplemento.TabIndex = 332
        Me.lblComplemento.Text = "8.Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.IntegerGrande
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNumero.Location = New System.Drawing.Point(316, 67)
        Me.txtNumero.MaxLength = 100
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNumero.Size = New System.Drawing.Size(44, 20)
        Me.txtNumero.TabIndex = 6
        Me.txtNumero.Tag = "OBRIGATORIO"
        Me.txtNumero.Text = ""
        Me.txtNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNumero
        '
        Me.lblNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.Color.Navy
        Me.lblNumero.Location = New System.Drawing.Point(296, 68)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(16, 20)
        Me.lblNumero.TabIndex = 330
        Me.lblNumero.Text = "Nº"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPontos
        '
        Me.txtPontos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPontos.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtPontos.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtPontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtPontos.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtPontos.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPontos.ForeColor = System.Drawing.Color.Lavender
        Me.txtPontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Preco
        Me.txtPontos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtPontos.Location = New System.Drawing.Point(592, 12)
        Me.txtPontos.MaxLength = 10
        Me.txtPontos.Name = "txtPontos"
        Me.txtPontos.ReadOnly = True
        Me.txtPontos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPontos.Size = New System.Drawing.Size(64, 20)
        Me.txtPontos.TabIndex = 2
        Me.txtPontos.TabStop = False
        Me.txtPontos.Tag = "OBRIGATORIO"
        Me.txtPontos.Text = "0,00"
        '
        'lblPontos
        '
        Me.lblPontos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPontos.BackColor = System.Drawing.Color.Transparent
        Me.lblPontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontos.ForeColor = System.Drawing.Color.Navy
        Me.lblPontos.Location = New System.Drawing.Point(540, 12)
        Me.lblPontos.Name = "lblPontos"
        Me.lblPontos.Size = New System.Drawing.Size(56, 20)
        Me.lblPontos.TabIndex = 0
        Me.lblPontos.Text = "Ponto(s)"
        Me.lblPontos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxaCliente
        '
        Me.txtTaxaCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaCliente.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtTaxaCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTaxaCliente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTaxaCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaCliente.ForeColor = System.Drawing.Color.Lavender
        Me.txtTaxaCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Preco
        Me.txtTaxaCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtTaxaCliente.Location = New System.Drawing.Point(444, 11)
        Me.txtTaxaCliente.MaxLength = 10
        Me.txtTaxaCliente.Name = "txtTaxaCliente"
        Me.txtTaxaCliente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTaxaCliente.Size = New System.Drawing.Size(84, 20)
        Me.txtTaxaCliente.TabIndex = 2
        Me.txtTaxaCliente.Tag = "OBRIGATORIO"
        Me.txtTaxaCliente.Text = "0,00"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCNPJ.Location = New System.Drawing.Point(632, 96)
        Me.txtCNPJ.MaxLength = 50
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCNPJ.Size = New System.Drawing.Size(24, 20)
        Me.txtCNPJ.TabIndex = 328
        Me.txtCNPJ.Tag = "OBRIGATORIO"
        Me.txtCNPJ.Text = ""
        Me.txtCNPJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCNPJ.Visible = False
        '
        'txtCPF
        '
        Me.txtCPF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
