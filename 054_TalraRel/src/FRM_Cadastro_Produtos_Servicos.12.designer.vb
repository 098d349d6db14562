Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        chkNaoExibirCardapio.Name = "chkNaoExibirCardapio"
        chkNaoExibirCardapio.Size = New System.Drawing.Size(136, 24)
        chkNaoExibirCardapio.TabIndex = 0
        chkNaoExibirCardapio.Text = "Não Exibir no Cardápio"
        chkNaoExibirCardapio.UseVisualStyleBackColor = False
        '
        'imlMenu
        '
        imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        Me.imlMenu.Images.SetKeyName(4, "pwbIdentificadores.Image.gif")
        Me.imlMenu.Images.SetKeyName(5, "PwbVoltaPanels.Image.gif")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnAnterior, Me.btnProximo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuExcluir, Me.btnMenuFocoPesquisa, Me.btnComposicao, Me.btnIdentificadores, Me.btnVoltaPanels, Me.btnMenuExportaBalanca, Me.btnMenuToledo, Me.btnMenuFilizola, Me.btnMenuUrano, Me.btnMenuReajustePreco, Me.btnAtualizaCustoCompostos, Me.btnMenuCopiarEstoqueLoja, Me.btnMenuAdicional, Me.btnMenuOrdenarTouch, Me.btnCalculaMargemLucro, Me.btnMenuCaculaMargemLucro_Produto, Me.btnMenuCaculaMargemLucro_Fixo, Me.btnMontarItensHappyHour, Me.btnFinalizarVigenciaPIS_COFINS_IPI, Me.btnImportarPIS_COFINS_IPI})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 51
        '
        'barMenu
        '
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnterior), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProximo), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnComposicao, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIdentificadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnVoltaPanels), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcluir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFocoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExportaBalanca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReajustePreco), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAtualizaCustoCompostos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiarEstoqueLoja), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAdicional), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOrdenarTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalculaMargemLucro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMontarItensHappyHour), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFinalizarVigenciaPIS_COFINS_IPI), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImportarPIS_COFINS_IPI)})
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
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuExcluir
        '
        Me.btnMenuExcluir.Caption = "Elimina Ficha"
        Me.btnMenuExcluir.Id = 28
        Me.btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuExcluir.Name = "btnMenuExcluir"
        '
        'btnMenuFocoPesquisa
        '
        Me.btnMenuFocoPesquisa.Caption = "Foco Busca"
        Me.btnMenuFocoPesquisa.Id = 29
        Me.btnMenuFocoPesquisa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa"
        '
        'btnMenuExportaBalanca
        '
        Me.btnMenuExportaBalanca.Caption = "Exportar cadastro para balanças"
        Me.btnMenuExportaBalanca.Id = 36
        Me.btnMenuExportaBalanca.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuToledo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFilizola), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuUrano)})
        Me.btnMenuExportaBalanca.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuExportaBalanca.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuExportaBalanca.MenuAppearance.MenuBar.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuExportaBalanca.MenuAppearance.MenuBar.Options.UseForeColor = True
        Me.btnMenuExportaBalanca.Name = "btnMenuExportaBalanca"
        '
        'btnMenuToledo
        '
        Me.btnMenuToledo.Caption = "Toledo"
        Me.btnMenuToledo.Id = 37
        Me.btnMenuToledo.Name = "btnMenuToledo"
        '
        'btnMenuFilizola
        '
        Me.btnMenuFilizola.Caption = "Filizola"
        Me.btnMenuFilizola.Id = 38
        Me.btnMenuFilizola.Name = "btnMenuFilizola"
        '
        'btnMenuUrano
        '
        Me.btnMenuUrano.Caption = "Urano"
        Me.btnMenuUrano.Id = 39
        Me.btnMenuUrano.Name = "btnMenuUrano"
        '
        'btnMenuReajustePreco
        '
        Me.btnMenuReajustePreco.Caption = "Reajustar preços"
        Me.btnMenuReajustePreco.Id = 40
        Me.btnMenuReajustePreco.Name = "btnMenuReajustePreco"
        '
        'btnAtualizaCustoCompostos
        '
        Me.btnAtualizaCustoCompostos.Caption = "Atualizar custo dos produtos compostos"
        Me.btnAtualizaCustoCompostos.Id = 41
        Me.btnAtualizaCustoCompostos.Name = "btnAtualizaCustoCompostos"
        '
        'btnMenuCopiarEstoqueLoja
        '
        Me.btnMenuCopiarEstoqueLoja.Caption = "Copiar estoque para outra loja"
        Me.btnMenuCopiarEstoqueLoja.Id = 42
        Me.btnMenuCopiarEstoqueLoja.Name = "btnMenuCopiarEstoqueLoja"
        '
        'btnMenuAdicional
        '
        Me.btnMenuAdicional.Caption = "Produtos especiais"
        Me.btnMenuAdicional.Id = 43
        Me.btnMenuAdicional.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuAdicional.Name = "btnMenuAdicional"
        '
        'btnMenuOrdenarTouch
        '
        Me.btnMenuOrdenarTouch.Caption = "Ordenação de produtos"
        Me.btnMenuOrdenarTouch.Id = 44
        Me.btnMenuOrdenarTouch.Name = "btnMenuOrdenarTouch"
        '
        'btnCalculaMargemLucro
        '
        Me.btnCalculaMargemLucro.Caption = "Margem de lucro"
        Me.btnCalculaMargemLucro.Id = 45
        Me.btnCalculaMargemLucro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaculaMargemLucro_Produto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaculaMargemLucro_Fixo)})
        Me.btnCalculaMargemLucro.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnCalculaMargemLucro.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnCalculaMargemLucro.Name = "btnCalculaMargemLucro"
        '
        'btnMenuCaculaMargemLucro_Produto
        '
        Me.btnMenuCaculaMargemLucro_Produto.Caption = "por margem produto"
        Me.btnMenuCaculaMargemLucro_Produto.Id = 46
        Me.btnMenuCaculaMargemLucro_Produto.Name = "btnMenuCaculaMargemLucro_Produto"
        '
        'btnMenuCaculaMargemLucro_Fixo
        '
        Me.btnMenuCaculaMargemLucro_Fixo.Caption = "por margem estipulada"
        Me.btnMenuCaculaMargemLucro_Fixo.Id = 47
        Me.btnMenuCaculaMargemLucro_Fixo.Name = "btnMenuCaculaMargemLucro_Fixo"
        '
        'btnMontarItensHappyHour
        '
        Me.btnMontarItensHappyHour.Caption = "Montar Composição Happy Hour"
        Me.btnMontarItensHappyHour.Id = 48
        Me.btnMontarItensHappyHour.Name = "btnMontarItensHappyHour"
        '
        'btnFinalizarVigenciaPIS_COFINS_IPI
        '
        Me.btnFinalizarVigenciaPIS_COFINS_IPI.Caption = "Finalizar Vigência PIS/COFINS/IPI"
        Me.btnFinalizarVigenciaPIS_COFINS_IPI.Id = 49
        Me.btnFinalizarVigenciaPIS_COFINS_IPI.Name = "btnFinalizarVigenciaPIS_COFINS_IPI"
        '
        'btnImportarPIS_COFINS_IPI
        '
        Me.btnImportarPIS_COFINS_IPI.Caption = "Importar PIS/COFINS/IPI"
        Me.btnImportarPIS_COFINS_IPI.Id = 50
        Me.btnImportarPIS_COFINS_IPI.Name = "btnImportarPIS_COFINS_IPI"
        '
        'btnAnterior
        '
        Me.btnAnterior.Caption = "&Anterior"
        Me.btnAnterior.Id = 24
        Me.btnAnterior.ImageIndex = 3
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnProximo
        '
        Me.btnProximo.Caption = "&Próximo"
        Me.btnProximo.Id = 25
        Me.btnProximo.ImageIndex = 1
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnComposicao
        '
        Me.btnComposicao.Caption = "&Composições"
        Me.btnComposicao.Id = 31
        Me.btnComposicao.ImageIndex = 4
        Me.btnComposicao.Name = "btnComposicao"
        '
        'btnIdentificadores
        '
        Me.btnIdentificadores.Caption = "Identificadores"
        Me.btnIdentificadores.Id = 32
        Me.btnIdentificadores.ImageIndex = 4
        Me.btnIdentificadores.Name = "btnIdentificadores"
        Me.btnIdentificadores.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnVoltaPanels
        '
        Me.btnVoltaPanels.Caption = "&Voltar Painéis"
        Me.btnVoltaPanels.Id = 33
        Me.btnVoltaPanels.ImageIndex = 5
        Me.btnVoltaPanels.Name = "btnVoltaPanels"
        Me.btnVoltaPanels.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(794, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(794, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(794, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'btnVoltarPaineis
        '
        Me.btnVoltarPaineis.Caption = "&Voltar Painéis"
        Me.btnVoltarPaineis.Id = 33
        Me.btnVoltarPaineis.ImageIndex = 5
        Me.btnVoltarPaineis.Name = "btnVoltarPaineis"
        Me.btnVoltarPaineis.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 474
        Me.lblBarraRodape.Text = "F2 - Pesquisa (Grupo, Subgrupo, Fornecedor, Unidade)   |   F3 - Inserir   |   F4 - C" & _
            "ancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   "
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Produtos_Servicos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Produtos_Servicos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Produtos"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookForncedor.ResumeLayout(False)
        Me.OutlookForncedor.PerformLayout()
        CType(Me.gcFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPrecoSetor.ResumeLayout(False)
        Me.OutlookPrecoSetor.PerformLayout()
        CType(Me.GridPrecoSetores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelAjustaPreco.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.OutlookPanelFoto.ResumeLayout(False)
        CType(Me.PctProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelHappyHour.ResumeLayout(False)
        Me.OutlookPanelHappyHour.PerformLayout()
        CType(Me.gcItensHappyHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.otlpnlPromocao.ResumeLayout(False)
        Me.otlpnlPromocao.PerformLayout()
        CType(Me.txtPromoHoraFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPromoHoraInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelEntrega.ResumeLayout(False)
        Me.OutlookPanelEntrega.PerformLayout()
        Me.OutlookPanelIntegracao.ResumeLayout(False)
        Me.OutlookPanelIntegracao.PerformLayout()
        Me.OutlookPanelSintegra.ResumeLayout(False)
        Me.OutlookPanelSintegra.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.OutlookPanelPocket.ResumeLayout(False)
        Me.OutlookPanelPocket.PerformLayout()
        Me.PnPrdPocket.ResumeLayout(False)
        Me.OutlookPanelTouch.ResumeLayout(False)
        Me.OutlookPanelTouch.PerformLayout()
        CType(Me.ColorEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.OutlookPanelEstoqueAux.ResumeLayout(False)
        Me.OutlookPanelEstoqueAux.PerformLayout()
        CType(Me.GradeEstoqueAux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookPanel1.ResumeLayout(False)
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelComposicao.ResumeLayout(False)
        CType(Me.gcComposicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewComposicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutlookPanelBalanca.ResumeLayout(False)
        Me.OutlookPanelBalanca.PerformLayout()
        Me.OutlookPanelFiscal.ResumeLayout(False)
        Me.OutlookPanelFiscal.PerformLayout()
        Me.OutlookPanelGeral.ResumeLayout(False)
        Me.OutlookPanelGeral.PerformLayout()
        Me.OutlookPanelEstoque.ResumeLayout(False)
        Me.OutlookPanelEstoque.PerformLayout()
        Me.OutlookPanelProducao.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
