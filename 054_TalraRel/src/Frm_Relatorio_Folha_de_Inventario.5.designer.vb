Partial Class FRM_Relatorio_Folha_de_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorio_Folha_de_Inventario))
        Me.chkTotalizadoParcial.Properties.Appearance.Options.UseForeColor = True
        Me.chkTotalizadoParcial.Properties.Caption = "Totalizador Parcial"
        Me.chkTotalizadoParcial.Size = New System.Drawing.Size(112, 19)
        Me.chkTotalizadoParcial.TabIndex = 16
        Me.txtDataInicio.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(6, 32)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtDataInicio.Size = New System.Drawing.Size(88, 20)
        Me.txtDataInicio.TabIndex = 0
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Início"
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(200, 30)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        Me.txtDataFim.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(105, 32)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtDataFim.Size = New System.Drawing.Size(88, 20)
        Me.txtDataFim.TabIndex = 1
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(105, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Fim"
        Me.chkPrecoMedio.EditValue = True
        Me.chkPrecoMedio.Location = New System.Drawing.Point(14, 68)
        Me.chkPrecoMedio.Name = "chkPrecoMedio"
        Me.chkPrecoMedio.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrecoMedio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPrecoMedio.Properties.Appearance.Options.UseFont = True
        Me.chkPrecoMedio.Properties.Appearance.Options.UseForeColor = True
        Me.chkPrecoMedio.Properties.Caption = "Preço Médio"
        Me.chkPrecoMedio.Size = New System.Drawing.Size(80, 19)
        Me.chkPrecoMedio.TabIndex = 15
        Me.chkPrecoUltimo.Location = New System.Drawing.Point(142, 68)
        Me.chkPrecoUltimo.Name = "chkPrecoUltimo"
        Me.chkPrecoUltimo.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrecoUltimo.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPrecoUltimo.Properties.Appearance.Options.UseFont = True
        Me.chkPrecoUltimo.Properties.Appearance.Options.UseForeColor = True
        Me.chkPrecoUltimo.Properties.Caption = "Ultimo Preço"
        Me.chkPrecoUltimo.Size = New System.Drawing.Size(80, 19)
        Me.chkPrecoUltimo.TabIndex = 15
        Me.chk_Detalhe_Data.EditValue = True
        Me.chk_Detalhe_Data.Location = New System.Drawing.Point(142, 92)
        Me.chk_Detalhe_Data.Name = "chk_Detalhe_Data"
        Me.chk_Detalhe_Data.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Detalhe_Data.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chk_Detalhe_Data.Properties.Appearance.Options.UseFont = True
        Me.chk_Detalhe_Data.Properties.Appearance.Options.UseForeColor = True
        Me.chk_Detalhe_Data.Properties.Caption = "Detalhado"
        Me.chk_Detalhe_Data.Size = New System.Drawing.Size(72, 19)
        Me.chk_Detalhe_Data.TabIndex = 15
        'ColFornecedorMarcado
        Me.ColFornecedorMarcado.Caption = "[x]"
        Me.ColFornecedorMarcado.FieldName = "Marcado"
        Me.ColFornecedorMarcado.Name = "ColFornecedorMarcado"
        Me.ColFornecedorMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedorMarcado.OptionsColumn.AllowMove = False
        Me.ColFornecedorMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedorMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColFornecedorMarcado.Visible = True
        Me.ColFornecedorMarcado.VisibleIndex = 0
        Me.ColFornecedorMarcado.Width = 58
        'ColFornecedor
        Me.ColFornecedor.Caption = "Fornecedor"
        Me.ColFornecedor.FieldName = "Fornecedor"
        Me.ColFornecedor.Name = "ColFornecedor"
        Me.ColFornecedor.OptionsColumn.AllowEdit = False
        Me.ColFornecedor.OptionsColumn.AllowFocus = False
        Me.ColFornecedor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFornecedor.OptionsColumn.AllowMove = False
        Me.ColFornecedor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFornecedor.OptionsColumn.ReadOnly = True
        Me.ColFornecedor.OptionsFilter.AllowFilter = False
        Me.ColFornecedor.Visible = True
        Me.ColFornecedor.VisibleIndex = 1
        Me.ColFornecedor.Width = 172
        'ColSubgrupoMarcado
        Me.ColSubgrupoMarcado.Caption = "[x]"
        Me.ColSubgrupoMarcado.FieldName = "Marcado"
        Me.ColSubgrupoMarcado.Name = "ColSubgrupoMarcado"
        Me.ColSubgrupoMarcado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupoMarcado.OptionsColumn.AllowMove = False
        Me.ColSubgrupoMarcado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupoMarcado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColSubgrupoMarcado.Visible = True
        Me.ColSubgrupoMarcado.VisibleIndex = 0
        Me.ColSubgrupoMarcado.Width = 58
        'ColSubgrupo
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSubgrupo.OptionsColumn.AllowMove = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColSubgrupo.Visible = True
        Me.ColSubgrupo.VisibleIndex = 1
        Me.ColSubgrupo.Width = 172
        'lblAguarde
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(317, 328)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 517
        Me.lblAguarde.Text = "Aguarde, consultando servidor"
        Me.lblAguarde.Visible = False
        'lblRodape
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 690)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 522
        Me.lblRodape.Text = "F2 - Imprime"
        'dlfMenu
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        'bmrMenu
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnOk, Me.btnMenuOperacoes, Me.btnMenuImprime, Me.btnMenuExportar, Me.btnMenuExportaExcel, Me.btnMenuExportaHtml, Me.btnMenuExportaTxt})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 44
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        'barMenu
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        'btnMenuOperacoes
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 38
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'btnMenuImprime
        Me.btnMenuImprime.Caption = "Imprime"
        Me.btnMenuImprime.Id = 39
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        'btnMenuExportar
        Me.btnMenuExportar.Caption = "Exporta"
        Me.btnMenuExportar.Id = 40
        Me.btnMenuExportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaTxt)})
        Me.btnMenuExportar.Name = "btnMenuExportar"
        'btnMenuExportaExcel
        Me.btnMenuExportaExcel.Caption = "Excel"
        Me.btnMenuExportaExcel.Id = 41
        Me.btnMenuExportaExcel.Name = "btnMenuExportaExcel"
        'btnMenuExportaHtml
        Me.btnMenuExportaHtml.Caption = "Html"
        Me.btnMenuExportaHtml.Id = 42
        Me.btnMenuExportaHtml.Name = "btnMenuExportaHtml"
        'btnMenuExportaTxt
        Me.btnMenuExportaTxt.Caption = "Texto"
        Me.btnMenuExportaTxt.Id = 43
        Me.btnMenuExportaTxt.Name = "btnMenuExportaTxt"
        'btnFim
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'BarDockControl1
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        'BarDockControl2
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 707)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        'BarDockControl3
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 670)
        'BarDockControl4
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 670)
        'imlMenu
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        'btnOk
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 24
        Me.btnOk.Name = "btnOk"
        'RepositoryItemImageEdit1
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        'RepositoryItemTextEdit3
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        'FRM_Relatorio_Folha_de_Inventario
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Relatorio_Folha_de_Inventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Folha de Inventário ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelLojas.ResumeLayout(False)
        CType(Me.GridControlLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelFro.ResumeLayout(False)
        CType(Me.chkFornecedorSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFornecedorTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelSubgrupo.ResumeLayout(False)
        CType(Me.chkSubgrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubgrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSubgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelGrupo.ResumeLayout(False)
        CType(Me.chkGrupoTodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrupoSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelProdutos.ResumeLayout(False)
        Me.gbxProdutos.ResumeLayout(False)
        Me.gbxProdutos.PerformLayout()
        CType(Me.chkIntervaloCodigos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelPeriodo.ResumeLayout(False)
        Me.chkTotalizadorParcial.ResumeLayout(False)
        CType(Me.chkTotalizadoParcial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrecoMedio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrecoUltimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Detalhe_Data.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
