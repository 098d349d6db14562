Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart24()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Geral))
        Me.btnTestarLoginConecta.Image = Nothing
        Me.btnTestarLoginConecta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTestarLoginConecta.Location = New System.Drawing.Point(320, 320)
        Me.btnTestarLoginConecta.Name = "btnTestarLoginConecta"
        Me.btnTestarLoginConecta.Size = New System.Drawing.Size(88, 23)
        Me.btnTestarLoginConecta.TabIndex = 259
        Me.btnTestarLoginConecta.Text = "Testar Login"
        Me.btnTestarLoginConecta.UseVisualStyleBackColor = False
        '
        'lblSenhaConecta
        '
        Me.lblSenhaConecta.BackColor = System.Drawing.Color.Transparent
        Me.lblSenhaConecta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSenhaConecta.ForeColor = System.Drawing.Color.Navy
        Me.lblSenhaConecta.Location = New System.Drawing.Point(16, 70)
        Me.lblSenhaConecta.Name = "lblSenhaConecta"
        Me.lblSenhaConecta.Size = New System.Drawing.Size(96, 20)
        Me.lblSenhaConecta.TabIndex = 262
        Me.lblSenhaConecta.Text = "Senha"
        Me.lblSenhaConecta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUsuarioConecta
        '
        Me.lblUsuarioConecta.BackColor = System.Drawing.Color.Transparent
        Me.lblUsuarioConecta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuarioConecta.ForeColor = System.Drawing.Color.Navy
        Me.lblUsuarioConecta.Location = New System.Drawing.Point(16, 38)
        Me.lblUsuarioConecta.Name = "lblUsuarioConecta"
        Me.lblUsuarioConecta.Size = New System.Drawing.Size(112, 20)
        Me.lblUsuarioConecta.TabIndex = 261
        Me.lblUsuarioConecta.Text = "Usuário"
        Me.lblUsuarioConecta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "GIF"
        '
        'CbNome
        '
        Me.CbNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbNome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNome.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbNome.ForeColor = System.Drawing.Color.Navy
        Me.CbNome.Location = New System.Drawing.Point(328, 4)
        Me.CbNome.Name = "CbNome"
        Me.CbNome.Size = New System.Drawing.Size(168, 23)
        Me.CbNome.TabIndex = 5
        '
        'btnRecarrega
        '
        Me.btnRecarrega.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnRecarrega.Appearance.Options.UseForeColor = True
        Me.btnRecarrega.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnRecarrega.Location = New System.Drawing.Point(593, 4)
        Me.btnRecarrega.Name = "btnRecarrega"
        Me.btnRecarrega.Size = New System.Drawing.Size(64, 22)
        Me.btnRecarrega.TabIndex = 328
        Me.btnRecarrega.Text = "Carregar"
        '
        'chkCompleto
        '
        Me.chkCompleto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCompleto.BackColor = System.Drawing.Color.Transparent
        Me.chkCompleto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkCompleto.ForeColor = System.Drawing.Color.Navy
        Me.chkCompleto.Image = Nothing
        Me.chkCompleto.Location = New System.Drawing.Point(513, 10)
        Me.chkCompleto.Name = "chkCompleto"
        Me.chkCompleto.Size = New System.Drawing.Size(65, 14)
        Me.chkCompleto.TabIndex = 329
        Me.chkCompleto.Text = "Completo"
        Me.chkCompleto.UseVisualStyleBackColor = False
        '
        'TextoNumerico1
        '
        Me.TextoNumerico1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TextoNumerico1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.SISTEMA
        Me.TextoNumerico1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TextoNumerico1.Foco = Controles.TextoNumerico.TipoGotFocus.SOLID
        Me.TextoNumerico1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumerico1.ForeColor = System.Drawing.Color.Navy
        Me.TextoNumerico1.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUM
        Me.TextoNumerico1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ARIAL_BOLD
        Me.TextoNumerico1.Location = New System.Drawing.Point(120, 70)
        Me.TextoNumerico1.MaxLength = 100
        Me.TextoNumerico1.MostrarMensagem = True
        Me.TextoNumerico1.Name = "TextoNumerico1"
        Me.TextoNumerico1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextoNumerico1.Size = New System.Drawing.Size(256, 20)
        Me.TextoNumerico1.TabIndex = 260
        Me.TextoNumerico1.Tag = ""
        '
        'lblTopo
        '
        Me.lblTopo.AutoSize = True
        Me.lblTopo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTopo.ForeColor = System.Drawing.Color.Navy
        Me.lblTopo.Location = New System.Drawing.Point(243, 9)
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.Size = New System.Drawing.Size(80, 13)
        Me.lblTopo.TabIndex = 326
        Me.lblTopo.Text = "Computador:"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl6)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl7)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl8)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl9)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboOperacoes, Me.btnMenuGravar, Me.btnMenuImpressoras, Me.btnMenuTerminais, Me.btnMenuComandasRF, Me.btnFim, Me.btnCadastroSetoresVenda, Me.btnMenuConfiguracoesSAT})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 13
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboOperacoes
        '
        Me.cboOperacoes.Caption = "&Operações"
        Me.cboOperacoes.Id = 0
        Me.cboOperacoes.ImageIndex = 0
        Me.cboOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.LargeImageIndex = 0
        Me.cboOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImpressoras), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTerminais), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuComandasRF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroSetoresVenda), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfiguracoesSAT)})
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboOperacoes.Name = "cboOperacoes"
        Me.cboOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar"
        Me.btnMenuGravar.Id = 6
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuImpressoras
        '
        Me.btnMenuImpressoras.Caption = "Impressoras"
        Me.btnMenuImpressoras.Id = 7
        Me.btnMenuImpressoras.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuImpressoras.Name = "btnMenuImpressoras"
        '
        'btnMenuTerminais
        '
        Me.btnMenuTerminais.Caption = "Terminais"
        Me.btnMenuTerminais.Id = 8
        Me.btnMenuTerminais.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuTerminais.Name = "btnMenuTerminais"
        '
        'btnMenuComandasRF
        '
        Me.btnMenuComandasRF.Caption = "Comandas sem fio"
        Me.btnMenuComandasRF.Id = 9
        Me.btnMenuComandasRF.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuComandasRF.Name = "btnMenuComandasRF"
        '
        'btnCadastroSetoresVenda
        '
        Me.btnCadastroSetoresVenda.Caption = "Cadastro Setores Venda"
        Me.btnCadastroSetoresVenda.Id = 11
        Me.btnCadastroSetoresVenda.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnCadastroSetoresVenda.Name = "btnCadastroSetoresVenda"
        Me.btnCadastroSetoresVenda.ShortcutKeyDisplayString = "F10"
        '
        'btnMenuConfiguracoesSAT
        '
        Me.btnMenuConfiguracoesSAT.Caption = "Configurações SAT"
        Me.btnMenuConfiguracoesSAT.Id = 12
        Me.btnMenuConfiguracoesSAT.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuConfiguracoesSAT.Name = "btnMenuConfiguracoesSAT"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 10
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl6.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl6.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 572)
        Me.BarDockControl7.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl8.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl8.Size = New System.Drawing.Size(0, 535)
        '
        'BarDockControl9
        '
        Me.BarDockControl9.CausesValidation = False
        Me.BarDockControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl9.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl9.Size = New System.Drawing.Size(0, 535)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'XtraGridBlending1
        '
        Me.XtraGridBlending1.GridControl = Me.GridControl1
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        '
        'FRM_Configuracoes_Geral
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTopo)
        Me.Controls.Add(Me.chkCompleto)
        Me.Controls.Add(Me.btnRecarrega)
        Me.Controls.Add(Me.CbNome)
        Me.Controls.Add(Me.TabControlConfiguracoes)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl9)
        Me.Controls.Add(Me.BarDockControl7)
        Me.Controls.Add(Me.BarDockControl6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Configuracoes_Geral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurações Geral"
        CType(Me.TabControlConfiguracoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlConfiguracoes.ResumeLayout(False)
        Me.TabPage_Config_Geral.ResumeLayout(False)
        Me.gbox15.ResumeLayout(False)
        Me.gbox15.PerformLayout()
        CType(Me.chkConcessaoDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbGeral_LogoTipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Vendas.ResumeLayout(False)
        Me.StiGroupBox13.ResumeLayout(False)
        Me.StiGroupBox13.PerformLayout()
        CType(Me.chkVendas_Impressao_Pendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirSomenteCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_RS_Obriga_ID_Consumidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Pedir_Dados_Consumidor_ECF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Optar_Por_Repique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Imprimir_Comprovante_Cancelamento_F9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Trazer_Itens_Como_Transferidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Pede_Senha_Atendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Nao_Carrega_Ultimo_Atendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Tecla_Atalho_Sem_Quantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Checar_Importacao_Funcionario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Procura_Observacao_Codigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Pedir_Senha_Transferencia_Item.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Imprimir_Comprovante_Transferencia_Item.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_CortesiaExclusivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Usar_Observacao_Por_Subgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Checar_Importacao_Clientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Checar_Importacao_Tabela_Precos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Baixar_Estoque_OnLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Senha_Para_Cortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnAssinadas.ResumeLayout(False)
        Me.PnAssinadas.PerformLayout()
        CType(Me.chkVendas_Pedir_Senha_Pendura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnServico.ResumeLayout(False)
        Me.PnServico.PerformLayout()
        CType(Me.chkVendas_GravarServicoComoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Cobrar_Servico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Enter_Para_Cardapio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Codigo_Barras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Pedir_Senha_Cancelamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Pedir_Atendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Controle_Tablita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Ocultar_Detalhes_Mapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Cabecalho_Pedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Nao_Imprimir_ProdutosF3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Bloquear_Enter_Mapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendas_Desconto_Padrao_Somente_Subtotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Cartao_Consumo.ResumeLayout(False)
        Me.StiGroupBox5.ResumeLayout(False)
        Me.StiGroupBox5.PerformLayout()
        Me.StiGroupBox28.ResumeLayout(False)
        CType(Me.chkCartao_Happy_Hour_Habilitado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCartao_Happy_Hour_Fim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCartao_Happy_Hour_Inicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Busca_Telefone_Portaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Cobrar_Servico_Sobre_Consumacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox16.ResumeLayout(False)
        Me.StiGroupBox16.PerformLayout()
        CType(Me.chkCartao_Imprimir_FreePass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_RG_Obrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Enter_Para_Agrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Foto_Portaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBoquetaLimite.ResumeLayout(False)
        Me.PnBoquetaLimite.PerformLayout()
        CType(Me.chkCartao_Limite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBoquetaConsumacao.ResumeLayout(False)
        Me.PnBoquetaConsumacao.PerformLayout()
        CType(Me.chkCartao_Consumacao_Individual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Cobrar_Consumacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_NaoExibir_Total.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Entrar_NoMapa_Sem_Perguntar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Entregar_NaMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Bloquear_Apos_Venda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Gerar_Cartoes_Automatico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Ingresso_Obrigatorio_Portaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Nomes_Recebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Validar_Cartao_Micro_Terminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Necessario_Gerar_Cartoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Cadastrar_Clientes_Mala_Direta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Cadastro_Portaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Cartao_Consumo_2.ResumeLayout(False)
        Me.StiGroupBox21.ResumeLayout(False)
        CType(Me.chkCartao_Controle_Menor_Idade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Ticket_1_a_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox27.ResumeLayout(False)
        CType(Me.chkCartao_Pre_Pago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Conta.ResumeLayout(False)
        Me.StiGroupBox3.ResumeLayout(False)
        Me.StiGroupBox3.PerformLayout()
        CType(Me.chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimeHoraConferenciaProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox40.ResumeLayout(False)
        Me.StiGroupBox40.PerformLayout()
        CType(Me.chkConta_Alertar_Repique_Dinheiro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnIdentificaConsumidor.ResumeLayout(False)
        Me.PnIdentificaConsumidor.PerformLayout()
        CType(Me.chkConta_Identificar_Consumidor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprime_Observacao_Produto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprime_Cupom_Senha_Expandido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprime_Produto_2_Linha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Asterisco_Finaliza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprimir_Primeiro_Pedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Pedir_Senha_Reabertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprimir_Via_Cliente_Conta_Assinada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMsgPromocional.ResumeLayout(False)
        Me.PnMsgPromocional.PerformLayout()
        CType(Me.chkConta_Imprimir_Comprovante_Pagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Contra_Vale_Obrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_NaoPermitir_Fechamento_F5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_NaoPermitir_Fechamento_F4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Exibir_Msg_Troco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprimir_Tempo_Permanencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Pedir_Dados_Cheque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Senha_Para_Fechar_F6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Frase_Servico_NaoObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Exibir_Todos_Atendentes_NaConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Fechar_Para_Operador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Receber_Sem_Imprimir_Produtos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Receber_Sem_Impressao_DeConferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprimir_Produtos_Preco_Zero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Exibir_Fracoes_Conta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConta_Imprimir_Total_Pessoa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Fechamento_Caixa.ResumeLayout(False)
        Me.StiGroupBox7.ResumeLayout(False)
        Me.PnFechamentoFranquia.ResumeLayout(False)
        Me.PnFechamentoFranquia.PerformLayout()
        CType(Me.chkCaixa_Controle_Envio_Fechamento_Franquia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox24.ResumeLayout(False)
        CType(Me.chkReclassProd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Zera_Cupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Arquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnArquivo.ResumeLayout(False)
        Me.PnArquivo.PerformLayout()
        CType(Me.chkCaixa_Copia_Subdiretorio_3_FTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Copia_Subdiretorio_2_FTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Copia_3_FTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerarArquivoFechamentoMDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Copia_2_FTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_FTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Baixar_Estoque_Local.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Manter_Vendas_Local.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFitaCaixa.ResumeLayout(False)
        CType(Me.chkCaixa_Imprimir_Detalhes_Comissoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Venda_Setor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Venda_Hora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Ticket_Medio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Creditos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Cortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Assinada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Detalhes_Sangria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Fechamento_Reduzido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Conciliacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Imprimir_Zera_Caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Nao_Visualizar_Fechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCaixa_Fechamento_Arquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Perifericos.ResumeLayout(False)
        Me.gboxPeriferico.ResumeLayout(False)
        CType(Me.chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIntegracaoCatracaAcesso.ResumeLayout(False)
        Me.gboxIntegracaoCatracaAcesso.PerformLayout()
        Me.PnGECF.ResumeLayout(False)
        Me.PnGECF.PerformLayout()
        CType(Me.chkPerifericos_GECF_Remoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox20.ResumeLayout(False)
        Me.PnDisplayTorre.ResumeLayout(False)
        Me.PnBalanca.ResumeLayout(False)
        Me.PnGaveta.ResumeLayout(False)
        CType(Me.chkPerifericos_Senha_Abertura_Gaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerifericos_Controle_Abertura_Gaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnECF.ResumeLayout(False)
        Me.PnECF.PerformLayout()
        CType(Me.chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerifericos_Imprimir_Conferencia_Produtos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_TEF.ResumeLayout(False)
        Me.StiGroupBox45.ResumeLayout(False)
        Me.pnlTefComanda.ResumeLayout(False)
        Me.StiGroupBox46.ResumeLayout(False)
        Me.StiGroupBox46.PerformLayout()
        CType(Me.chkRecebimentoComanda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTef.ResumeLayout(False)
        Me.PnTEF.ResumeLayout(False)
        Me.PnTEF.PerformLayout()
        CType(Me.chkPerifericos_TEF_Direcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerifericos_TEF_Varios_Cupons_Cartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTefDll.ResumeLayout(False)
        Me.StiGroupBox47.ResumeLayout(False)
        Me.StiGroupBox47.PerformLayout()
        CType(Me.chkTEF_HabilitarCieloPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTEF_PermitirCréditoParcelado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage_Config_Balcao.ResumeLayout(False)
        Me.StiGroupBox1.ResumeLayout(False)
        CType(Me.chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_PedirAtendenteAgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcaoMotivoCancelamentoTouchScreen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox29.ResumeLayout(False)
        CType(Me.chkBalcao_Imprimir_Copa5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Cozinha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Copa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Bar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Perguntar_Nomes_Recebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Digitacao_Codigo_Touch_Screen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Bloquear_Pedido_Pendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox23.ResumeLayout(False)
        Me.StiGroupBox23.PerformLayout()
        CType(Me.chkBalcao_Imprimir_Tickets1a1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Conferencia_ao_Suspender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Imprimir_Todos_Produtos_Relancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Nao_Usar_Observacoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Gravar_Historico_Cancelamentos_Menos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Pedir_Senha_Cancelamentos_Menos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalcao_Pedir_Senha_Cancelamentos_F8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Entregas.ResumeLayout(False)
        Me.StiGroupBox14.ResumeLayout(False)
        Me.StiGroupBox15.ResumeLayout(False)
        Me.StiGroupBox15.PerformLayout()
        CType(Me.chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Imprimir_Conferencia_Finalizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox18.ResumeLayout(False)
        Me.StiGroupBox18.PerformLayout()
        CType(Me.chkEntrega_Habilitar_Entrega_Programada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Alerta_Historico_Cliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox26.ResumeLayout(False)
        Me.StiGroupBox26.PerformLayout()
        CType(Me.chkEntrega_Central_Entega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Usar_Central_Entrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Taxa_Entrega_Quantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Solicitar_Operador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Habilitar_Pedido_Espera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Imprimir_Todos_Produtos_Relancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Usar_Cadastro_Rua_CEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Imprimir_Troco_no_Caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox19.ResumeLayout(False)
        CType(Me.chkEntrega_Imprimir_Cupom_Expedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Imprimir_Dados_Cliente_Pedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMapa.ResumeLayout(False)
        Me.PnMapa.PerformLayout()
        CType(Me.chkEntrega_Taxa_Entrega_Porcentagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox35.ResumeLayout(False)
        Me.StiGroupBox35.PerformLayout()
        CType(Me.chkEntrega_Usar_Controle_Tempo_Pedidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox36.ResumeLayout(False)
        Me.StiGroupBox36.PerformLayout()
        CType(Me.chkEntrega_Avisar_Cliente_Inativo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntrega_Avisar_Aniversariante_Mes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Config_Controles.ResumeLayout(False)
        Me.StiGroupBox6.ResumeLayout(False)
        Me.StiGroupBox6.PerformLayout()
        CType(Me.chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Receber_Com_Enter_telas_Touch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox48.ResumeLayout(False)
        CType(Me.chkEntradaMercadoriaValidarNFeOnline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntradaMercadoriaBaixarXMLNFe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox9.ResumeLayout(False)
        CType(Me.chkBaixarDespedicioFechamentoCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLancarDespedicioCancelamentoItem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.chkControle_NFe_Reclassificacao_Caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Antec_dias_PV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnBloqueioEstoque.ResumeLayout(False)
        CType(Me.chkBloqueio_Vendas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqueio_Pedido_Vendas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqueio_Balcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegiaoObrigatoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox30.ResumeLayout(False)
        CType(Me.chkGeraBlocoHFev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeraBlocoHMensal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraInicioInventarioSPED.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Solicitar_Sangria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Contabilizar_Ticket_Medio_Produto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Senha_Teclado_Virtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox11.ResumeLayout(False)
        CType(Me.chkControle_Copia_Clientes_Local.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Copia_Dados_Local.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPontoImpressao.ResumeLayout(False)
        CType(Me.chkControle_Usar_Copa_5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Usar_Copa_6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Usar_Copa_7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControle_Usar_Copa_8.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
