Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Ultima_Z))
        Me.ColunaMarcaECF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaMarcaECF.Visible = True
        Me.ColunaMarcaECF.VisibleIndex = 3
        Me.ColunaMarcaECF.Width = 100
        Me.ColunaModeloECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaModeloECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaModeloECF.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaModeloECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaModeloECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaModeloECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaModeloECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaModeloECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaModeloECF.Caption = "Modelo ECF"
        Me.ColunaModeloECF.FieldName = "Modelo ECF"
        Me.ColunaModeloECF.Name = "ColunaModeloECF"
        Me.ColunaModeloECF.OptionsColumn.AllowEdit = False
        Me.ColunaModeloECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaModeloECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaModeloECF.OptionsColumn.ReadOnly = True
        Me.ColunaModeloECF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaModeloECF.Visible = True
        Me.ColunaModeloECF.VisibleIndex = 4
        Me.ColunaModeloECF.Width = 98
        Me.ColunaTipoECF.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipoECF.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTipoECF.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTipoECF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTipoECF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipoECF.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaTipoECF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTipoECF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTipoECF.Caption = "Tipo ECF"
        Me.ColunaTipoECF.FieldName = "Tipo ECF"
        Me.ColunaTipoECF.Name = "ColunaTipoECF"
        Me.ColunaTipoECF.OptionsColumn.AllowEdit = False
        Me.ColunaTipoECF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipoECF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTipoECF.OptionsColumn.ReadOnly = True
        Me.ColunaTipoECF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaTipoECF.Visible = True
        Me.ColunaTipoECF.VisibleIndex = 5
        Me.ColunaTipoECF.Width = 91
        Me.ColunaCOO.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCOO.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCOO.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCOO.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCOO.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.Caption = "COO"
        Me.ColunaCOO.FieldName = "COO"
        Me.ColunaCOO.Name = "ColunaCOO"
        Me.ColunaCOO.OptionsColumn.AllowEdit = False
        Me.ColunaCOO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.ReadOnly = True
        Me.ColunaCOO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaCOO.Visible = True
        Me.ColunaCOO.VisibleIndex = 6
        Me.ColunaCOO.Width = 70
        Me.ColunaCRO.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRO.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCRO.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCRO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCRO.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRO.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCRO.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCRO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCRO.Caption = "CRO"
        Me.ColunaCRO.FieldName = "CRO"
        Me.ColunaCRO.Name = "ColunaCRO"
        Me.ColunaCRO.OptionsColumn.AllowEdit = False
        Me.ColunaCRO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCRO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCRO.OptionsColumn.ReadOnly = True
        Me.ColunaCRO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaCRO.Visible = True
        Me.ColunaCRO.VisibleIndex = 7
        Me.ColunaCRO.Width = 66
        Me.ColunaCRZ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRZ.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCRZ.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCRZ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCRZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCRZ.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCRZ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCRZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCRZ.Caption = "CRZ"
        Me.ColunaCRZ.FieldName = "CRZ"
        Me.ColunaCRZ.Name = "ColunaCRZ"
        Me.ColunaCRZ.OptionsColumn.AllowEdit = False
        Me.ColunaCRZ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCRZ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCRZ.OptionsColumn.ReadOnly = True
        Me.ColunaCRZ.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaCRZ.Visible = True
        Me.ColunaCRZ.VisibleIndex = 8
        Me.ColunaCRZ.Width = 68
        Me.ColunaDataHoraEmissaoZ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataHoraEmissaoZ.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataHoraEmissaoZ.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHoraEmissaoZ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraEmissaoZ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataHoraEmissaoZ.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaDataHoraEmissaoZ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHoraEmissaoZ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraEmissaoZ.Caption = "Data/Hora Z"
        Me.ColunaDataHoraEmissaoZ.FieldName = "Data/Hora Emissao Z"
        Me.ColunaDataHoraEmissaoZ.Name = "ColunaDataHoraEmissaoZ"
        Me.ColunaDataHoraEmissaoZ.OptionsColumn.AllowEdit = False
        Me.ColunaDataHoraEmissaoZ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHoraEmissaoZ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHoraEmissaoZ.OptionsColumn.ReadOnly = True
        Me.ColunaDataHoraEmissaoZ.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaDataHoraEmissaoZ.Visible = True
        Me.ColunaDataHoraEmissaoZ.VisibleIndex = 9
        Me.ColunaDataHoraEmissaoZ.Width = 104
        Me.ColunaNumeroCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNumeroCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNumeroCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroCaixa.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNumeroCaixa.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaNumeroCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNumeroCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNumeroCaixa.Caption = "Nº Caixa"
        Me.ColunaNumeroCaixa.FieldName = "Nº Caixa"
        Me.ColunaNumeroCaixa.Name = "ColunaNumeroCaixa"
        Me.ColunaNumeroCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaNumeroCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNumeroCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaNumeroCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.ColunaNumeroCaixa.Visible = True
        Me.ColunaNumeroCaixa.VisibleIndex = 10
        Me.ColunaNumeroCaixa.Width = 83
        Me.ColunaID.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaID.AppearanceCell.Options.UseForeColor = True
        Me.ColunaID.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaID.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaID.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaID.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaID.Caption = "ID"
        Me.ColunaID.FieldName = "ID"
        Me.ColunaID.Name = "ColunaID"
        Me.ColunaID.OptionsColumn.AllowEdit = False
        Me.ColunaID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaID.OptionsColumn.ReadOnly = True
        Me.ColunaID.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Equals]
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(True, Object), 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.Navy
        Me.lblID.Location = New System.Drawing.Point(707, 15)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(64, 12)
        Me.lblID.TabIndex = 221
        Me.lblID.Text = "123"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblID.Visible = False
        Me.chkManual.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkManual.ForeColor = System.Drawing.Color.Navy
        Me.chkManual.Image = Nothing
        Me.chkManual.Location = New System.Drawing.Point(618, 12)
        Me.chkManual.Name = "chkManual"
        Me.chkManual.Size = New System.Drawing.Size(64, 16)
        Me.chkManual.TabIndex = 376
        Me.chkManual.Text = "Manual"
        Me.chkManual.Visible = False
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.btnGerarLivrosFiscaisReducao})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 32
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGerarLivrosFiscaisReducao)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        Me.btnGerarLivrosFiscaisReducao.Caption = "Gerar livros fiscais Redução"
        Me.btnGerarLivrosFiscaisReducao.Id = 31
        Me.btnGerarLivrosFiscaisReducao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnGerarLivrosFiscaisReducao.Name = "btnGerarLivrosFiscaisReducao"
        Me.btnAnterior.Caption = "&Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 3
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.btnProximo.Caption = "&Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 1
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1018, 37)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 707)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1018, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 670)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1018, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 670)
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.lblCtrlRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblCtrlRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblCtrlRodape.Location = New System.Drawing.Point(8, 688)
        Me.lblCtrlRodape.Name = "lblCtrlRodape"
        Me.lblCtrlRodape.Size = New System.Drawing.Size(396, 14)
        Me.lblCtrlRodape.TabIndex = 381
        Me.lblCtrlRodape.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco" & _
            " Busca   "
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCtrlRodape)
        Me.Controls.Add(Me.chkManual)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Ultima_Z"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Dados de Redução Z"
        Me.panelDataGrid.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtHoraEmissaoZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraSoftwareBasico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
