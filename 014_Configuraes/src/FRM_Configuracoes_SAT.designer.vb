Partial Class FRM_Configuracoes_SAT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_SAT))
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuSat = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuSAT_ConsultarSAT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_TesteFimAFim = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_ConsultarStatusOperacional = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_AtualizarSoftwareBasico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_ExtrairLogs = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_BloquearSAT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSAT_DesbloquearSAT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.cbModeloSat = New Stimulsoft.Controls.StiComboBox()
        Me.lblModeloSAT = New System.Windows.Forms.Label()
        Me.tabTrocarCodigoAtivacao = New DevExpress.XtraTab.XtraTabPage()
        Me.StiGroupBox2 = New Stimulsoft.Controls.StiGroupBox()
        Me.btnTrocar = New Stimulsoft.Controls.StiButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtConfirmarNovoCodigoDeAtivacao = New Controles.TextoNumerico()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtNovoCodigoDeAtivacao = New Controles.TextoNumerico()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao = New Controles.TextoNumerico()
        Me.StiGroupBox3 = New Stimulsoft.Controls.StiGroupBox()
        Me.rbCodigoDeAtivacaoDeEmergencia = New System.Windows.Forms.RadioButton()
        Me.rbCodigoDeAtivacao = New System.Windows.Forms.RadioButton()
        Me.tabInterfaceRede = New DevExpress.XtraTab.XtraTabPage()
        Me.gbIntefaceRede = New Stimulsoft.Controls.StiGroupBox()
        Me.btnConfigurar = New Stimulsoft.Controls.StiButton()
        Me.btnConfigurarProxy = New Stimulsoft.Controls.StiButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDNS2 = New Controles.TextoNumerico()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDNS1 = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtGateway = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMascara = New Controles.TextoNumerico()
        Me.txtSenha = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbSeguranca = New Stimulsoft.Controls.StiComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIP = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomeDaRedeSemFio = New Controles.TextoNumerico()
        Me.cbTipoDaLan = New Stimulsoft.Controls.StiComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbTipoDeInterfaceDeRede = New Stimulsoft.Controls.StiComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigoAtivacao_InterfaceDeRede = New Controles.TextoNumerico()
        Me.tabParametrosGerais = New DevExpress.XtraTab.XtraTabPage()
        Me.gbTela = New Stimulsoft.Controls.StiGroupBox()
        Me.chkAmbienteHomologacao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtAssinaturaDigitalHomologacao = New Controles.TextoNumerico()
        Me.lblAssinaturaDigitalHomologacao = New System.Windows.Forms.Label()
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao = New Controles.TextoNumerico()
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao = New System.Windows.Forms.Label()
        Me.txtVersaoLayout = New Controles.TextoNumerico()
        Me.lblVersaoLayout = New System.Windows.Forms.Label()
        Me.txtNomeDLL = New Controles.TextoNumerico()
        Me.lblNomeDLL = New System.Windows.Forms.Label()
        Me.txtCaminhoRetorno = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkPerguntarImpressoReduzido = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoAtivacao = New Controles.TextoNumerico()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbPortaSerialSat = New Stimulsoft.Controls.StiComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnSelecionarImagem = New Stimulsoft.Controls.StiButton()
        Me.chkApresentarTextoLeiOlhoNoImposto = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCaminhoBackupExtratos = New Controles.TextoNumerico()
        Me.pbLogomarca = New System.Windows.Forms.PictureBox()
        Me.chkExibirLogomarca = New DevExpress.XtraEditors.CheckEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tabAtivarSAT = New DevExpress.XtraTab.XtraTabPage()
        Me.StiGroupBox4 = New Stimulsoft.Controls.StiGroupBox()
        Me.btnGerarAssinatura = New Stimulsoft.Controls.StiButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCNPJLoja = New Controles.TextoNumerico()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtAssinaturaDigitalCNPJs = New System.Windows.Forms.TextBox()
        Me.btnOK = New Stimulsoft.Controls.StiButton()
        Me.StiGroupBox5 = New Stimulsoft.Controls.StiGroupBox()
        Me.rbRenovarCertificado = New System.Windows.Forms.RadioButton()
        Me.rbICPBrasil = New System.Windows.Forms.RadioButton()
        Me.rbACSat = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT = New Controles.TextoNumerico()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCodigoAtivacao_AtivarSAT = New Controles.TextoNumerico()
        Me.tab = New DevExpress.XtraTab.XtraTabControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTrocarCodigoAtivacao.SuspendLayout()
        Me.StiGroupBox2.SuspendLayout()
        Me.StiGroupBox3.SuspendLayout()
        Me.tabInterfaceRede.SuspendLayout()
        Me.gbIntefaceRede.SuspendLayout()
        Me.tabParametrosGerais.SuspendLayout()
        Me.gbTela.SuspendLayout()
        CType(Me.chkAmbienteHomologacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPerguntarImpressoReduzido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkApresentarTextoLeiOlhoNoImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogomarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExibirLogomarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAtivarSAT.SuspendLayout()
        Me.StiGroupBox4.SuspendLayout()
        Me.StiGroupBox5.SuspendLayout()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.SuspendLayout()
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
        Me.bmrMenu.Images = Me.ImageList1
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.cboMenuSat, Me.btnMenuGravar, Me.btnFim, Me.btnMenuSAT_ConsultarSAT, Me.btnMenuSAT_TesteFimAFim, Me.btnMenuSAT_ConsultarStatusOperacional, Me.btnMenuSAT_AtualizarSoftwareBasico, Me.btnMenuSAT_ExtrairLogs, Me.btnMenuSAT_BloquearSAT, Me.btnMenuSAT_DesbloquearSAT})
        Me.bmrMenu.LargeImages = Me.ImageList1
        Me.bmrMenu.MaxItemId = 24
        '
        'barMenu
        '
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuSat), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 1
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar"
        Me.btnMenuGravar.Id = 6
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'cboMenuSat
        '
        Me.cboMenuSat.Caption = "Menu SAT"
        Me.cboMenuSat.Id = 16
        Me.cboMenuSat.ImageIndex = 2
        Me.cboMenuSat.ImageIndexDisabled = 2
        Me.cboMenuSat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_ConsultarSAT), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_TesteFimAFim), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_ConsultarStatusOperacional), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_AtualizarSoftwareBasico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_ExtrairLogs), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_BloquearSAT), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSAT_DesbloquearSAT)})
        Me.cboMenuSat.Name = "cboMenuSat"
        Me.cboMenuSat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuSAT_ConsultarSAT
        '
        Me.btnMenuSAT_ConsultarSAT.Caption = "Consultar SAT"
        Me.btnMenuSAT_ConsultarSAT.Id = 17
        Me.btnMenuSAT_ConsultarSAT.Name = "btnMenuSAT_ConsultarSAT"
        '
        'btnMenuSAT_TesteFimAFim
        '
        Me.btnMenuSAT_TesteFimAFim.Caption = "Teste Fim a Fim"
        Me.btnMenuSAT_TesteFimAFim.Id = 18
        Me.btnMenuSAT_TesteFimAFim.Name = "btnMenuSAT_TesteFimAFim"
        '
        'btnMenuSAT_ConsultarStatusOperacional
        '
        Me.btnMenuSAT_ConsultarStatusOperacional.Caption = "Consultar Status Operacional"
        Me.btnMenuSAT_ConsultarStatusOperacional.Id = 19
        Me.btnMenuSAT_ConsultarStatusOperacional.Name = "btnMenuSAT_ConsultarStatusOperacional"
        '
        'btnMenuSAT_AtualizarSoftwareBasico
        '
        Me.btnMenuSAT_AtualizarSoftwareBasico.Caption = "Atualizar Software Básico"
        Me.btnMenuSAT_AtualizarSoftwareBasico.Id = 20
        Me.btnMenuSAT_AtualizarSoftwareBasico.Name = "btnMenuSAT_AtualizarSoftwareBasico"
        '
        'btnMenuSAT_ExtrairLogs
        '
        Me.btnMenuSAT_ExtrairLogs.Caption = "Extrair Logs"
        Me.btnMenuSAT_ExtrairLogs.Id = 21
        Me.btnMenuSAT_ExtrairLogs.Name = "btnMenuSAT_ExtrairLogs"
        '
        'btnMenuSAT_BloquearSAT
        '
        Me.btnMenuSAT_BloquearSAT.Caption = "Bloquear SAT"
        Me.btnMenuSAT_BloquearSAT.Id = 22
        Me.btnMenuSAT_BloquearSAT.Name = "btnMenuSAT_BloquearSAT"
        '
        'btnMenuSAT_DesbloquearSAT
        '
        Me.btnMenuSAT_DesbloquearSAT.Caption = "Desbloquear SAT"
        Me.btnMenuSAT_DesbloquearSAT.Id = 23
        Me.btnMenuSAT_DesbloquearSAT.Name = "btnMenuSAT_DesbloquearSAT"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 13
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(792, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 470)
        Me.barDockControlBottom.Size = New System.Drawing.Size(792, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 433)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(792, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 433)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "79.bmp")
        Me.ImageList1.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.ImageList1.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
        Me.ImageList1.Images.SetKeyName(3, "PbMenuCalculadora.Image.jpg")
        Me.ImageList1.Images.SetKeyName(4, "PbMenuOperacoes.DisabledImage.bmp")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'cbModeloSat
        '
        Me.cbModeloSat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModeloSat.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbModeloSat.ForeColor = System.Drawing.Color.Navy
        Me.cbModeloSat.Location = New System.Drawing.Point(112, 43)
        Me.cbModeloSat.Name = "cbModeloSat"
        Me.cbModeloSat.Size = New System.Drawing.Size(186, 23)
        Me.cbModeloSat.TabIndex = 82
        '
        'lblModeloSAT
        '
        Me.lblModeloSAT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblModeloSAT.ForeColor = System.Drawing.Color.Navy
        Me.lblModeloSAT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblModeloSAT.Location = New System.Drawing.Point(26, 47)
        Me.lblModeloSAT.Name = "lblModeloSAT"
        Me.lblModeloSAT.Size = New System.Drawing.Size(80, 16)
        Me.lblModeloSAT.TabIndex = 83
        Me.lblModeloSAT.Text = "Modelo SAT"
        '
        'tabTrocarCodigoAtivacao
        '
        Me.tabTrocarCodigoAtivacao.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tabTrocarCodigoAtivacao.Appearance.Header.Options.UseForeColor = True
        Me.tabTrocarCodigoAtivacao.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabTrocarCodigoAtivacao.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tabTrocarCodigoAtivacao.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabTrocarCodigoAtivacao.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tabTrocarCodigoAtivacao.Appearance.PageClient.Options.UseBackColor = True
        Me.tabTrocarCodigoAtivacao.Appearance.PageClient.Options.UseForeColor = True
        Me.tabTrocarCodigoAtivacao.Controls.Add(Me.StiGroupBox2)
        Me.tabTrocarCodigoAtivacao.Name = "tabTrocarCodigoAtivacao"
        Me.tabTrocarCodigoAtivacao.Size = New System.Drawing.Size(792, 369)
        Me.tabTrocarCodigoAtivacao.Text = "Trocar Código Ativação"
        '
        'StiGroupBox2
        '
        Me.StiGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox2.Controls.Add(Me.btnTrocar)
        Me.StiGroupBox2.Controls.Add(Me.Label15)
        Me.StiGroupBox2.Controls.Add(Me.txtConfirmarNovoCodigoDeAtivacao)
        Me.StiGroupBox2.Controls.Add(Me.Label14)
        Me.StiGroupBox2.Controls.Add(Me.txtNovoCodigoDeAtivacao)
        Me.StiGroupBox2.Controls.Add(Me.Label13)
        Me.StiGroupBox2.Controls.Add(Me.txtCodigoAtivacao_TrocarCodigoAtivacao)
        Me.StiGroupBox2.Controls.Add(Me.StiGroupBox3)
        Me.StiGroupBox2.Location = New System.Drawing.Point(12, 5)
        Me.StiGroupBox2.Name = "StiGroupBox2"
        Me.StiGroupBox2.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox2.Size = New System.Drawing.Size(768, 361)
        Me.StiGroupBox2.TabIndex = 0
        Me.StiGroupBox2.TabStop = False
        Me.StiGroupBox2.Text = "Trocar Código Ativação"
        '
        'btnTrocar
        '
        Me.btnTrocar.BackColor = System.Drawing.Color.Transparent
        Me.btnTrocar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnTrocar.Image = Nothing
        Me.btnTrocar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTrocar.Location = New System.Drawing.Point(645, 329)
        Me.btnTrocar.Name = "btnTrocar"
        Me.btnTrocar.Size = New System.Drawing.Size(114, 23)
        Me.btnTrocar.TabIndex = 118
        Me.btnTrocar.Text = "Trocar"
        Me.btnTrocar.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(392, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(244, 16)
        Me.Label15.TabIndex = 97
        Me.Label15.Text = "Confirmar Novo Código de Ativação"
        '
        'txtConfirmarNovoCodigoDeAtivacao
        '
        Me.txtConfirmarNovoCodigoDeAtivacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConfirmarNovoCodigoDeAtivacao.BackColor = System.Drawing.Color.White
        Me.txtConfirmarNovoCodigoDeAtivacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConfirmarNovoCodigoDeAtivacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConfirmarNovoCodigoDeAtivacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtConfirmarNovoCodigoDeAtivacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirmarNovoCodigoDeAtivacao.ForeColor = System.Drawing.Color.Navy
        Me.txtConfirmarNovoCodigoDeAtivacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtConfirmarNovoCodigoDeAtivacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtConfirmarNovoCodigoDeAtivacao.Location = New System.Drawing.Point(392, 86)
        Me.txtConfirmarNovoCodigoDeAtivacao.MaxLength = 32
        Me.txtConfirmarNovoCodigoDeAtivacao.MostrarMensagem = True
        Me.txtConfirmarNovoCodigoDeAtivacao.Name = "txtConfirmarNovoCodigoDeAtivacao"
        Me.txtConfirmarNovoCodigoDeAtivacao.Size = New System.Drawing.Size(260, 23)
        Me.txtConfirmarNovoCodigoDeAtivacao.TabIndex = 96
        Me.txtConfirmarNovoCodigoDeAtivacao.Tag = "OBRIGATORIO"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(392, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(197, 16)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Novo Código de Ativação"
        '
        'txtNovoCodigoDeAtivacao
        '
        Me.txtNovoCodigoDeAtivacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNovoCodigoDeAtivacao.BackColor = System.Drawing.Color.White
        Me.txtNovoCodigoDeAtivacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNovoCodigoDeAtivacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNovoCodigoDeAtivacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtNovoCodigoDeAtivacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovoCodigoDeAtivacao.ForeColor = System.Drawing.Color.Navy
        Me.txtNovoCodigoDeAtivacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNovoCodigoDeAtivacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNovoCodigoDeAtivacao.Location = New System.Drawing.Point(392, 41)
        Me.txtNovoCodigoDeAtivacao.MaxLength = 32
        Me.txtNovoCodigoDeAtivacao.MostrarMensagem = True
        Me.txtNovoCodigoDeAtivacao.Name = "txtNovoCodigoDeAtivacao"
        Me.txtNovoCodigoDeAtivacao.Size = New System.Drawing.Size(260, 23)
        Me.txtNovoCodigoDeAtivacao.TabIndex = 94
        Me.txtNovoCodigoDeAtivacao.Tag = "OBRIGATORIO"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(9, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 16)
        Me.Label13.TabIndex = 93
        Me.Label13.Text = "Código de Ativação"
        '
        'txtCodigoAtivacao_TrocarCodigoAtivacao
        '
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.BackColor = System.Drawing.Color.White
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Location = New System.Drawing.Point(9, 41)
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.MaxLength = 32
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.MostrarMensagem = True
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Name = "txtCodigoAtivacao_TrocarCodigoAtivacao"
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Size = New System.Drawing.Size(260, 23)
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.TabIndex = 92
        Me.txtCodigoAtivacao_TrocarCodigoAtivacao.Tag = "OBRIGATORIO"
        '
        'StiGroupBox3
        '
        Me.StiGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox3.Controls.Add(Me.rbCodigoDeAtivacaoDeEmergencia)
        Me.StiGroupBox3.Controls.Add(Me.rbCodigoDeAtivacao)
        Me.StiGroupBox3.Location = New System.Drawing.Point(9, 86)
        Me.StiGroupBox3.Name = "StiGroupBox3"
        Me.StiGroupBox3.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox3.Size = New System.Drawing.Size(260, 87)
        Me.StiGroupBox3.TabIndex = 1
        Me.StiGroupBox3.TabStop = False
        Me.StiGroupBox3.Text = "Tipo de Código:"
        '
        'rbCodigoDeAtivacaoDeEmergencia
        '
        Me.rbCodigoDeAtivacaoDeEmergencia.AutoSize = True
        Me.rbCodigoDeAtivacaoDeEmergencia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCodigoDeAtivacaoDeEmergencia.ForeColor = System.Drawing.Color.Navy
        Me.rbCodigoDeAtivacaoDeEmergencia.Location = New System.Drawing.Point(9, 51)
        Me.rbCodigoDeAtivacaoDeEmergencia.Name = "rbCodigoDeAtivacaoDeEmergencia"
        Me.rbCodigoDeAtivacaoDeEmergencia.Size = New System.Drawing.Size(221, 19)
        Me.rbCodigoDeAtivacaoDeEmergencia.TabIndex = 340
        Me.rbCodigoDeAtivacaoDeEmergencia.Text = "Código de Ativação de Emergência"
        Me.rbCodigoDeAtivacaoDeEmergencia.UseVisualStyleBackColor = True
        '
        'rbCodigoDeAtivacao
        '
        Me.rbCodigoDeAtivacao.AutoSize = True
        Me.rbCodigoDeAtivacao.Checked = True
        Me.rbCodigoDeAtivacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCodigoDeAtivacao.ForeColor = System.Drawing.Color.Navy
        Me.rbCodigoDeAtivacao.Location = New System.Drawing.Point(9, 28)
        Me.rbCodigoDeAtivacao.Name = "rbCodigoDeAtivacao"
        Me.rbCodigoDeAtivacao.Size = New System.Drawing.Size(133, 19)
        Me.rbCodigoDeAtivacao.TabIndex = 339
        Me.rbCodigoDeAtivacao.TabStop = True
        Me.rbCodigoDeAtivacao.Text = "Código de Ativação"
        Me.rbCodigoDeAtivacao.UseVisualStyleBackColor = True
        '
        'tabInterfaceRede
        '
        Me.tabInterfaceRede.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tabInterfaceRede.Appearance.Header.Options.UseForeColor = True
        Me.tabInterfaceRede.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabInterfaceRede.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tabInterfaceRede.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabInterfaceRede.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tabInterfaceRede.Appearance.PageClient.Options.UseBackColor = True
        Me.tabInterfaceRede.Appearance.PageClient.Options.UseForeColor = True
        Me.tabInterfaceRede.Controls.Add(Me.gbIntefaceRede)
        Me.tabInterfaceRede.Name = "tabInterfaceRede"
        Me.tabInterfaceRede.Size = New System.Drawing.Size(792, 369)
        Me.tabInterfaceRede.Text = "Interface de Rede"
        '
        'gbIntefaceRede
        '
        Me.gbIntefaceRede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbIntefaceRede.Controls.Add(Me.btnConfigurar)
        Me.gbIntefaceRede.Controls.Add(Me.btnConfigurarProxy)
        Me.gbIntefaceRede.Controls.Add(Me.Label12)
        Me.gbIntefaceRede.Controls.Add(Me.txtDNS2)
        Me.gbIntefaceRede.Controls.Add(Me.Label11)
        Me.gbIntefaceRede.Controls.Add(Me.txtDNS1)
        Me.gbIntefaceRede.Controls.Add(Me.Label10)
        Me.gbIntefaceRede.Controls.Add(Me.txtGateway)
        Me.gbIntefaceRede.Controls.Add(Me.Label9)
        Me.gbIntefaceRede.Controls.Add(Me.txtMascara)
        Me.gbIntefaceRede.Controls.Add(Me.txtSenha)
        Me.gbIntefaceRede.Controls.Add(Me.Label8)
        Me.gbIntefaceRede.Controls.Add(Me.cbSeguranca)
        Me.gbIntefaceRede.Controls.Add(Me.Label7)
        Me.gbIntefaceRede.Controls.Add(Me.Label6)
        Me.gbIntefaceRede.Controls.Add(Me.txtIP)
        Me.gbIntefaceRede.Controls.Add(Me.Label5)
        Me.gbIntefaceRede.Controls.Add(Me.txtNomeDaRedeSemFio)
        Me.gbIntefaceRede.Controls.Add(Me.cbTipoDaLan)
        Me.gbIntefaceRede.Controls.Add(Me.Label4)
        Me.gbIntefaceRede.Controls.Add(Me.cbTipoDeInterfaceDeRede)
        Me.gbIntefaceRede.Controls.Add(Me.Label3)
        Me.gbIntefaceRede.Controls.Add(Me.Label1)
        Me.gbIntefaceRede.Controls.Add(Me.txtCodigoAtivacao_InterfaceDeRede)
        Me.gbIntefaceRede.Location = New System.Drawing.Point(12, 5)
        Me.gbIntefaceRede.Name = "gbIntefaceRede"
        Me.gbIntefaceRede.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbIntefaceRede.Size = New System.Drawing.Size(768, 361)
        Me.gbIntefaceRede.TabIndex = 0
        Me.gbIntefaceRede.TabStop = False
        Me.gbIntefaceRede.Text = "Configurar Interface de Rede"
        '
        'btnConfigurar
        '
        Me.btnConfigurar.BackColor = System.Drawing.Color.Transparent
        Me.btnConfigurar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnConfigurar.Image = Nothing
        Me.btnConfigurar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnConfigurar.Location = New System.Drawing.Point(645, 329)
        Me.btnConfigurar.Name = "btnConfigurar"
        Me.btnConfigurar.Size = New System.Drawing.Size(114, 23)
        Me.btnConfigurar.TabIndex = 119
        Me.btnConfigurar.Text = "Configurar"
        Me.btnConfigurar.UseVisualStyleBackColor = False
        '
        'btnConfigurarProxy
        '
        Me.btnConfigurarProxy.BackColor = System.Drawing.Color.Transparent
        Me.btnConfigurarProxy.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnConfigurarProxy.Image = Nothing
        Me.btnConfigurarProxy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnConfigurarProxy.Location = New System.Drawing.Point(525, 329)
        Me.btnConfigurarProxy.Name = "btnConfigurarProxy"
        Me.btnConfigurarProxy.Size = New System.Drawing.Size(114, 23)
        Me.btnConfigurarProxy.TabIndex = 118
        Me.btnConfigurarProxy.Text = "Configurar Proxy"
        Me.btnConfigurarProxy.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(176, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(143, 16)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "DNS 2"
        '
        'txtDNS2
        '
        Me.txtDNS2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDNS2.BackColor = System.Drawing.Color.White
        Me.txtDNS2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDNS2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDNS2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtDNS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDNS2.ForeColor = System.Drawing.Color.Navy
        Me.txtDNS2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtDNS2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDNS2.Location = New System.Drawing.Point(179, 194)
        Me.txtDNS2.MaxLength = 15
        Me.txtDNS2.MostrarMensagem = True
        Me.txtDNS2.Name = "txtDNS2"
        Me.txtDNS2.Size = New System.Drawing.Size(199, 23)
        Me.txtDNS2.TabIndex = 111
        Me.txtDNS2.Tag = "IP-DNS2"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(6, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 16)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "DNS 1"
        '
        'txtDNS1
        '
        Me.txtDNS1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDNS1.BackColor = System.Drawing.Color.White
        Me.txtDNS1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDNS1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDNS1.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtDNS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDNS1.ForeColor = System.Drawing.Color.Navy
        Me.txtDNS1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtDNS1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtDNS1.Location = New System.Drawing.Point(9, 194)
        Me.txtDNS1.MaxLength = 15
        Me.txtDNS1.MostrarMensagem = True
        Me.txtDNS1.Name = "txtDNS1"
        Me.txtDNS1.Size = New System.Drawing.Size(153, 23)
        Me.txtDNS1.TabIndex = 109
        Me.txtDNS1.Tag = "IP-DNS1"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(557, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 16)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Gateway"
        '
        'txtGateway
        '
        Me.txtGateway.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGateway.BackColor = System.Drawing.Color.White
        Me.txtGateway.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGateway.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGateway.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtGateway.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGateway.ForeColor = System.Drawing.Color.Navy
        Me.txtGateway.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtGateway.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtGateway.Location = New System.Drawing.Point(560, 144)
        Me.txtGateway.MaxLength = 15
        Me.txtGateway.MostrarMensagem = True
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(140, 23)
        Me.txtGateway.TabIndex = 107
        Me.txtGateway.Tag = "IP-GATEWAY"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(392, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 16)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Máscara"
        '
        'txtMascara
        '
        Me.txtMascara.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMascara.BackColor = System.Drawing.Color.White
        Me.txtMascara.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMascara.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMascara.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtMascara.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMascara.ForeColor = System.Drawing.Color.Navy
        Me.txtMascara.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtMascara.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtMascara.Location = New System.Drawing.Point(395, 144)
        Me.txtMascara.MaxLength = 15
        Me.txtMascara.MostrarMensagem = True
        Me.txtMascara.Name = "txtMascara"
        Me.txtMascara.Size = New System.Drawing.Size(140, 23)
        Me.txtMascara.TabIndex = 105
        Me.txtMascara.Tag = "IP-MASCARA"
        '
        'txtSenha
        '
        Me.txtSenha.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenha.BackColor = System.Drawing.Color.White
        Me.txtSenha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSenha.Enabled = False
        Me.txtSenha.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenha.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.ForeColor = System.Drawing.Color.Navy
        Me.txtSenha.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtSenha.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtSenha.Location = New System.Drawing.Point(560, 94)
        Me.txtSenha.MaxLength = 20
        Me.txtSenha.MostrarMensagem = True
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtSenha.Size = New System.Drawing.Size(140, 23)
        Me.txtSenha.TabIndex = 104
        Me.txtSenha.Tag = "OBRIGATORIO"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(557, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 16)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Senha"
        '
        'cbSeguranca
        '
        Me.cbSeguranca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSeguranca.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbSeguranca.ForeColor = System.Drawing.Color.Navy
        Me.cbSeguranca.Items.AddRange(New Object() {"NONE", "WEP", "WPA", "WPA2"})
        Me.cbSeguranca.Location = New System.Drawing.Point(395, 94)
        Me.cbSeguranca.Name = "cbSeguranca"
        Me.cbSeguranca.Size = New System.Drawing.Size(136, 23)
        Me.cbSeguranca.TabIndex = 100
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(392, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 16)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "Segurança"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(176, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 16)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "IP"
        '
        'txtIP
        '
        Me.txtIP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.BackColor = System.Drawing.Color.White
        Me.txtIP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ForeColor = System.Drawing.Color.Navy
        Me.txtIP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtIP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtIP.Location = New System.Drawing.Point(179, 144)
        Me.txtIP.MaxLength = 15
        Me.txtIP.MostrarMensagem = True
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(199, 23)
        Me.txtIP.TabIndex = 98
        Me.txtIP.Tag = "IP-IP"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(176, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 16)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Nome da Rede Sem Fio"
        '
        'txtNomeDaRedeSemFio
        '
        Me.txtNomeDaRedeSemFio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDaRedeSemFio.BackColor = System.Drawing.Color.White
        Me.txtNomeDaRedeSemFio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeDaRedeSemFio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDaRedeSemFio.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtNomeDaRedeSemFio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeDaRedeSemFio.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeDaRedeSemFio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeDaRedeSemFio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNomeDaRedeSemFio.Location = New System.Drawing.Point(179, 94)
        Me.txtNomeDaRedeSemFio.MaxLength = 20
        Me.txtNomeDaRedeSemFio.MostrarMensagem = True
        Me.txtNomeDaRedeSemFio.Name = "txtNomeDaRedeSemFio"
        Me.txtNomeDaRedeSemFio.Size = New System.Drawing.Size(199, 23)
        Me.txtNomeDaRedeSemFio.TabIndex = 96
        Me.txtNomeDaRedeSemFio.Tag = "OBRIGATORIO"
        '
        'cbTipoDaLan
        '
        Me.cbTipoDaLan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoDaLan.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbTipoDaLan.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoDaLan.Items.AddRange(New Object() {"DHCP", "PPPoE", "IPFIX"})
        Me.cbTipoDaLan.Location = New System.Drawing.Point(9, 144)
        Me.cbTipoDaLan.Name = "cbTipoDaLan"
        Me.cbTipoDaLan.Size = New System.Drawing.Size(153, 23)
        Me.cbTipoDaLan.TabIndex = 94
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 16)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Tipo da LAN"
        '
        'cbTipoDeInterfaceDeRede
        '
        Me.cbTipoDeInterfaceDeRede.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoDeInterfaceDeRede.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbTipoDeInterfaceDeRede.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoDeInterfaceDeRede.Items.AddRange(New Object() {"ETHE", "WIFI"})
        Me.cbTipoDeInterfaceDeRede.Location = New System.Drawing.Point(9, 94)
        Me.cbTipoDeInterfaceDeRede.Name = "cbTipoDeInterfaceDeRede"
        Me.cbTipoDeInterfaceDeRede.Size = New System.Drawing.Size(153, 23)
        Me.cbTipoDeInterfaceDeRede.TabIndex = 92
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 16)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Tipo de Interface de rede"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 16)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Código de Ativação"
        '
        'txtCodigoAtivacao_InterfaceDeRede
        '
        Me.txtCodigoAtivacao_InterfaceDeRede.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_InterfaceDeRede.BackColor = System.Drawing.Color.White
        Me.txtCodigoAtivacao_InterfaceDeRede.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoAtivacao_InterfaceDeRede.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_InterfaceDeRede.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCodigoAtivacao_InterfaceDeRede.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtivacao_InterfaceDeRede.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtivacao_InterfaceDeRede.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoAtivacao_InterfaceDeRede.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoAtivacao_InterfaceDeRede.Location = New System.Drawing.Point(9, 41)
        Me.txtCodigoAtivacao_InterfaceDeRede.MaxLength = 32
        Me.txtCodigoAtivacao_InterfaceDeRede.MostrarMensagem = True
        Me.txtCodigoAtivacao_InterfaceDeRede.Name = "txtCodigoAtivacao_InterfaceDeRede"
        Me.txtCodigoAtivacao_InterfaceDeRede.Size = New System.Drawing.Size(260, 23)
        Me.txtCodigoAtivacao_InterfaceDeRede.TabIndex = 90
        Me.txtCodigoAtivacao_InterfaceDeRede.Tag = "OBRIGATORIO"
        '
        'tabParametrosGerais
        '
        Me.tabParametrosGerais.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tabParametrosGerais.Appearance.Header.Options.UseForeColor = True
        Me.tabParametrosGerais.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabParametrosGerais.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tabParametrosGerais.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabParametrosGerais.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tabParametrosGerais.Appearance.PageClient.Options.UseBackColor = True
        Me.tabParametrosGerais.Appearance.PageClient.Options.UseForeColor = True
        Me.tabParametrosGerais.Controls.Add(Me.gbTela)
        Me.tabParametrosGerais.Name = "tabParametrosGerais"
        Me.tabParametrosGerais.Size = New System.Drawing.Size(792, 369)
        Me.tabParametrosGerais.Text = "Parâmetros Gerais"
        '
        'gbTela
        '
        Me.gbTela.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTela.Controls.Add(Me.chkAmbienteHomologacao)
        Me.gbTela.Controls.Add(Me.txtAssinaturaDigitalHomologacao)
        Me.gbTela.Controls.Add(Me.lblAssinaturaDigitalHomologacao)
        Me.gbTela.Controls.Add(Me.txtCnpjEmpresaDesenvolvedoraHomologacao)
        Me.gbTela.Controls.Add(Me.lblCnpjEmpresaDesenvolvedoraHomologacao)
        Me.gbTela.Controls.Add(Me.txtVersaoLayout)
        Me.gbTela.Controls.Add(Me.lblVersaoLayout)
        Me.gbTela.Controls.Add(Me.txtNomeDLL)
        Me.gbTela.Controls.Add(Me.lblNomeDLL)
        Me.gbTela.Controls.Add(Me.txtCaminhoRetorno)
        Me.gbTela.Controls.Add(Me.Label20)
        Me.gbTela.Controls.Add(Me.chkPerguntarImpressoReduzido)
        Me.gbTela.Controls.Add(Me.txtCodigoAtivacao)
        Me.gbTela.Controls.Add(Me.Label19)
        Me.gbTela.Controls.Add(Me.cbPortaSerialSat)
        Me.gbTela.Controls.Add(Me.Label18)
        Me.gbTela.Controls.Add(Me.btnSelecionarImagem)
        Me.gbTela.Controls.Add(Me.chkApresentarTextoLeiOlhoNoImposto)
        Me.gbTela.Controls.Add(Me.txtCaminhoBackupExtratos)
        Me.gbTela.Controls.Add(Me.pbLogomarca)
        Me.gbTela.Controls.Add(Me.chkExibirLogomarca)
        Me.gbTela.Controls.Add(Me.Label2)
        Me.gbTela.Location = New System.Drawing.Point(12, 5)
        Me.gbTela.Name = "gbTela"
        Me.gbTela.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.gbTela.Size = New System.Drawing.Size(768, 361)
        Me.gbTela.TabIndex = 0
        Me.gbTela.TabStop = False
        Me.gbTela.Text = "Parâmetros Gerais"
        '
        'chkAmbienteHomologacao
        '
        Me.chkAmbienteHomologacao.Location = New System.Drawing.Point(386, 144)
        Me.chkAmbienteHomologacao.Name = "chkAmbienteHomologacao"
        Me.chkAmbienteHomologacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAmbienteHomologacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAmbienteHomologacao.Properties.Appearance.Options.UseFont = True
        Me.chkAmbienteHomologacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkAmbienteHomologacao.Properties.Caption = "SAT em Ambiente de Homologação"
        Me.chkAmbienteHomologacao.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAmbienteHomologacao.Size = New System.Drawing.Size(254, 22)
        Me.chkAmbienteHomologacao.TabIndex = 7
        Me.chkAmbienteHomologacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtAssinaturaDigitalHomologacao
        '
        Me.txtAssinaturaDigitalHomologacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinaturaDigitalHomologacao.BackColor = System.Drawing.Color.White
        Me.txtAssinaturaDigitalHomologacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAssinaturaDigitalHomologacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinaturaDigitalHomologacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtAssinaturaDigitalHomologacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssinaturaDigitalHomologacao.ForeColor = System.Drawing.Color.Navy
        Me.txtAssinaturaDigitalHomologacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtAssinaturaDigitalHomologacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtAssinaturaDigitalHomologacao.Location = New System.Drawing.Point(385, 255)
        Me.txtAssinaturaDigitalHomologacao.MaxLength = 400
        Me.txtAssinaturaDigitalHomologacao.MostrarMensagem = True
        Me.txtAssinaturaDigitalHomologacao.Name = "txtAssinaturaDigitalHomologacao"
        Me.txtAssinaturaDigitalHomologacao.Size = New System.Drawing.Size(353, 23)
        Me.txtAssinaturaDigitalHomologacao.TabIndex = 9
        Me.txtAssinaturaDigitalHomologacao.Tag = "OBRIGATORIO"
        '
        'lblAssinaturaDigitalHomologacao
        '
        Me.lblAssinaturaDigitalHomologacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAssinaturaDigitalHomologacao.ForeColor = System.Drawing.Color.Navy
        Me.lblAssinaturaDigitalHomologacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAssinaturaDigitalHomologacao.Location = New System.Drawing.Point(385, 236)
        Me.lblAssinaturaDigitalHomologacao.Name = "lblAssinaturaDigitalHomologacao"
        Me.lblAssinaturaDigitalHomologacao.Size = New System.Drawing.Size(356, 15)
        Me.lblAssinaturaDigitalHomologacao.TabIndex = 116
        Me.lblAssinaturaDigitalHomologacao.Text = "Assinatura Digital CNPJ's em Homologação"
        '
        'txtCnpjEmpresaDesenvolvedoraHomologacao
        '
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.BackColor = System.Drawing.Color.White
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.ForeColor = System.Drawing.Color.Navy
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Location = New System.Drawing.Point(385, 198)
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.MaxLength = 20
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.MostrarMensagem = True
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Name = "txtCnpjEmpresaDesenvolvedoraHomologacao"
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Size = New System.Drawing.Size(353, 23)
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.TabIndex = 8
        Me.txtCnpjEmpresaDesenvolvedoraHomologacao.Tag = "OBRIGATORIO"
        '
        'lblCnpjEmpresaDesenvolvedoraHomologacao
        '
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.ForeColor = System.Drawing.Color.Navy
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.Location = New System.Drawing.Point(385, 176)
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.Name = "lblCnpjEmpresaDesenvolvedoraHomologacao"
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.Size = New System.Drawing.Size(356, 15)
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.TabIndex = 114
        Me.lblCnpjEmpresaDesenvolvedoraHomologacao.Text = "CNPJ Empresa Desenvolvedora em Homologação"
        '
        'txtVersaoLayout
        '
        Me.txtVersaoLayout.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersaoLayout.BackColor = System.Drawing.Color.White
        Me.txtVersaoLayout.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVersaoLayout.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersaoLayout.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtVersaoLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersaoLayout.ForeColor = System.Drawing.Color.Navy
        Me.txtVersaoLayout.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtVersaoLayout.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtVersaoLayout.Location = New System.Drawing.Point(9, 93)
        Me.txtVersaoLayout.MaxLength = 6
        Me.txtVersaoLayout.MostrarMensagem = True
        Me.txtVersaoLayout.Name = "txtVersaoLayout"
        Me.txtVersaoLayout.Size = New System.Drawing.Size(175, 23)
        Me.txtVersaoLayout.TabIndex = 1
        Me.txtVersaoLayout.Tag = "OBRIGATORIO"
        '
        'lblVersaoLayout
        '
        Me.lblVersaoLayout.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersaoLayout.ForeColor = System.Drawing.Color.Navy
        Me.lblVersaoLayout.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersaoLayout.Location = New System.Drawing.Point(9, 74)
        Me.lblVersaoLayout.Name = "lblVersaoLayout"
        Me.lblVersaoLayout.Size = New System.Drawing.Size(190, 16)
        Me.lblVersaoLayout.TabIndex = 112
        Me.lblVersaoLayout.Text = "Versão do Layout do XML SAT"
        '
        'txtNomeDLL
        '
        Me.txtNomeDLL.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDLL.BackColor = System.Drawing.Color.White
        Me.txtNomeDLL.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeDLL.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeDLL.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtNomeDLL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeDLL.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeDLL.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNomeDLL.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtNomeDLL.Location = New System.Drawing.Point(9, 146)
        Me.txtNomeDLL.MaxLength = 20
        Me.txtNomeDLL.MostrarMensagem = True
        Me.txtNomeDLL.Name = "txtNomeDLL"
        Me.txtNomeDLL.Size = New System.Drawing.Size(353, 23)
        Me.txtNomeDLL.TabIndex = 2
        Me.txtNomeDLL.Tag = "OBRIGATORIO"
        '
        'lblNomeDLL
        '
        Me.lblNomeDLL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomeDLL.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeDLL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomeDLL.Location = New System.Drawing.Point(9, 128)
        Me.lblNomeDLL.Name = "lblNomeDLL"
        Me.lblNomeDLL.Size = New System.Drawing.Size(352, 15)
        Me.lblNomeDLL.TabIndex = 110
        Me.lblNomeDLL.Text = "Nome da DLL de Comunicação com o SAT"
        '
        'txtCaminhoRetorno
        '
        Me.txtCaminhoRetorno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoRetorno.BackColor = System.Drawing.Color.White
        Me.txtCaminhoRetorno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCaminhoRetorno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoRetorno.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCaminhoRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoRetorno.ForeColor = System.Drawing.Color.Navy
        Me.txtCaminhoRetorno.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCaminhoRetorno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCaminhoRetorno.Location = New System.Drawing.Point(8, 255)
        Me.txtCaminhoRetorno.MaxLength = 500
        Me.txtCaminhoRetorno.MostrarMensagem = True
        Me.txtCaminhoRetorno.Name = "txtCaminhoRetorno"
        Me.txtCaminhoRetorno.Size = New System.Drawing.Size(353, 23)
        Me.txtCaminhoRetorno.TabIndex = 6
        Me.txtCaminhoRetorno.Tag = "OBRIGATORIO"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(8, 236)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(158, 16)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "Caminho Retorno"
        '
        'chkPerguntarImpressoReduzido
        '
        Me.chkPerguntarImpressoReduzido.Location = New System.Drawing.Point(7, 323)
        Me.chkPerguntarImpressoReduzido.Name = "chkPerguntarImpressoReduzido"
        Me.chkPerguntarImpressoReduzido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkPerguntarImpressoReduzido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPerguntarImpressoReduzido.Properties.Appearance.Options.UseFont = True
        Me.chkPerguntarImpressoReduzido.Properties.Appearance.Options.UseForeColor = True
        Me.chkPerguntarImpressoReduzido.Properties.Caption = "Perguntar se o cliente deseja o Impresso Resumido"
        Me.chkPerguntarImpressoReduzido.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkPerguntarImpressoReduzido.Size = New System.Drawing.Size(354, 22)
        Me.chkPerguntarImpressoReduzido.TabIndex = 6
        Me.chkPerguntarImpressoReduzido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCodigoAtivacao
        '
        Me.txtCodigoAtivacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao.BackColor = System.Drawing.Color.White
        Me.txtCodigoAtivacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoAtivacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCodigoAtivacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtivacao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtivacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoAtivacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoAtivacao.Location = New System.Drawing.Point(9, 41)
        Me.txtCodigoAtivacao.MaxLength = 32
        Me.txtCodigoAtivacao.MostrarMensagem = True
        Me.txtCodigoAtivacao.Name = "txtCodigoAtivacao"
        Me.txtCodigoAtivacao.Size = New System.Drawing.Size(260, 23)
        Me.txtCodigoAtivacao.TabIndex = 0
        Me.txtCodigoAtivacao.Tag = "OBRIGATORIO"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(9, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(158, 16)
        Me.Label19.TabIndex = 105
        Me.Label19.Text = "Código de Ativação"
        '
        'cbPortaSerialSat
        '
        Me.cbPortaSerialSat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPortaSerialSat.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPortaSerialSat.ForeColor = System.Drawing.Color.Navy
        Me.cbPortaSerialSat.Location = New System.Drawing.Point(385, 320)
        Me.cbPortaSerialSat.Name = "cbPortaSerialSat"
        Me.cbPortaSerialSat.Size = New System.Drawing.Size(85, 23)
        Me.cbPortaSerialSat.TabIndex = 7
        Me.cbPortaSerialSat.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(382, 301)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 16)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "Porta Serial"
        Me.Label18.Visible = False
        '
        'btnSelecionarImagem
        '
        Me.btnSelecionarImagem.BackColor = System.Drawing.Color.Transparent
        Me.btnSelecionarImagem.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnSelecionarImagem.Image = Nothing
        Me.btnSelecionarImagem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSelecionarImagem.Location = New System.Drawing.Point(513, 93)
        Me.btnSelecionarImagem.Name = "btnSelecionarImagem"
        Me.btnSelecionarImagem.Size = New System.Drawing.Size(122, 23)
        Me.btnSelecionarImagem.TabIndex = 11
        Me.btnSelecionarImagem.Text = "Selecionar Imagem"
        Me.btnSelecionarImagem.UseVisualStyleBackColor = False
        '
        'chkApresentarTextoLeiOlhoNoImposto
        '
        Me.chkApresentarTextoLeiOlhoNoImposto.Location = New System.Drawing.Point(8, 295)
        Me.chkApresentarTextoLeiOlhoNoImposto.Name = "chkApresentarTextoLeiOlhoNoImposto"
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.Appearance.Options.UseFont = True
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.Appearance.Options.UseForeColor = True
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.Caption = "Apresentar texto Lei Olho No Imposto"
        Me.chkApresentarTextoLeiOlhoNoImposto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkApresentarTextoLeiOlhoNoImposto.Size = New System.Drawing.Size(254, 22)
        Me.chkApresentarTextoLeiOlhoNoImposto.TabIndex = 5
        Me.chkApresentarTextoLeiOlhoNoImposto.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtCaminhoBackupExtratos
        '
        Me.txtCaminhoBackupExtratos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoBackupExtratos.BackColor = System.Drawing.Color.White
        Me.txtCaminhoBackupExtratos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCaminhoBackupExtratos.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaminhoBackupExtratos.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCaminhoBackupExtratos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoBackupExtratos.ForeColor = System.Drawing.Color.Navy
        Me.txtCaminhoBackupExtratos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCaminhoBackupExtratos.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCaminhoBackupExtratos.Location = New System.Drawing.Point(8, 198)
        Me.txtCaminhoBackupExtratos.MaxLength = 20
        Me.txtCaminhoBackupExtratos.MostrarMensagem = True
        Me.txtCaminhoBackupExtratos.Name = "txtCaminhoBackupExtratos"
        Me.txtCaminhoBackupExtratos.Size = New System.Drawing.Size(353, 23)
        Me.txtCaminhoBackupExtratos.TabIndex = 4
        Me.txtCaminhoBackupExtratos.Tag = "OBRIGATORIO"
        '
        'pbLogomarca
        '
        Me.pbLogomarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogomarca.Location = New System.Drawing.Point(385, 19)
        Me.pbLogomarca.Name = "pbLogomarca"
        Me.pbLogomarca.Size = New System.Drawing.Size(108, 97)
        Me.pbLogomarca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogomarca.TabIndex = 87
        Me.pbLogomarca.TabStop = False
        '
        'chkExibirLogomarca
        '
        Me.chkExibirLogomarca.Location = New System.Drawing.Point(511, 21)
        Me.chkExibirLogomarca.Name = "chkExibirLogomarca"
        Me.chkExibirLogomarca.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkExibirLogomarca.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkExibirLogomarca.Properties.Appearance.Options.UseFont = True
        Me.chkExibirLogomarca.Properties.Appearance.Options.UseForeColor = True
        Me.chkExibirLogomarca.Properties.Caption = "Exibir Logomarca"
        Me.chkExibirLogomarca.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkExibirLogomarca.Size = New System.Drawing.Size(133, 22)
        Me.chkExibirLogomarca.TabIndex = 10
        Me.chkExibirLogomarca.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 16)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Caminho Backup"
        '
        'tabAtivarSAT
        '
        Me.tabAtivarSAT.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tabAtivarSAT.Appearance.Header.Options.UseForeColor = True
        Me.tabAtivarSAT.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabAtivarSAT.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tabAtivarSAT.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabAtivarSAT.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tabAtivarSAT.Appearance.PageClient.Options.UseBackColor = True
        Me.tabAtivarSAT.Appearance.PageClient.Options.UseForeColor = True
        Me.tabAtivarSAT.Controls.Add(Me.StiGroupBox4)
        Me.tabAtivarSAT.Name = "tabAtivarSAT"
        Me.tabAtivarSAT.Size = New System.Drawing.Size(792, 369)
        Me.tabAtivarSAT.Text = "Ativar / Associar SAT"
        '
        'StiGroupBox4
        '
        Me.StiGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox4.Controls.Add(Me.btnGerarAssinatura)
        Me.StiGroupBox4.Controls.Add(Me.Label22)
        Me.StiGroupBox4.Controls.Add(Me.txtCNPJLoja)
        Me.StiGroupBox4.Controls.Add(Me.Label21)
        Me.StiGroupBox4.Controls.Add(Me.txtAssinaturaDigitalCNPJs)
        Me.StiGroupBox4.Controls.Add(Me.btnOK)
        Me.StiGroupBox4.Controls.Add(Me.StiGroupBox5)
        Me.StiGroupBox4.Controls.Add(Me.Label17)
        Me.StiGroupBox4.Controls.Add(Me.txtConfirmacaoCodigoAtivacao_AtivarSAT)
        Me.StiGroupBox4.Controls.Add(Me.Label16)
        Me.StiGroupBox4.Controls.Add(Me.txtCodigoAtivacao_AtivarSAT)
        Me.StiGroupBox4.Location = New System.Drawing.Point(12, 5)
        Me.StiGroupBox4.Name = "StiGroupBox4"
        Me.StiGroupBox4.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox4.Size = New System.Drawing.Size(768, 361)
        Me.StiGroupBox4.TabIndex = 0
        Me.StiGroupBox4.TabStop = False
        Me.StiGroupBox4.Text = "Ativar SAT"
        '
        'btnGerarAssinatura
        '
        Me.btnGerarAssinatura.BackColor = System.Drawing.Color.Transparent
        Me.btnGerarAssinatura.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnGerarAssinatura.Image = Nothing
        Me.btnGerarAssinatura.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGerarAssinatura.Location = New System.Drawing.Point(525, 329)
        Me.btnGerarAssinatura.Name = "btnGerarAssinatura"
        Me.btnGerarAssinatura.Size = New System.Drawing.Size(114, 23)
        Me.btnGerarAssinatura.TabIndex = 104
        Me.btnGerarAssinatura.Text = "Gerar Assinatura"
        Me.btnGerarAssinatura.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(13, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(143, 16)
        Me.Label22.TabIndex = 103
        Me.Label22.Text = "CNPJ da Loja"
        '
        'txtCNPJLoja
        '
        Me.txtCNPJLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJLoja.BackColor = System.Drawing.Color.White
        Me.txtCNPJLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCNPJLoja.Enabled = False
        Me.txtCNPJLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCNPJLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCNPJLoja.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCNPJLoja.Location = New System.Drawing.Point(13, 115)
        Me.txtCNPJLoja.MaxLength = 32
        Me.txtCNPJLoja.MostrarMensagem = True
        Me.txtCNPJLoja.Name = "txtCNPJLoja"
        Me.txtCNPJLoja.ReadOnly = True
        Me.txtCNPJLoja.Size = New System.Drawing.Size(260, 23)
        Me.txtCNPJLoja.TabIndex = 102
        Me.txtCNPJLoja.Tag = "OBRIGATORIO"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(358, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(245, 16)
        Me.Label21.TabIndex = 101
        Me.Label21.Text = "Assinatura Digital dos CNPJs"
        '
        'txtAssinaturaDigitalCNPJs
        '
        Me.txtAssinaturaDigitalCNPJs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAssinaturaDigitalCNPJs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssinaturaDigitalCNPJs.ForeColor = System.Drawing.Color.Navy
        Me.txtAssinaturaDigitalCNPJs.Location = New System.Drawing.Point(361, 115)
        Me.txtAssinaturaDigitalCNPJs.MaxLength = 500
        Me.txtAssinaturaDigitalCNPJs.Multiline = True
        Me.txtAssinaturaDigitalCNPJs.Name = "txtAssinaturaDigitalCNPJs"
        Me.txtAssinaturaDigitalCNPJs.ReadOnly = True
        Me.txtAssinaturaDigitalCNPJs.Size = New System.Drawing.Size(356, 158)
        Me.txtAssinaturaDigitalCNPJs.TabIndex = 100
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnOK.Image = Nothing
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(645, 329)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(114, 23)
        Me.btnOK.TabIndex = 99
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'StiGroupBox5
        '
        Me.StiGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox5.Controls.Add(Me.rbRenovarCertificado)
        Me.StiGroupBox5.Controls.Add(Me.rbICPBrasil)
        Me.StiGroupBox5.Controls.Add(Me.rbACSat)
        Me.StiGroupBox5.Location = New System.Drawing.Point(16, 162)
        Me.StiGroupBox5.Name = "StiGroupBox5"
        Me.StiGroupBox5.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox5.Size = New System.Drawing.Size(260, 111)
        Me.StiGroupBox5.TabIndex = 97
        Me.StiGroupBox5.TabStop = False
        Me.StiGroupBox5.Text = "Tipo de Certificado:"
        '
        'rbRenovarCertificado
        '
        Me.rbRenovarCertificado.AutoSize = True
        Me.rbRenovarCertificado.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRenovarCertificado.ForeColor = System.Drawing.Color.Navy
        Me.rbRenovarCertificado.Location = New System.Drawing.Point(9, 76)
        Me.rbRenovarCertificado.Name = "rbRenovarCertificado"
        Me.rbRenovarCertificado.Size = New System.Drawing.Size(137, 19)
        Me.rbRenovarCertificado.TabIndex = 341
        Me.rbRenovarCertificado.Text = "Renovar Certificado"
        Me.rbRenovarCertificado.UseVisualStyleBackColor = True
        '
        'rbICPBrasil
        '
        Me.rbICPBrasil.AutoSize = True
        Me.rbICPBrasil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbICPBrasil.ForeColor = System.Drawing.Color.Navy
        Me.rbICPBrasil.Location = New System.Drawing.Point(9, 51)
        Me.rbICPBrasil.Name = "rbICPBrasil"
        Me.rbICPBrasil.Size = New System.Drawing.Size(90, 19)
        Me.rbICPBrasil.TabIndex = 340
        Me.rbICPBrasil.Text = "ICP-BRASIL"
        Me.rbICPBrasil.UseVisualStyleBackColor = True
        '
        'rbACSat
        '
        Me.rbACSat.AutoSize = True
        Me.rbACSat.Checked = True
        Me.rbACSat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbACSat.ForeColor = System.Drawing.Color.Navy
        Me.rbACSat.Location = New System.Drawing.Point(9, 28)
        Me.rbACSat.Name = "rbACSat"
        Me.rbACSat.Size = New System.Drawing.Size(67, 19)
        Me.rbACSat.TabIndex = 339
        Me.rbACSat.TabStop = True
        Me.rbACSat.Text = "AC-SAT"
        Me.rbACSat.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(358, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(245, 16)
        Me.Label17.TabIndex = 94
        Me.Label17.Text = "Confirmação do Código de Ativação"
        '
        'txtConfirmacaoCodigoAtivacao_AtivarSAT
        '
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.BackColor = System.Drawing.Color.White
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.ForeColor = System.Drawing.Color.Navy
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Location = New System.Drawing.Point(361, 41)
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.MaxLength = 32
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.MostrarMensagem = True
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Name = "txtConfirmacaoCodigoAtivacao_AtivarSAT"
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Size = New System.Drawing.Size(260, 23)
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.TabIndex = 93
        Me.txtConfirmacaoCodigoAtivacao_AtivarSAT.Tag = "OBRIGATORIO"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(9, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 16)
        Me.Label16.TabIndex = 89
        Me.Label16.Text = "Código de Ativação"
        '
        'txtCodigoAtivacao_AtivarSAT
        '
        Me.txtCodigoAtivacao_AtivarSAT.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_AtivarSAT.BackColor = System.Drawing.Color.White
        Me.txtCodigoAtivacao_AtivarSAT.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoAtivacao_AtivarSAT.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoAtivacao_AtivarSAT.Foco = Controles.TextoNumerico.TipoGotFocus.Selecao
        Me.txtCodigoAtivacao_AtivarSAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtivacao_AtivarSAT.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtivacao_AtivarSAT.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoAtivacao_AtivarSAT.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrão
        Me.txtCodigoAtivacao_AtivarSAT.Location = New System.Drawing.Point(9, 41)
        Me.txtCodigoAtivacao_AtivarSAT.MaxLength = 32
        Me.txtCodigoAtivacao_AtivarSAT.MostrarMensagem = True
        Me.txtCodigoAtivacao_AtivarSAT.Name = "txtCodigoAtivacao_AtivarSAT"
        Me.txtCodigoAtivacao_AtivarSAT.Size = New System.Drawing.Size(260, 23)
        Me.txtCodigoAtivacao_AtivarSAT.TabIndex = 88
        Me.txtCodigoAtivacao_AtivarSAT.Tag = "OBRIGATORIO"
        '
        'tab
        '
        Me.tab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tab.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.tab.Appearance.Options.UseBackColor = True
        Me.tab.Appearance.Options.UseForeColor = True
        Me.tab.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.tab.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.tab.Location = New System.Drawing.Point(0, 72)
        Me.tab.Name = "tab"
        Me.tab.PaintStyleName = "Office2003"
        Me.tab.SelectedTabPage = Me.tabParametrosGerais
        Me.tab.Size = New System.Drawing.Size(794, 393)
        Me.tab.TabIndex = 1
        Me.tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabParametrosGerais, Me.tabAtivarSAT, Me.tabInterfaceRede, Me.tabTrocarCodigoAtivacao})
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'FRM_Configuracoes_SAT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbModeloSat)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.lblModeloSAT)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM_Configuracoes_SAT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Configuração SAT :."
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTrocarCodigoAtivacao.ResumeLayout(False)
        Me.StiGroupBox2.ResumeLayout(False)
        Me.StiGroupBox2.PerformLayout()
        Me.StiGroupBox3.ResumeLayout(False)
        Me.StiGroupBox3.PerformLayout()
        Me.tabInterfaceRede.ResumeLayout(False)
        Me.gbIntefaceRede.ResumeLayout(False)
        Me.gbIntefaceRede.PerformLayout()
        Me.tabParametrosGerais.ResumeLayout(False)
        Me.gbTela.ResumeLayout(False)
        Me.gbTela.PerformLayout()
        CType(Me.chkAmbienteHomologacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerguntarImpressoReduzido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkApresentarTextoLeiOlhoNoImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogomarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExibirLogomarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAtivarSAT.ResumeLayout(False)
        Me.StiGroupBox4.ResumeLayout(False)
        Me.StiGroupBox4.PerformLayout()
        Me.StiGroupBox5.ResumeLayout(False)
        Me.StiGroupBox5.PerformLayout()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
