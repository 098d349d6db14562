Partial Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Movimento_Cofre))
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbAguarde.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbAguarde.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(173, 328)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 453
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, consultando servidor"
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PwbOperacoes
        '
        Me.PwbOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PwbOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwbOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwbOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PwbOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PwbOperacoes.DisabledGradient = True
        Me.PwbOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwbOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwbOperacoes.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PwbOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwbOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwbOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperacoes.DownGradient = True
        Me.PwbOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwbOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwbOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PwbOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PwbOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PwbOperacoes.Gradient = True
        Me.PwbOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PwbOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PwbOperacoes.Image = CType(resources.GetObject("PwbOperacoes.Image"), System.Drawing.Image)
        Me.PwbOperacoes.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PwbOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PwbOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PwbOperacoes.ImageMargins = "5;3;5;5"
        Me.PwbOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PwbOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PwbOperacoes.Menu = True
        Me.PwbOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PwbOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuImprime, Me.PbMenuExporta, Me.PbMenuFinalizar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuCancelar})
        Me.PwbOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwbOperacoes.MenuSidebar = True
        Me.PwbOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwbOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbOperacoes.MouseInGradient = True
        Me.PwbOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PwbOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PwbOperacoes.Name = "PwbOperacoes"
        Me.PwbOperacoes.ShowDefaultBorder = False
        Me.PwbOperacoes.Size = New System.Drawing.Size(120, 30)
        Me.PwbOperacoes.TabIndex = 455
        Me.PwbOperacoes.TabStop = False
        Me.PwbOperacoes.Text = "&Operações"
        Me.PwbOperacoes.TextMargins = "16;0;0;0"
        Me.PwbOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuImprime
        '
        Me.PbMenuImprime.Index = 0
        Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuImprime.Text = "Imprimir"
        '
        'PbMenuExporta
        '
        Me.PbMenuExporta.Index = 1
        Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
        Me.PbMenuExporta.Text = "Exportar"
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
        'PbMenuFinalizar
        '
        Me.PbMenuFinalizar.Index = 2
        Me.PbMenuFinalizar.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuFinalizar.Text = "Finalizar"
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Index = 3
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar"
        '
        'PbMenuExcluir
        '
        Me.PbMenuExcluir.Index = 4
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.Text = "Excluir"
        '
        'PbMenuCancelar
        '
        Me.PbMenuCancelar.Index = 5
        Me.PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancelar.Text = "Cancelar"
        '
        'gcCampo
        '
        Me.gcCampo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcCampo.EmbeddedNavigator.Name = ""
        Me.gcCampo.Location = New System.Drawing.Point(20, 48)
        Me.gcCampo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcCampo.MainView = Me.GridView1
        Me.gcCampo.Name = "gcCampo"
        Me.gcCampo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit2})
        Me.gcCampo.Size = New System.Drawing.Size(696, 216)
        Me.gcCampo.TabIndex = 456
        Me.gcCampo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.gcCampo.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseFont = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseFont = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.Options.UseTextOptions = True
        Me.GridView1.Appearance.Preview.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView1.AppearancePrint.Lines.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Lines.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.OddRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView1.AppearancePrint.OddRow.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.GridView1.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.OddRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Preview.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Preview.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Preview.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Row.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaNumeroUm, Me.ColunaCampoUm, Me.ColunaValorUm, Me.ColunaSpace, Me.ColunaNumeroDois, Me.ColunaCampoDois, Me.ColunaValorDois})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.gcCampo
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Arraste a coluna aqui para agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "Código Atendimento", Nothing, "   Total: {0:n0}")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.ExpandAllGroups = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintFooter = False
        Me.GridView1.OptionsPrint.PrintGroupFooter = False
        Me.GridView1.OptionsPrint.PrintHeader = False
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        '
        'ColunaNumeroUm
        '
        Me.ColunaNumeroUm.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNumeroUm.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroUm.AppearanceCell.Options.UseFont = True
        Me.ColunaNumeroUm.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroUm.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNumeroUm.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroUm.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaNumeroUm.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNumeroUm.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroUm.AppearanceHeader.Options.UseFont = True
        Me.ColunaNumeroUm.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroUm.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroUm.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroUm.FieldName = "Numero Um"
        Me.ColunaNumeroUm.Name = "ColunaNumeroUm"
        Me.ColunaNumeroUm.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroUm.OptionsColumn.AllowFocus = False
        Me.ColunaNumeroUm.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroUm.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNumeroUm.OptionsFilter.AllowFilter = False
        Me.ColunaNumeroUm.Visible = True
        Me.ColunaNumeroUm.VisibleIndex = 0
        Me.ColunaNumeroUm.Width = 38
        '
        'ColunaCampoUm
        '
        Me.ColunaCampoUm.AppearanceCell.BorderColor = System.Drawing.Color.Navy
        Me.ColunaCampoUm.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCampoUm.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCampoUm.AppearanceCell.Options.UseFont = True
        Me.ColunaCampoUm.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCampoUm.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCampoUm.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCampoUm.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaCampoUm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaCampoUm.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCampoUm.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCampoUm.AppearanceHeader.Options.UseFont = True
        Me.ColunaCampoUm.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCampoUm.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCampoUm.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCampoUm.Caption = "Campo 1"
        Me.ColunaCampoUm.ColumnEdit = Me.RepositoryItemMemoEdit2
        Me.ColunaCampoUm.FieldName = "Campo Um"
        Me.ColunaCampoUm.Name = "ColunaCampoUm"
        Me.ColunaCampoUm.OptionsColumn.AllowEdit = False
        Me.ColunaCampoUm.OptionsColumn.AllowFocus = False
        Me.ColunaCampoUm.OptionsColumn.ReadOnly = True
        Me.ColunaCampoUm.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCampoUm.OptionsFilter.AllowFilter = False
        Me.ColunaCampoUm.Visible = True
        Me.ColunaCampoUm.VisibleIndex = 1
        Me.ColunaCampoUm.Width = 300
        '
        'RepositoryItemMemoEdit2
        '
        Me.RepositoryItemMemoEdit2.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemMemoEdit2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemMemoEdit2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemMemoEdit2.Name = "RepositoryItemMemoEdit2"
        '
        'ColunaValorUm
        '
        Me.ColunaValorUm.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaValorUm.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorUm.AppearanceCell.Options.UseFont = True
        Me.ColunaValorUm.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorUm.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorUm.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorUm.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaValorUm.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaValorUm.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorUm.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorUm.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaValorUm.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorUm.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorUm.Caption = "Valor 1"
        Me.ColunaValorUm.FieldName = "Valor Um"
        Me.ColunaValorUm.Name = "ColunaValorUm"
        Me.ColunaValorUm.OptionsColumn.AllowEdit = False
        Me.ColunaValorUm.OptionsColumn.AllowFocus = False
        Me.ColunaValorUm.OptionsColumn.ReadOnly = True
        Me.ColunaValorUm.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorUm.OptionsFilter.AllowFilter = False
        Me.ColunaValorUm.Visible = True
        Me.ColunaValorUm.VisibleIndex = 2
        Me.ColunaValorUm.Width = 100
        '
        'ColunaSpace
        '
        Me.ColunaSpace.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSpace.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSpace.AppearanceCell.Options.UseFont = True
        Me.ColunaSpace.AppearanceCell.Options.UseForeColor = True
        Me.ColunaSpace.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaSpace.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSpace.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaSpace.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaSpace.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaSpace.AppearanceHeader.Options.UseFont = True
        Me.ColunaSpace.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaSpace.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaSpace.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaSpace.FieldName = "Space"
        Me.ColunaSpace.Name = "ColunaSpace"
        Me.ColunaSpace.OptionsColumn.AllowEdit = False
        Me.ColunaSpace.OptionsColumn.AllowFocus = False
        Me.ColunaSpace.OptionsColumn.ReadOnly = True
        Me.ColunaSpace.OptionsFilter.AllowAutoFilter = False
        Me.ColunaSpace.OptionsFilter.AllowFilter = False
        Me.ColunaSpace.Visible = True
        Me.ColunaSpace.VisibleIndex = 3
        Me.ColunaSpace.Width = 24
        '
        'ColunaNumeroDois
        '
        Me.ColunaNumeroDois.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNumeroDois.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroDois.AppearanceCell.Options.UseFont = True
        Me.ColunaNumeroDois.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroDois.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNumeroDois.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroDois.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaNumeroDois.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNumeroDois.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroDois.AppearanceHeader.Options.UseFont = True
        Me.ColunaNumeroDois.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroDois.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroDois.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroDois.FieldName = "Numero Dois"
        Me.ColunaNumeroDois.Name = "ColunaNumeroDois"
        Me.ColunaNumeroDois.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroDois.OptionsColumn.AllowFocus = False
        Me.ColunaNumeroDois.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroDois.OptionsFilter.AllowAutoFilter = False
        Me.ColunaNumeroDois.OptionsFilter.AllowFilter = False
        Me.ColunaNumeroDois.Visible = True
        Me.ColunaNumeroDois.VisibleIndex = 4
        Me.ColunaNumeroDois.Width = 35
        '
        'ColunaCampoDois
        '
        Me.ColunaCampoDois.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCampoDois.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCampoDois.AppearanceCell.Options.UseFont = True
        Me.ColunaCampoDois.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCampoDois.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCampoDois.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCampoDois.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaCampoDois.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ColunaCampoDois.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaCampoDois.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCampoDois.AppearanceHeader.Options.UseFont = True
        Me.ColunaCampoDois.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCampoDois.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCampoDois.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCampoDois.Caption = "Campo 2"
        Me.ColunaCampoDois.ColumnEdit = Me.RepositoryItemMemoEdit2
        Me.ColunaCampoDois.FieldName = "Campo Dois"
        Me.ColunaCampoDois.Name = "ColunaCampoDois"
        Me.ColunaCampoDois.OptionsColumn.AllowEdit = False
        Me.ColunaCampoDois.OptionsColumn.AllowFocus = False
        Me.ColunaCampoDois.OptionsColumn.ReadOnly = True
        Me.ColunaCampoDois.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCampoDois.OptionsFilter.AllowFilter = False
        Me.ColunaCampoDois.Visible = True
        Me.ColunaCampoDois.VisibleIndex = 5
        Me.ColunaCampoDois.Width = 300
        '
        'ColunaValorDois
        '
        Me.ColunaValorDois.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaValorDois.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorDois.AppearanceCell.Options.UseFont = True
        Me.ColunaValorDois.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorDois.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorDois.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorDois.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColunaValorDois.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaValorDois.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorDois.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorDois.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaValorDois.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorDois.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorDois.Caption = "Valor 2"
        Me.ColunaValorDois.FieldName = "Valor Dois"
        Me.ColunaValorDois.Name = "ColunaValorDois"
        Me.ColunaValorDois.OptionsColumn.AllowEdit = False
        Me.ColunaValorDois.OptionsColumn.AllowFocus = False
        Me.ColunaValorDois.OptionsColumn.ReadOnly = True
        Me.ColunaValorDois.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorDois.OptionsFilter.AllowFilter = False
        Me.ColunaValorDois.Visible = True
        Me.ColunaValorDois.VisibleIndex = 6
        Me.ColunaValorDois.Width = 100
        '
        'FRM_Relatorio_Movimento_Cofre
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwbOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PbAguarde)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gcCampo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Movimento_Cofre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Movimentação de Cofre"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.gboxDois.ResumeLayout(False)
        Me.gboxUm.ResumeLayout(False)
        Me.gboxTres.ResumeLayout(False)
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.outlookHistorico.ResumeLayout(False)
        Me.gboxHistorico.ResumeLayout(False)
        Me.outlookVendas.ResumeLayout(False)
        Me.gboxVendas.ResumeLayout(False)
        Me.outlookOutro.ResumeLayout(False)
        Me.gboxOutro.ResumeLayout(False)
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCampo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
