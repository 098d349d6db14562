Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_RelatorioCardapio))
        Me.ColNaoExibirnoCardapio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoExibirnoCardapio.Caption = "Não Exibe no Cardápio"
        Me.ColNaoExibirnoCardapio.FieldName = "Não Exibir no Cardápio"
        Me.ColNaoExibirnoCardapio.Name = "ColNaoExibirnoCardapio"
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowEdit = False
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowFocus = False
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoExibirnoCardapio.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoExibirnoCardapio.OptionsColumn.ReadOnly = True
        Me.ColNaoExibirnoCardapio.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColNaoVendavel.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoVendavel.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoVendavel.AppearanceCell.Options.UseFont = True
        Me.ColNaoVendavel.AppearanceCell.Options.UseForeColor = True
        Me.ColNaoVendavel.AppearanceCell.Options.UseTextOptions = True
        Me.ColNaoVendavel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoVendavel.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColNaoVendavel.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColNaoVendavel.AppearanceHeader.Options.UseFont = True
        Me.ColNaoVendavel.AppearanceHeader.Options.UseForeColor = True
        Me.ColNaoVendavel.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNaoVendavel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColNaoVendavel.Caption = "Não Vendável"
        Me.ColNaoVendavel.FieldName = "Nao Vendavel"
        Me.ColNaoVendavel.Name = "ColNaoVendavel"
        Me.ColNaoVendavel.OptionsColumn.AllowEdit = False
        Me.ColNaoVendavel.OptionsColumn.AllowFocus = False
        Me.ColNaoVendavel.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoVendavel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNaoVendavel.OptionsColumn.ReadOnly = True
        Me.ColNaoVendavel.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.ColNaoVendavel.Width = 96
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAsWinVistaCalendar
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdBottomToTopButFaster
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscaleAndMonochromeAndSize
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 690)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Imprime 40 Colunas  |  F3 - Imprime 80 Colunas  |  F4 - Imprime 40 Colunas " & _
            "c/ Código"
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAsWinVistaCalendar
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdBottomToTopButFaster
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscaleAndMonochromeAndSize
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(176, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(848, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAsWinVistaCalendar
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdBottomToTopButFaster
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscaleAndMonochromeAndSize
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNone
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'PowerButton2
        '
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAsWinVistaCalendar
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdNone
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdBottomToTopButFaster
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdNone
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscaleAndMonochromeAndSize
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdGrayscale
        Me.PowerButton2.ImageMargins = "5;3;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSimpleButton
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime, Me.PbMenuExporta})
        Me.PowerButton2.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(112, 30)
        Me.PowerButton2.TabIndex = 453
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "&Operações"
        Me.PowerButton2.TextMargins = "16;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdBlue
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 0
        Me.PbMenuImprime.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime40Coluna, Me.PbMenuImprime80Coluna, Me.PbMenuImprime40ColunaCodigo})
        Me.PbMenuImprime.Text = "Imprime"
        '
        'PbMenuImprime40Coluna
        '
        Me.PbMenuImprime40Coluna.Index = 0
        Me.PbMenuImprime40Coluna.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprime40Coluna.Text = "40 Colunas"
        '
        'PbMenuImprime80Coluna
        '
        Me.PbMenuImprime80Coluna.Index = 1
        Me.PbMenuImprime80Coluna.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuImprime80Coluna.Text = "80 Colunas"
        '
        'PbMenuImprime40ColunaCodigo
        '
        Me.PbMenuImprime40ColunaCodigo.Index = 2
        Me.PbMenuImprime40ColunaCodigo.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuImprime40ColunaCodigo.Text = "40 Colunas c/ Código"
        '
        'PbMenuExporta
        '
        Me.PbMenuExporta.Index = 1
        Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
        Me.PbMenuExporta.Text = "Exporta"
        '
        'PbMenuExportaExcel
        '
        Me.PbMenuExportaExcel.Index = 0
        Me.PbMenuExportaExcel.Text = "Excel"
        '
        'PbMenuExportaHTML
        '
        Me.PbMenuExportaHTML.Index = 1
        Me.PbMenuExportaHTML.Text = "Html"
        '
        'PbMenuExportaTXT
        '
        Me.PbMenuExportaTXT.Index = 2
        Me.PbMenuExportaTXT.Text = "Txt"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.StiOutlookPanel1)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelLojas)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 643)
        Me.StiOutlookBarInfosProdutos.TabIndex = 454
        '
        'StiOutlookPanel1
        '
        Me.StiOutlookPanel1.Collapsed = False
        Me.StiOutlookPanel1.Controls.Add(Me.GroupBox2)
        Me.StiOutlookPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StiOutlookPanel1.Location = New System.Drawing.Point(0, 580)
        Me.StiOutlookPanel1.Name = "StiOutlookPanel1"
        Me.StiOutlookPanel1.Size = New System.Drawing.Size(270, 22)
        Me.StiOutlookPanel1.TabIndex = 7
        Me.StiOutlookPanel1.Text = "Leiaute"
        Me.StiOutlookPanel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.btFiltrarSelecionaLeiaute)
        Me.GroupBox2.Controls.Add(Me.btFiltrarPadrao)
        Me.GroupBox2.Controls.Add(Me.btSalvaPadrao)
        Me.GroupBox2.Controls.Add(Me.btSalvaLeiaute)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 82)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'btFiltrarSelecionaLeiaute
        '
        Me.btFiltrarSelecionaLeiaute.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrarSelecionaLeiaute.ForeColor = System.Drawing.Color.Navy
        Me.btFiltrarSelecionaLeiaute.Image = Nothing
        Me.btFiltrarSelecionaLeiaute.Location = New System.Drawing.Point(104, 16)
        Me.btFiltrarSelecionaLeiaute.Name = "btFiltrarSelecionaLeiaute"
        Me.btFiltrarSelecionaLeiaute.Size = New System.Drawing.Size(136, 22)
        Me.btFiltrarSelecionaLeiaute.TabIndex = 462
        Me.btFiltrarSelecionaLeiaute.Text = "Filtrar Seleciona Leiaute"
        '
        'btFiltrarPadrao
        '
        Me.btFiltrarPadrao.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrarPadrao.ForeColor = System.Drawing.Color.Navy
        Me.btFiltrarPadrao.Image = Nothing
        Me.btFiltrarPadrao.Location = New System.Drawing.Point(104, 48)
        Me.btFiltrarPadrao.Name = "btFiltrarPadrao"
        Me.btFiltrarPadrao.Size = New System.Drawing.Size(136, 22)
        Me.btFiltrarPadrao.TabIndex = 460
        Me.btFiltrarPadrao.Text = "Filtrar Leiaute Padrão"
        '
        'btSalvaPadrao
        '
        Me.btSalvaPadrao.BackColor = System.Drawing.Color.Transparent
        Me.btSalvaPadrao.ForeColor = System.Drawing.Color.Navy
        Me.btSalvaPadrao.Image = Nothing
        Me.btSalvaPadrao.Location = New System.Drawing.Point(8, 48)
        Me.btSalvaPadrao.Name = "btSalvaPadrao"
        Me.btSalvaPadrao.Size = New System.Drawing.Size(88, 22)
        Me.btSalvaPadrao.TabIndex = 459
        Me.btSalvaPadrao.Text = "Salvar Padrão"
        '
        'btSalvaLeiaute
        '
        Me.btSalvaLeiaute.BackColor = System.Drawing.Color.Transparent
        Me.btSalvaLeiaute.ForeColor = System.Drawing.Color.Navy
        Me.btSalvaLeiaute.Image = Nothing
        Me.btSalvaLeiaute.Location = New System.Drawing.Point(8, 16)
        Me.btSalvaLeiaute.Name = "btSalvaLeiaute"
        Me.btSalvaLeiaute.Size = New System.Drawing.Size(88, 22)
        Me.btSalvaLeiaute.TabIndex = 461
        Me.btSalvaLeiaute.Text = "Salvar Leiaute"
        '
        'OutlookPanelLojas
        '
        Me.OutlookPanelLojas.Collapsed = True
        Me.OutlookPanelLojas.Controls.Add(Me.GridControlLojas)
        Me.OutlookPanelLojas.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelLojas.Location = New System.Drawing.Point(0, 290)
        Me.OutlookPanelLojas.Name = "OutlookPanelLojas"
        Me.OutlookPanelLojas.Size = New System.Drawing.Size(270, 290)
        Me.OutlookPanelLojas.TabIndex = 8
        Me.OutlookPanelLojas.Text = "Lojas"
        '
        'GridControlLojas.EmbeddedNavigator
        '
        Me.GridControlLojas.EmbeddedNavigator.Name = ""
        Me.GridControlLojas.Location = New System.Drawing.Point(8, 29)
        Me.GridControlLojas.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControlLojas.MainView = Me.GridView5
        Me.GridControlLojas.Name = "GridControlLojas"
        Me.GridControlLojas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.GridControlLojas.Size = New System.Drawing.Size(254, 251)
        Me.GridControlLojas.TabIndex = 1
        Me.GridControlLojas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.GridControlLojas
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorzLines = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn5, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "[x]"
        Me.GridColumn2.FieldName = "Marcar"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
    End Sub

End Class
