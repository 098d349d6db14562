Partial Public Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Mapa_Resumo_ECF))
		Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
		Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
		Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
		Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
		Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
		Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtDataFim.Properties.Enabled = False
		Me.txtDataFim.Properties.Mask.BeepOnError = True
		Me.txtDataFim.Properties.ValidateOnEnterKey = True
		Me.txtDataFim.Size = New System.Drawing.Size(88, 19)
		Me.txtDataFim.TabIndex = 1
		Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
		Me.txtDataInicio.EnterMoveNextControl = True
		Me.txtDataInicio.Location = New System.Drawing.Point(16, 32)
		Me.txtDataInicio.Name = "txtDataInicio"
		CType(Me.txtDataInicio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
		Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
		Me.txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
		Me.txtDataInicio.Properties.Appearance.Options.UseFont = True
		Me.txtDataInicio.Properties.Appearance.Options.UseForeColor = True
		Me.txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
		Me.txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
		Me.txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
		Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
		Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
		Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
		Me.txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
		Me.txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
		Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
		Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtDataInicio.Properties.Enabled = False
		Me.txtDataInicio.Properties.Mask.BeepOnError = True
		Me.txtDataInicio.Properties.ValidateOnEnterKey = True
		Me.txtDataInicio.Size = New System.Drawing.Size(88, 19)
		Me.txtDataInicio.TabIndex = 0
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(144, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(40, 16)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "Fim"
		Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
		Me.btFiltrar.Image = Nothing
		Me.btFiltrar.Location = New System.Drawing.Point(184, 64)
		Me.btFiltrar.Name = "btFiltrar"
		Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
		Me.btFiltrar.TabIndex = 2
		Me.btFiltrar.Text = "Filtrar"
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(40, 16)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "Início"
		Me.PbAguarde.Active = False
		Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ThreeDPlus
		Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
		Me.PbAguarde.Bevel = CType(0, Short)
		Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsHasBorder
		Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csSystemSound
		Me.PbAguarde.CornerStyle = "10;10;10;10"
		Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
		Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PbAguarde.DisabledGradient = True
		Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
		Me.PbAguarde.DownGradient = True
		Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
		Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsFlat
		Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.PbAguarde.Gradient = True
		Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.PbAguarde.Location = New System.Drawing.Point(317, 254)
		Me.PbAguarde.Menu = True
		Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsStayPressed
		Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
		Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsHasBorder
		Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
		Me.PbAguarde.MouseInGradient = True
		Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.csSystemSound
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
		Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.AutoDetect
		Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.ThreeDPlus
		Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
		Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bsHasBorder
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
		Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
		Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fsFlat
		Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
		Me.PowerButton2.Gradient = True
		Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
		Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieNone
		Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ieLighten
		Me.PowerButton2.ImageMargins = "5;3;5;5"
		Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
		Me.PowerButton2.Menu = True
		Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsStayPressed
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
		Me.PowerButton2.Size = New System.Drawing.Size(120, 30)
		Me.PowerButton2.TabIndex = 455
		Me.PowerButton2.TabStop = False
		Me.PowerButton2.Text = "&Operações"
		Me.PowerButton2.TextMargins = "16;0;0;0"
		Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.AutoDetect
		Me.PbMenuImprime.Index = 0
		Me.PbMenuImprime.Shortcut = System.Windows.Forms.Shortcut.F2
		Me.PbMenuImprime.Text = "Imprimir"
		Me.PbMenuExporta.Index = 1
		Me.PbMenuExporta.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportaExcel, Me.PbMenuExportaHTML, Me.PbMenuExportaTXT})
		Me.PbMenuExporta.Text = "Exportar"
		Me.PbMenuExportaExcel.Index = 0
		Me.PbMenuExportaExcel.Text = "Excel"
		Me.PbMenuExportaHTML.Index = 1
		Me.PbMenuExportaHTML.Text = "Html"
		Me.PbMenuExportaTXT.Index = 2
		Me.PbMenuExportaTXT.Text = "Txt"
		Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Appearance.Options.UseBackColor = True
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.ClientSize = New System.Drawing.Size(1018, 559)
		Me.ControlBox = False
		Me.Controls.Add(Me.PowerButton2)
		Me.Controls.Add(Me.PbAguarde)
		Me.Controls.Add(Me.PbMenuFim)
		Me.Controls.Add(Me.PowerButton6)
		Me.Controls.Add(Me.PowerButton1)
		Me.Controls.Add(Me.PbBarraRodape)
		Me.Controls.Add(Me.PowerButton7)
		Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
		Me.Controls.Add(Me.PanelControl1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MinimizeBox = False
		Me.Name = "FRM_Relatorio_Mapa_Resumo_ECF"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Relatório Mapa Resumo de Equipamento de Controle Fiscal"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl1.ResumeLayout(False)
		CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
		Me.OutlookPanelLojas.ResumeLayout(False)
		CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.OutlookPanelPeriodo.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
