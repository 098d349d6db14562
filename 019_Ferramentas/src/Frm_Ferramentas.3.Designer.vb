Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Ferramentas))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnAguarde = New DevExpress.XtraEditors.SimpleButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pbxLogoPririro = New System.Windows.Forms.PictureBox
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuSQLAtacha = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSQLDesatacha = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuInstalaMSDE = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuManutencao = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuManutencaoZeraEstoque = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoZeraEstoqueAuxiliar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoLimparEstoqueAuxiliar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoZeraEncomendado = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoLimparCaixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoLimparFaturamentoProduto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoAlterarTaxaEntrega = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoTrocaLoja = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoAjustaDataMovimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoAjustaProdutoPeltebex = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoJuntarBanco = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoLimpaCaixasUso = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoAJustaAberturaCaixa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoConverteTaxaEntrega = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoDesconverteTaxaEntrega = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoImportaCEP = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoAjustaNumeroFechamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuManutencaoArquivoMDBProduto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuZerarControleAbertura = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDefine_vinculo_Plano_Contas = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuRenomeia = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuSuporte = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuSuporteCopiarBancoParaEnvio = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuVisitaMensalMaster = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTrocaBanco = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuWebservice = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuWebserviceAtiva = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuWebserviceDesativa = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuPeltebex = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuPeltebexAtiva = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuPeltebexDesativa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuPeltebexConfigurarImposto = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuTelas = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuTelaProdutos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaProdutosBloquear = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaProdutosDesbloquear = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuTelaComposicoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaComposicoesBloquea = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaComposicoesDesbloquear = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuTelaAlmoxarifado = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaAlmoxarifadoMotivoBloquear = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuTelaEspecial = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaEspecialBloquear = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaEspecialDesbloquear = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuTelaUnidades = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuTelaUnidadesBloquear = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTelaUnidadesDesbloquear = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuUtil = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuUtilSupervidorConteudo = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuUtilSupervidorConteudoRemover = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuUtilSupervidorConteudoRestaurar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuUtilEncerraAplicativos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuUtilCadastroUnidade = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNFCeJKSModoRapido = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuNFCeJKSModoAvancado = New DevExpress.XtraBars.BarButtonItem
        Me.cboMEnuECF = New DevExpress.XtraBars.BarSubItem
        Me.cboenuECF_RegimeEspecial = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECF_RegimeEspecial_Ativar = New DevExpress.XtraBars.BarButtonItem
        Me.MenuECF_RegimeEspecial_Desativar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECF_InicializaImpostos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECFZerarSerie = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFAjusteHoraVerao = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFAjustaHoraVeraoPririro = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFAjustaHoraVeraoDaruma = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFAjustaHoraVeraoDarumaAjustar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar = New DevExpress.XtraBars.BarButtonItem
        Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECFAjustaHoraVeraoSweda = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECFAjustaHoraVeraoEpson = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECFAjustaHoraVeraoElgin = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFVendaBruta = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFVBAtivar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuECFVBDesativar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFConfiguraAvancoLinha = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFConfiguraAvancoLinhaPririro = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuECFValizaZAutomatica = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuECFValizaZAutomaticaLiberar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuImpressoras = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuImpressorasCodigos = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuConfiguracao = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuDaruma = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuDarumaCorte = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuDarumaCorteAtivar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuDarumaCorteDesativar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuImportar = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuColibri = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuColibriDOS = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuColibriDOSClientes = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuColibriWindows = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuColibriWindowsClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuColibriWindowsGrupo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuColibriWindowsProdutos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuColibriWindowsUnidades = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuSnack = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuSnackImportar = New DevExpress.XtraBars.BarButtonItem
        Me.cboMenuExcel = New DevExpress.XtraBars.BarSubItem
        Me.cboMenuExcelProdutos = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuExcelProdutoBaixaPlanilha = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcelProdutoImportarPlanilha = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl26 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl27 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl28 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.lblRodaPe = New System.Windows.Forms.Label
        Me.btnMenuNFCeAlterarAmbiente = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuNFCeAlterarModoContingencia = New DevExpress.XtraBars.BarButtonItem
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxLogoPririro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(76, 227)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(640, 112)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 89
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(72, 56)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(672, 136)
        Me.TextBox1.TabIndex = 91
        Me.TextBox1.Visible = False
        '
        'btnAguarde
        '
        Me.btnAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAguarde.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnAguarde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAguarde.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnAguarde.Appearance.Options.UseBackColor = True
        Me.btnAguarde.Appearance.Options.UseBorderColor = True
        Me.btnAguarde.Appearance.Options.UseFont = True
        Me.btnAguarde.Appearance.Options.UseForeColor = True
        Me.btnAguarde.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnAguarde.Enabled = False
        Me.btnAguarde.Location = New System.Drawing.Point(221, 327)
        Me.btnAguarde.Name = "btnAguarde"
        Me.btnAguarde.Size = New System.Drawing.Size(532, 62)
        Me.btnAguarde.TabIndex = 452
        Me.btnAguarde.TabStop = False
        Me.btnAguarde.Text = "Executando processo, aguarde..."
        Me.btnAguarde.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 392)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 454
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 488)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(56, 56)
        Me.GroupBox1.TabIndex = 458
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'pbxLogoPririro
        '
        Me.pbxLogoPririro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbxLogoPririro.Image = CType(resources.GetObject("pbxLogoPririro.Image"), System.Drawing.Image)
        Me.pbxLogoPririro.Location = New System.Drawing.Point(200, 139)
        Me.pbxLogoPririro.Name = "pbxLogoPririro"
        Me.pbxLogoPririro.Size = New System.Drawing.Size(392, 288)
        Me.pbxLogoPririro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxLogoPririro.TabIndex = 460
        Me.pbxLogoPririro.TabStop = False
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.DisabledImage.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImportar.Image.jpg")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuImpressoras.Image.png")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl26)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl27)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl28)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboOperacoes, Me.btnMenuSQLAtacha, Me.btnMenuSQLDesatacha, Me.btnMenuInstalaMSDE, Me.cboMEnuECF, Me.cboMenuImpressoras, Me.cboMenuImportar, Me.btnFim, Me.btnMenuRenomeia, Me.btnMenuTrocaBanco, Me.cboMenuManutencao, Me.btnMenuManutencaoZeraEstoque, Me.btnMenuManutencaoZeraEstoqueAuxiliar, Me.btnMenuManutencaoLimparEstoqueAuxiliar, Me.btnMenuManutencaoZeraEncomendado, Me.btnMenuManutencaoLimparCaixa, Me.btnMenuManutencaoLimparFaturamentoProduto, Me.btnMenuManutencaoAlterarTaxaEntrega, Me.btnMenuManutencaoAjustaDataMovimento, Me.btnMenuManutencaoAjustaProdutoPeltebex, Me.btnMenuManutencaoJuntarBanco, Me.btnMenuManutencaoLimpaCaixasUso, Me.btnMenuManutencaoAJustaAberturaCaixa, Me.btnMenuManutencaoConverteTaxaEntrega, Me.btnMenuManutencaoDesconverteTaxaEntrega, Me.btnMenuManutencaoImportaCEP, Me.btnMenuManutencaoAjustaNumeroFechamento, Me.btnMenuManutencaoArquivoMDBProduto, Me.btnMenuZerarControleAbertura, Me.btnMenuDefine_vinculo_Plano_Contas, Me.btnMenuManutencaoTrocaLoja, Me.cboMenuSuporte, Me.cboMenuWebservice, Me.btnMenuWebserviceAtiva, Me.btnMenuWebserviceDesativa, Me.cboMenuPeltebex, Me.btnMenuPeltebexAtiva, Me.btnMenuPeltebexDesativa, Me.btnMenuPeltebexConfigurarImposto, Me.cboMenuTelas, Me.cboMenuTelaProdutos, Me.btnMenuTelaProdutosBloquear, Me.btnMenuTelaProdutosDesbloquear, Me.cboMenuTelaComposicoes, Me.btnMenuTelaComposicoesBloquea, Me.btnMenuTelaComposicoesDesbloquear, Me.cboMenuTelaAlmoxarifado, Me.btnMenuTelaAlmoxarifadoMotivoBloquear, Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear, Me.btnMenuSuporteCopiarBancoParaEnvio, Me.btnMenuVisitaMensalMaster, Me.cboMenuTelaEspecial, Me.btnMenuTelaEspecialBloquear, Me.btnMenuTelaEspecialDesbloquear, Me.cboMenuTelaUnidades, Me.btnMenuTelaUnidadesBloquear, Me.btnMenuTelaUnidadesDesbloquear, Me.cboMenuUtil, Me.cboMenuUtilSupervidorConteudo, Me.btnMenuUtilSupervidorConteudoRemover, Me.btnMenuUtilSupervidorConteudoRestaurar, Me.btnMenuUtilEncerraAplicativos, Me.btnMenuUtilCadastroUnidade, Me.cboenuECF_RegimeEspecial, Me.btnMenuECF_RegimeEspecial_Ativar, Me.MenuECF_RegimeEspecial_Desativar, Me.btnMenuECF_InicializaImpostos, Me.btnMenuECFZerarSerie, Me.cboMenuECFAjusteHoraVerao, Me.btnMenuECFAjustaHoraVeraoPririro, Me.cboMenuECFAjustaHoraVeraoDaruma, Me.btnMenuECFAjustaHoraVeraoDarumaAjustar, Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico, Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar, Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar, Me.btnMenuECFAjustaHoraVeraoSweda, Me.btnMenuECFAjustaHoraVeraoEpson, Me.btnMenuECFAjustaHoraVeraoElgin, Me.cboMenuECFVendaBruta, Me.btnMenuECFVBAtivar, Me.btnMenuECFVBDesativar, Me.cboMenuECFConfiguraAvancoLinha, Me.btnMenuECFConfiguraAvancoLinhaPririro, Me.cboMenuECFValizaZAutomatica, Me.btnMenuECFValizaZAutomaticaLiberar, Me.btnMenuImpressorasCodigos, Me.cboMenuConfiguracao, Me.cboMenuDaruma, Me.cboMenuDarumaCorte, Me.btnMenuDarumaCorteAtivar, Me.btnMenuDarumaCorteDesativar, Me.cboMenuColibri, Me.cboMenuColibriDOS, Me.btnMenuColibriDOSClientes, Me.cboMenuColibriWindows, Me.btnMenuColibriWindowsClientes, Me.btnMenuColibriWindowsGrupo, Me.btnMenuColibriWindowsProdutos, Me.btnMenuColibriWindowsUnidades, Me.cboMenuSnack, Me.btnMenuSnackImportar, Me.cboMenuExcel, Me.cboMenuExcelProdutos, Me.btnMenuExcelProdutoBaixaPlanilha, Me.btnMenuExcelProdutoImportarPlanilha, Me.BarSubItem1, Me.BarButtonItem1, Me.BarSubItem2, Me.btnMenuNFCeJKSModoRapido, Me.btnMenuNFCeJKSModoAvancado, Me.btnMenuNFCeAlterarAmbiente, Me.btnMenuNFCeAlterarModoContingencia})
        Me.bmrMenu.MaxItemId = 177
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMEnuECF), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuImpressoras), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuImportar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboOperacoes
        '
        Me.cboOperacoes.Caption = "&Manutenção"
        Me.cboOperacoes.Id = 0
        Me.cboOperacoes.ImageIndex = 1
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
        Me.cboOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSQLAtacha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSQLDesatacha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuInstalaMSDE), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuManutencao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRenomeia), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuSuporte), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTrocaBanco), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuWebservice), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuPeltebex), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelas), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuUtil), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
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
        'btnMenuSQLAtacha
        '
        Me.btnMenuSQLAtacha.Caption = "Atachar MISTERCHEFNET"
        Me.btnMenuSQLAtacha.Id = 34
        Me.btnMenuSQLAtacha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.btnMenuSQLAtacha.Name = "btnMenuSQLAtacha"
        '
        'btnMenuSQLDesatacha
        '
        Me.btnMenuSQLDesatacha.Caption = "Desatachar MISTERCHEFNET"
        Me.btnMenuSQLDesatacha.Id = 35
        Me.btnMenuSQLDesatacha.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnMenuSQLDesatacha.Name = "btnMenuSQLDesatacha"
        '
        'btnMenuInstalaMSDE
        '
        Me.btnMenuInstalaMSDE.Caption = "Instalar MSDE"
        Me.btnMenuInstalaMSDE.Id = 36
        Me.btnMenuInstalaMSDE.Name = "btnMenuInstalaMSDE"
        '
        'cboMenuManutencao
        '
        Me.cboMenuManutencao.Caption = "Banco de Dados"
        Me.cboMenuManutencao.Id = 50
        Me.cboMenuManutencao.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoZeraEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoZeraEstoqueAuxiliar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoLimparEstoqueAuxiliar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoZeraEncomendado), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoLimparCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoLimparFaturamentoProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoAlterarTaxaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoTrocaLoja), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoAjustaDataMovimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoAjustaProdutoPeltebex), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoJuntarBanco), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoLimpaCaixasUso), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoAJustaAberturaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoConverteTaxaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoDesconverteTaxaEntrega), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoImportaCEP), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoAjustaNumeroFechamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuManutencaoArquivoMDBProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuZerarControleAbertura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDefine_vinculo_Plano_Contas)})
        Me.cboMenuManutencao.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuManutencao.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuManutencao.Name = "cboMenuManutencao"
        '
        'btnMenuManutencaoZeraEstoque
        '
        Me.btnMenuManutencaoZeraEstoque.Caption = "Zerar Estoque"
        Me.btnMenuManutencaoZeraEstoque.Id = 51
        Me.btnMenuManutencaoZeraEstoque.Name = "btnMenuManutencaoZeraEstoque"
        '
        'btnMenuManutencaoZeraEstoqueAuxiliar
        '
        Me.btnMenuManutencaoZeraEstoqueAuxiliar.Caption = "Zerar Estoque Auxiliar"
        Me.btnMenuManutencaoZeraEstoqueAuxiliar.Id = 52
        Me.btnMenuManutencaoZeraEstoqueAuxiliar.Name = "btnMenuManutencaoZeraEstoqueAuxiliar"
        '
        'btnMenuManutencaoLimparEstoqueAuxiliar
        '
        Me.btnMenuManutencaoLimparEstoqueAuxiliar.Caption = "Eliminar Produtos do Estoque Auxiliar"
        Me.btnMenuManutencaoLimparEstoqueAuxiliar.Id = 53
        Me.btnMenuManutencaoLimparEstoqueAuxiliar.Name = "btnMenuManutencaoLimparEstoqueAuxiliar"
        '
        'btnMenuManutencaoZeraEncomendado
        '
        Me.btnMenuManutencaoZeraEncomendado.Caption = "Zerar Encomendado"
        Me.btnMenuManutencaoZeraEncomendado.Id = 54
        Me.btnMenuManutencaoZeraEncomendado.Name = "btnMenuManutencaoZeraEncomendado"
        '
        'btnMenuManutencaoLimparCaixa
        '
        Me.btnMenuManutencaoLimparCaixa.Caption = "Zerar Caixa Aberto"
        Me.btnMenuManutencaoLimparCaixa.Id = 55
        Me.btnMenuManutencaoLimparCaixa.Name = "btnMenuManutencaoLimparCaixa"
        '
        'btnMenuManutencaoLimparFaturamentoProduto
        '
        Me.btnMenuManutencaoLimparFaturamentoProduto.Caption = "Limpar Faturamento e Produtos Vendidos"
        Me.btnMenuManutencaoLimparFaturamentoProduto.Id = 56
        Me.btnMenuManutencaoLimparFaturamentoProduto.Name = "btnMenuManutencaoLimparFaturamentoProduto"
        '
        'btnMenuManutencaoAlterarTaxaEntrega
        '
        Me.btnMenuManutencaoAlterarTaxaEntrega.Caption = "Alterar a Taxa de Entrega de Todos os Cliente"
        Me.btnMenuManutencaoAlterarTaxaEntrega.Id = 58
        Me.btnMenuManutencaoAlterarTaxaEntrega.Name = "btnMenuManutencaoAlterarTaxaEntrega"
        '
        'btnMenuManutencaoTrocaLoja
        '
        Me.btnMenuManutencaoTrocaLoja.Caption = "Trocar Numero de Loja"
        Me.btnMenuManutencaoTrocaLoja.Id = 77
        Me.btnMenuManutencaoTrocaLoja.Name = "btnMenuManutencaoTrocaLoja"
        '
        'btnMenuManutencaoAjustaDataMovimento
        '
        Me.btnMenuManutencaoAjustaDataMovimento.Caption = "Ajustar Data de Movimento"
        Me.btnMenuManutencaoAjustaDataMovimento.Id = 60
        Me.btnMenuManutencaoAjustaDataMovimento.Name = "btnMenuManutencaoAjustaDataMovimento"
        '
        'btnMenuManutencaoAjustaProdutoPeltebex
        '
        Me.btnMenuManutencaoAjustaProdutoPeltebex.Caption = "Ajustar Produtos Peltebex"
        Me.btnMenuManutencaoAjustaProdutoPeltebex.Id = 61
        Me.btnMenuManutencaoAjustaProdutoPeltebex.Name = "btnMenuManutencaoAjustaProdutoPeltebex"
        '
        'btnMenuManutencaoJuntarBanco
        '
        Me.btnMenuManutencaoJuntarBanco.Caption = "Juntar Banco de Dados"
        Me.btnMenuManutencaoJuntarBanco.Id = 62
        Me.btnMenuManutencaoJuntarBanco.Name = "btnMenuManutencaoJuntarBanco"
        '
        'btnMenuManutencaoLimpaCaixasUso
        '
        Me.btnMenuManutencaoLimpaCaixasUso.Caption = "Limpar Registro de Caixas em Uso"
        Me.btnMenuManutencaoLimpaCaixasUso.Id = 63
        Me.btnMenuManutencaoLimpaCaixasUso.Name = "btnMenuManutencaoLimpaCaixasUso"
        '
        'btnMenuManutencaoAJustaAberturaCaixa
        '
        Me.btnMenuManutencaoAJustaAberturaCaixa.Caption = "Ajustar Data de Abertura do Caixa"
        Me.btnMenuManutencaoAJustaAberturaCaixa.Id = 64
        Me.btnMenuManutencaoAJustaAberturaCaixa.Name = "btnMenuManutencaoAJustaAberturaCaixa"
        '
        'btnMenuManutencaoConverteTaxaEntrega
        '
        Me.btnMenuManutencaoConverteTaxaEntrega.Caption = "Converter Taxa de Entrega em Quantidade"
        Me.btnMenuManutencaoConverteTaxaEntrega.Id = 65
        Me.btnMenuManutencaoConverteTaxaEntrega.Name = "btnMenuManutencaoConverteTaxaEntrega"
        '
        'btnMenuManutencaoDesconverteTaxaEntrega
        '
        Me.btnMenuManutencaoDesconverteTaxaEntrega.Caption = "Desconverter Taxa de Entrega"
        Me.btnMenuManutencaoDesconverteTaxaEntrega.Id = 66
        Me.btnMenuManutencaoDesconverteTaxaEntrega.Name = "btnMenuManutencaoDesconverteTaxaEntrega"
        '
        'btnMenuManutencaoImportaCEP
        '
        Me.btnMenuManutencaoImportaCEP.Caption = "Importar Cadastro de CEP"
        Me.btnMenuManutencaoImportaCEP.Id = 67
        Me.btnMenuManutencaoImportaCEP.Name = "btnMenuManutencaoImportaCEP"
        '
        'btnMenuManutencaoAjustaNumeroFechamento
        '
        Me.btnMenuManutencaoAjustaNumeroFechamento.Caption = "Ajustar Numero de Fechamento de Caixa"
        Me.btnMenuManutencaoAjustaNumeroFechamento.Id = 68
        Me.btnMenuManutencaoAjustaNumeroFechamento.Name = "btnMenuManutencaoAjustaNumeroFechamento"
        '
        'btnMenuManutencaoArquivoMDBProduto
        '
        Me.btnMenuManutencaoArquivoMDBProduto.Caption = "Arquivo MDB do Cadastro de Produto"
        Me.btnMenuManutencaoArquivoMDBProduto.Id = 69
        Me.btnMenuManutencaoArquivoMDBProduto.Name = "btnMenuManutencaoArquivoMDBProduto"
        '
        'btnMenuZerarControleAbertura
        '
        Me.btnMenuZerarControleAbertura.Caption = "Zerar Controle de Abertura de Caixa"
        Me.btnMenuZerarControleAbertura.Id = 70
        Me.btnMenuZerarControleAbertura.Name = "btnMenuZerarControleAbertura"
        '
        'btnMenuDefine_vinculo_Plano_Contas
        '
        Me.btnMenuDefine_vinculo_Plano_Contas.Caption = "Vincula Planos de Contas em Comum"
        Me.btnMenuDefine_vinculo_Plano_Contas.Id = 71
        Me.btnMenuDefine_vinculo_Plano_Contas.Name = "btnMenuDefine_vinculo_Plano_Contas"
        '
        'btnMenuRenomeia
        '
        Me.btnMenuRenomeia.Caption = "Renomear Computador e SQL"
        Me.btnMenuRenomeia.Id = 43
        Me.btnMenuRenomeia.Name = "btnMenuRenomeia"
        '
        'cboMenuSuporte
        '
        Me.cboMenuSuporte.Caption = "Suporte"
        Me.cboMenuSuporte.Id = 78
        Me.cboMenuSuporte.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSuporteCopiarBancoParaEnvio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisitaMensalMaster)})
        Me.cboMenuSuporte.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuSuporte.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuSuporte.Name = "cboMenuSuporte"
        '
        'btnMenuSuporteCopiarBancoParaEnvio
        '
        Me.btnMenuSuporteCopiarBancoParaEnvio.Caption = "Copiar Banco de Dados para Envio"
        Me.btnMenuSuporteCopiarBancoParaEnvio.Id = 105
        Me.btnMenuSuporteCopiarBancoParaEnvio.Name = "btnMenuSuporteCopiarBancoParaEnvio"
        '
        'btnMenuVisitaMensalMaster
        '
        Me.btnMenuVisitaMensalMaster.Caption = "Visita Mensal Master"
        Me.btnMenuVisitaMensalMaster.Id = 106
        Me.btnMenuVisitaMensalMaster.Name = "btnMenuVisitaMensalMaster"
        '
        'btnMenuTrocaBanco
        '
        Me.btnMenuTrocaBanco.Caption = "Trocar Banco de Dados"
        Me.btnMenuTrocaBanco.Id = 45
        Me.btnMenuTrocaBanco.Name = "btnMenuTrocaBanco"
        '
        'cboMenuWebservice
        '
        Me.cboMenuWebservice.Caption = "Web Service"
        Me.cboMenuWebservice.Id = 83
        Me.cboMenuWebservice.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuWebserviceAtiva), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuWebserviceDesativa)})
        Me.cboMenuWebservice.Name = "cboMenuWebservice"
        '
        'btnMenuWebserviceAtiva
        '
        Me.btnMenuWebserviceAtiva.Caption = "Ativar"
        Me.btnMenuWebserviceAtiva.Id = 84
        Me.btnMenuWebserviceAtiva.Name = "btnMenuWebserviceAtiva"
        '
        'btnMenuWebserviceDesativa
        '
        Me.btnMenuWebserviceDesativa.Caption = "Desativar"
        Me.btnMenuWebserviceDesativa.Id = 85
        Me.btnMenuWebserviceDesativa.Name = "btnMenuWebserviceDesativa"
        '
        'cboMenuPeltebex
        '
        Me.cboMenuPeltebex.Caption = "Peltebex"
        Me.cboMenuPeltebex.Id = 89
        Me.cboMenuPeltebex.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPeltebexAtiva), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPeltebexDesativa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPeltebexConfigurarImposto)})
        Me.cboMenuPeltebex.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuPeltebex.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuPeltebex.Name = "cboMenuPeltebex"
        '
        'btnMenuPeltebexAtiva
        '
        Me.btnMenuPeltebexAtiva.Caption = "Ativar"
        Me.btnMenuPeltebexAtiva.Id = 90
        Me.btnMenuPeltebexAtiva.Name = "btnMenuPeltebexAtiva"
        '
        'btnMenuPeltebexDesativa
        '
        Me.btnMenuPeltebexDesativa.Caption = "Desativar"
        Me.btnMenuPeltebexDesativa.Id = 91
        Me.btnMenuPeltebexDesativa.Name = "btnMenuPeltebexDesativa"
        '
        'btnMenuPeltebexConfigurarImposto
        '
        Me.btnMenuPeltebexConfigurarImposto.Caption = "Configurar Imposto"
        Me.btnMenuPeltebexConfigurarImposto.Id = 91
        Me.btnMenuPeltebexConfigurarImposto.Name = "btnMenuPeltebexConfigurarImposto"
        '
        'cboMenuTelas
        '
        Me.cboMenuTelas.Caption = "Telas"
        Me.cboMenuTelas.Id = 93
        Me.cboMenuTelas.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelaProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelaComposicoes), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelaAlmoxarifado), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelaEspecial), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTelaUnidades)})
        Me.cboMenuTelas.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuTelas.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuTelas.Name = "cboMenuTelas"
        '
        'cboMenuTelaProdutos
        '
        Me.cboMenuTelaProdutos.Caption = "Produtos"
        Me.cboMenuTelaProdutos.Id = 94
        Me.cboMenuTelaProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaProdutosBloquear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaProdutosDesbloquear)})
        Me.cboMenuTelaProdutos.Name = "cboMenuTelaProdutos"
        '
        'btnMenuTelaProdutosBloquear
        '
        Me.btnMenuTelaProdutosBloquear.Caption = "Bloquear"
        Me.btnMenuTelaProdutosBloquear.Id = 95
        Me.btnMenuTelaProdutosBloquear.Name = "btnMenuTelaProdutosBloquear"
        '
        'btnMenuTelaProdutosDesbloquear
        '
        Me.btnMenuTelaProdutosDesbloquear.Caption = "Desbloquear"
        Me.btnMenuTelaProdutosDesbloquear.Id = 96
        Me.btnMenuTelaProdutosDesbloquear.Name = "btnMenuTelaProdutosDesbloquear"
        '
        'cboMenuTelaComposicoes
        '
        Me.cboMenuTelaComposicoes.Caption = "Composições"
        Me.cboMenuTelaComposicoes.Id = 97
        Me.cboMenuTelaComposicoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaComposicoesBloquea), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaComposicoesDesbloquear)})
        Me.cboMenuTelaComposicoes.Name = "cboMenuTelaComposicoes"
        '
        'btnMenuTelaComposicoesBloquea
        '
        Me.btnMenuTelaComposicoesBloquea.Caption = "Bloquear"
        Me.btnMenuTelaComposicoesBloquea.Id = 98
        Me.btnMenuTelaComposicoesBloquea.Name = "btnMenuTelaComposicoesBloquea"
        '
        'btnMenuTelaComposicoesDesbloquear
        '
        Me.btnMenuTelaComposicoesDesbloquear.Caption = "Desbloquear"
        Me.btnMenuTelaComposicoesDesbloquear.Id = 99
        Me.btnMenuTelaComposicoesDesbloquear.Name = "btnMenuTelaComposicoesDesbloquear"
        '
        'cboMenuTelaAlmoxarifado
        '
        Me.cboMenuTelaAlmoxarifado.Caption = "Almoxarifado"
        Me.cboMenuTelaAlmoxarifado.Id = 102
        Me.cboMenuTelaAlmoxarifado.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaAlmoxarifadoMotivoBloquear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear)})
        Me.cboMenuTelaAlmoxarifado.Name = "cboMenuTelaAlmoxarifado"
        '
        'btnMenuTelaAlmoxarifadoMotivoBloquear
        '
        Me.btnMenuTelaAlmoxarifadoMotivoBloquear.Caption = "Bloquear motivo"
        Me.btnMenuTelaAlmoxarifadoMotivoBloquear.Id = 103
        Me.btnMenuTelaAlmoxarifadoMotivoBloquear.Name = "btnMenuTelaAlmoxarifadoMotivoBloquear"
        '
        'btnMenuTelaAlmoxarifadoMotivoDesbloquear
        '
        Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear.Caption = "Desbloquear motivo"
        Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear.Id = 104
        Me.btnMenuTelaAlmoxarifadoMotivoDesbloquear.Name = "btnMenuTelaAlmoxarifadoMotivoDesbloquear"
        '
        'cboMenuTelaEspecial
        '
        Me.cboMenuTelaEspecial.Caption = "Especiais"
        Me.cboMenuTelaEspecial.Id = 107
        Me.cboMenuTelaEspecial.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaEspecialBloquear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaEspecialDesbloquear)})
        Me.cboMenuTelaEspecial.Name = "cboMenuTelaEspecial"
        '
        'btnMenuTelaEspecialBloquear
        '
        Me.btnMenuTelaEspecialBloquear.Caption = "Bloquear"
        Me.btnMenuTelaEspecialBloquear.Id = 108
        Me.btnMenuTelaEspecialBloquear.Name = "btnMenuTelaEspecialBloquear"
        '
        'btnMenuTelaEspecialDesbloquear
        '
        Me.btnMenuTelaEspecialDesbloquear.Caption = "Desbloquear"
        Me.btnMenuTelaEspecialDesbloquear.Id = 109
        Me.btnMenuTelaEspecialDesbloquear.Name = "btnMenuTelaEspecialDesbloquear"
        '
        'cboMenuTelaUnidades
        '
        Me.cboMenuTelaUnidades.Caption = "Unidades"
        Me.cboMenuTelaUnidades.Id = 110
        Me.cboMenuTelaUnidades.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaUnidadesBloquear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTelaUnidadesDesbloquear)})
        Me.cboMenuTelaUnidades.Name = "cboMenuTelaUnidades"
        '
        'btnMenuTelaUnidadesBloquear
        '
        Me.btnMenuTelaUnidadesBloquear.Caption = "Bloquear"
        Me.btnMenuTelaUnidadesBloquear.Id = 111
        Me.btnMenuTelaUnidadesBloquear.Name = "btnMenuTelaUnidadesBloquear"
        '
        'btnMenuTelaUnidadesDesbloquear
        '
        Me.btnMenuTelaUnidadesDesbloquear.Caption = "Desbloquear"
        Me.btnMenuTelaUnidadesDesbloquear.Id = 112
        Me.btnMenuTelaUnidadesDesbloquear.Name = "btnMenuTelaUnidadesDesbloquear"
        '
        'cboMenuUtil
        '
        Me.cboMenuUtil.Caption = "Úteis"
        Me.cboMenuUtil.Id = 113
        Me.cboMenuUtil.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuUtilSupervidorConteudo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuUtilEncerraAplicativos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuUtilCadastroUnidade)})
        Me.cboMenuUtil.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuUtil.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuUtil.Name = "cboMenuUtil"
        '
        'cboMenuUtilSupervidorConteudo
        '
        Me.cboMenuUtilSupervidorConteudo.Caption = "Supervisor de Conteúdo"
        Me.cboMenuUtilSupervidorConteudo.Id = 114
        Me.cboMenuUtilSupervidorConteudo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuUtilSupervidorConteudoRemover), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuUtilSupervidorConteudoRestaurar)})
        Me.cboMenuUtilSupervidorConteudo.Name = "cboMenuUtilSupervidorConteudo"
        '
        'btnMenuUtilSupervidorConteudoRemover
        '
        Me.btnMenuUtilSupervidorConteudoRemover.Caption = "Remover"
        Me.btnMenuUtilSupervidorConteudoRemover.Id = 115
        Me.btnMenuUtilSupervidorConteudoRemover.Name = "btnMenuUtilSupervidorConteudoRemover"
        '
        'btnMenuUtilSupervidorConteudoRestaurar
        '
        Me.btnMenuUtilSupervidorConteudoRestaurar.Caption = "Restaurar"
        Me.btnMenuUtilSupervidorConteudoRestaurar.Id = 116
        Me.btnMenuUtilSupervidorConteudoRestaurar.Name = "btnMenuUtilSupervidorConteudoRestaurar"
        '
        'btnMenuUtilEncerraAplicativos
        '
        Me.btnMenuUtilEncerraAplicativos.Caption = "Encerra Aplicativos"
        Me.btnMenuUtilEncerraAplicativos.Id = 117
        Me.btnMenuUtilEncerraAplicativos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuUtilEncerraAplicativos.Name = "btnMenuUtilEncerraAplicativos"
        '
        'btnMenuUtilCadastroUnidade
        '
        Me.btnMenuUtilCadastroUnidade.Caption = "Cadastro de Unidades"
        Me.btnMenuUtilCadastroUnidade.Id = 118
        Me.btnMenuUtilCadastroUnidade.Name = "btnMenuUtilCadastroUnidade"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "NFC-e"
        Me.BarSubItem1.Id = 170
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNFCeAlterarAmbiente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNFCeAlterarModoContingencia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Gerador de JKS"
        Me.BarSubItem2.Id = 172
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNFCeJKSModoRapido), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNFCeJKSModoAvancado)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnMenuNFCeJKSModoRapido
        '
        Me.btnMenuNFCeJKSModoRapido.Caption = "Modo Rápido"
        Me.btnMenuNFCeJKSModoRapido.Id = 173
        Me.btnMenuNFCeJKSModoRapido.Name = "btnMenuNFCeJKSModoRapido"
        '
        'btnMenuNFCeJKSModoAvancado
        '
        Me.btnMenuNFCeJKSModoAvancado.Caption = "Modo Avançado"
        Me.btnMenuNFCeJKSModoAvancado.Id = 174
        Me.btnMenuNFCeJKSModoAvancado.Name = "btnMenuNFCeJKSModoAvancado"
        '
        'cboMEnuECF
        '
        Me.cboMEnuECF.Caption = "&ECF"
        Me.cboMEnuECF.Id = 37
        Me.cboMEnuECF.ImageIndex = 3
        Me.cboMEnuECF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboenuECF_RegimeEspecial), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECF_InicializaImpostos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFZerarSerie), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFAjusteHoraVerao), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFVendaBruta), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFConfiguraAvancoLinha), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFValizaZAutomatica)})
        Me.cboMEnuECF.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMEnuECF.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMEnuECF.Name = "cboMEnuECF"
        Me.cboMEnuECF.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'cboenuECF_RegimeEspecial
        '
        Me.cboenuECF_RegimeEspecial.Caption = "Regime Especial"
        Me.cboenuECF_RegimeEspecial.Id = 120
        Me.cboenuECF_RegimeEspecial.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECF_RegimeEspecial_Ativar), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuECF_RegimeEspecial_Desativar)})
        Me.cboenuECF_RegimeEspecial.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboenuECF_RegimeEspecial.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboenuECF_RegimeEspecial.Name = "cboenuECF_RegimeEspecial"
        '
        'btnMenuECF_RegimeEspecial_Ativar
        '
        Me.btnMenuECF_RegimeEspecial_Ativar.Caption = "Ativar"
        Me.btnMenuECF_RegimeEspecial_Ativar.Id = 121
        Me.btnMenuECF_RegimeEspecial_Ativar.Name = "btnMenuECF_RegimeEspecial_Ativar"
        '
        'MenuECF_RegimeEspecial_Desativar
        '
        Me.MenuECF_RegimeEspecial_Desativar.Caption = "Desativar"
        Me.MenuECF_RegimeEspecial_Desativar.Id = 122
        Me.MenuECF_RegimeEspecial_Desativar.Name = "MenuECF_RegimeEspecial_Desativar"
        '
        'btnMenuECF_InicializaImpostos
        '
        Me.btnMenuECF_InicializaImpostos.Caption = "Inicializar Impostos"
        Me.btnMenuECF_InicializaImpostos.Id = 123
        Me.btnMenuECF_InicializaImpostos.Name = "btnMenuECF_InicializaImpostos"
        '
        'btnMenuECFZerarSerie
        '
        Me.btnMenuECFZerarSerie.Caption = "Zerar nº de Série do ECF"
        Me.btnMenuECFZerarSerie.Id = 124
        Me.btnMenuECFZerarSerie.Name = "btnMenuECFZerarSerie"
        '
        'cboMenuECFAjusteHoraVerao
        '
        Me.cboMenuECFAjusteHoraVerao.Caption = "Ajustar Horário De Verão"
        Me.cboMenuECFAjusteHoraVerao.Id = 125
        Me.cboMenuECFAjusteHoraVerao.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoPririro), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFAjustaHoraVeraoDaruma), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoSweda), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoEpson), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoElgin)})
        Me.cboMenuECFAjusteHoraVerao.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuECFAjusteHoraVerao.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuECFAjusteHoraVerao.Name = "cboMenuECFAjusteHoraVerao"
        '
        'btnMenuECFAjustaHoraVeraoPririro
        '
        Me.btnMenuECFAjustaHoraVeraoPririro.Caption = "Pririro"
        Me.btnMenuECFAjustaHoraVeraoPririro.Id = 126
        Me.btnMenuECFAjustaHoraVeraoPririro.Name = "btnMenuECFAjustaHoraVeraoPririro"
        '
        'cboMenuECFAjustaHoraVeraoDaruma
        '
        Me.cboMenuECFAjustaHoraVeraoDaruma.Caption = "Daruma"
        Me.cboMenuECFAjustaHoraVeraoDaruma.Id = 128
        Me.cboMenuECFAjustaHoraVeraoDaruma.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoDarumaAjustar), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico)})
        Me.cboMenuECFAjustaHoraVeraoDaruma.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuECFAjustaHoraVeraoDaruma.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuECFAjustaHoraVeraoDaruma.Name = "cboMenuECFAjustaHoraVeraoDaruma"
        '
        'btnMenuECFAjustaHoraVeraoDarumaAjustar
        '
        Me.btnMenuECFAjustaHoraVeraoDarumaAjustar.Caption = "Ajustar"
        Me.btnMenuECFAjustaHoraVeraoDarumaAjustar.Id = 129
        Me.btnMenuECFAjustaHoraVeraoDarumaAjustar.Name = "btnMenuECFAjustaHoraVeraoDarumaAjustar"
        '
        'cboMenuECFAjustaHoraVeraoDarumaAutomatico
        '
        Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico.Caption = "Controle Automatico"
        Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico.Id = 134
        Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar)})
        Me.cboMenuECFAjustaHoraVeraoDarumaAutomatico.Name = "cboMenuECFAjustaHoraVeraoDarumaAutomatico"
        '
        'btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar
        '
        Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar.Caption = "Programar"
        Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar.Id = 136
        Me.btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar.Name = "btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar"
        '
        'MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar
        '
        Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar.Caption = "Desprogramar"
        Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar.Id = 137
        Me.MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar.Name = "MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar"
        '
        'btnMenuECFAjustaHoraVeraoSweda
        '
        Me.btnMenuECFAjustaHoraVeraoSweda.Caption = "Sweda"
        Me.btnMenuECFAjustaHoraVeraoSweda.Id = 138
        Me.btnMenuECFAjustaHoraVeraoSweda.Name = "btnMenuECFAjustaHoraVeraoSweda"
        '
        'btnMenuECFAjustaHoraVeraoEpson
        '
        Me.btnMenuECFAjustaHoraVeraoEpson.Caption = "Epson"
        Me.btnMenuECFAjustaHoraVeraoEpson.Id = 139
        Me.btnMenuECFAjustaHoraVeraoEpson.Name = "btnMenuECFAjustaHoraVeraoEpson"
        '
        'btnMenuECFAjustaHoraVeraoElgin
        '
        Me.btnMenuECFAjustaHoraVeraoElgin.Caption = "Elgin"
        Me.btnMenuECFAjustaHoraVeraoElgin.Id = 140
        Me.btnMenuECFAjustaHoraVeraoElgin.Name = "btnMenuECFAjustaHoraVeraoElgin"
        '
        'cboMenuECFVendaBruta
        '
        Me.cboMenuECFVendaBruta.Caption = "Controle de Venda Bruta"
        Me.cboMenuECFVendaBruta.Id = 141
        Me.cboMenuECFVendaBruta.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFVBAtivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFVBDesativar)})
        Me.cboMenuECFVendaBruta.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuECFVendaBruta.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuECFVendaBruta.Name = "cboMenuECFVendaBruta"
        '
        'btnMenuECFVBAtivar
        '
        Me.btnMenuECFVBAtivar.Caption = "Ativar"
        Me.btnMenuECFVBAtivar.Id = 142
        Me.btnMenuECFVBAtivar.Name = "btnMenuECFVBAtivar"
        '
        'btnMenuECFVBDesativar
        '
        Me.btnMenuECFVBDesativar.Caption = "Desativar"
        Me.btnMenuECFVBDesativar.Id = 143
        Me.btnMenuECFVBDesativar.Name = "btnMenuECFVBDesativar"
        '
        'cboMenuECFConfiguraAvancoLinha
        '
        Me.cboMenuECFConfiguraAvancoLinha.Caption = "Configura Avanço de Linha"
        Me.cboMenuECFConfiguraAvancoLinha.Id = 144
        Me.cboMenuECFConfiguraAvancoLinha.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFConfiguraAvancoLinhaPririro)})
        Me.cboMenuECFConfiguraAvancoLinha.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuECFConfiguraAvancoLinha.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuECFConfiguraAvancoLinha.Name = "cboMenuECFConfiguraAvancoLinha"
        '
        'btnMenuECFConfiguraAvancoLinhaPririro
        '
        Me.btnMenuECFConfiguraAvancoLinhaPririro.Caption = "Pririro"
        Me.btnMenuECFConfiguraAvancoLinhaPririro.Id = 145
        Me.btnMenuECFConfiguraAvancoLinhaPririro.Name = "btnMenuECFConfiguraAvancoLinhaPririro"
        '
        'cboMenuECFValizaZAutomatica
        '
        Me.cboMenuECFValizaZAutomatica.Caption = "Valida Z em Auto"
        Me.cboMenuECFValizaZAutomatica.Id = 146
        Me.cboMenuECFValizaZAutomatica.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuECFValizaZAutomaticaLiberar)})
        Me.cboMenuECFValizaZAutomatica.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuECFValizaZAutomatica.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuECFValizaZAutomatica.Name = "cboMenuECFValizaZAutomatica"
        '
        'btnMenuECFValizaZAutomaticaLiberar
        '
        Me.btnMenuECFValizaZAutomaticaLiberar.Caption = "Ignorar (por Hoje)"
        Me.btnMenuECFValizaZAutomaticaLiberar.Id = 147
        Me.btnMenuECFValizaZAutomaticaLiberar.Name = "btnMenuECFValizaZAutomaticaLiberar"
        '
        'cboMenuImpressoras
        '
        Me.cboMenuImpressoras.Caption = "&Impressoras"
        Me.cboMenuImpressoras.Id = 39
        Me.cboMenuImpressoras.ImageIndex = 3
        Me.cboMenuImpressoras.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImpressorasCodigos), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuConfiguracao)})
        Me.cboMenuImpressoras.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuImpressoras.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuImpressoras.Name = "cboMenuImpressoras"
        Me.cboMenuImpressoras.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuImpressorasCodigos
        '
        Me.btnMenuImpressorasCodigos.Caption = "Restaurar Códigos das Impressoras1"
        Me.btnMenuImpressorasCodigos.Id = 148
        Me.btnMenuImpressorasCodigos.Name = "btnMenuImpressorasCodigos"
        '
        'cboMenuConfiguracao
        '
        Me.cboMenuConfiguracao.Caption = "Configuração"
        Me.cboMenuConfiguracao.Id = 149
        Me.cboMenuConfiguracao.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuDaruma)})
        Me.cboMenuConfiguracao.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuConfiguracao.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuConfiguracao.Name = "cboMenuConfiguracao"
        '
        'cboMenuDaruma
        '
        Me.cboMenuDaruma.Caption = "Daruma"
        Me.cboMenuDaruma.Id = 151
        Me.cboMenuDaruma.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuDarumaCorte)})
        Me.cboMenuDaruma.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuDaruma.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuDaruma.Name = "cboMenuDaruma"
        '
        'cboMenuDarumaCorte
        '
        Me.cboMenuDarumaCorte.Caption = "Corte DS 600"
        Me.cboMenuDarumaCorte.Id = 152
        Me.cboMenuDarumaCorte.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDarumaCorteAtivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDarumaCorteDesativar)})
        Me.cboMenuDarumaCorte.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuDarumaCorte.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuDarumaCorte.Name = "cboMenuDarumaCorte"
        '
        'btnMenuDarumaCorteAtivar
        '
        Me.btnMenuDarumaCorteAtivar.Caption = "Ativar"
        Me.btnMenuDarumaCorteAtivar.Id = 153
        Me.btnMenuDarumaCorteAtivar.Name = "btnMenuDarumaCorteAtivar"
        '
        'btnMenuDarumaCorteDesativar
        '
        Me.btnMenuDarumaCorteDesativar.Caption = "Desativar"
        Me.btnMenuDarumaCorteDesativar.Id = 154
        Me.btnMenuDarumaCorteDesativar.Name = "btnMenuDarumaCorteDesativar"
        '
        'cboMenuImportar
        '
        Me.cboMenuImportar.Caption = "Impor&tar"
        Me.cboMenuImportar.Id = 40
        Me.cboMenuImportar.ImageIndex = 2
        Me.cboMenuImportar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuColibri), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuSnack), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuExcel)})
        Me.cboMenuImportar.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuImportar.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuImportar.Name = "cboMenuImportar"
        Me.cboMenuImportar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'cboMenuColibri
        '
        Me.cboMenuColibri.Caption = "Colibri"
        Me.cboMenuColibri.Id = 155
        Me.cboMenuColibri.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuColibriDOS), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuColibriWindows)})
        Me.cboMenuColibri.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuColibri.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuColibri.Name = "cboMenuColibri"
        '
        'cboMenuColibriDOS
        '
        Me.cboMenuColibriDOS.Caption = "DOS"
        Me.cboMenuColibriDOS.Id = 156
        Me.cboMenuColibriDOS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColibriDOSClientes)})
        Me.cboMenuColibriDOS.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuColibriDOS.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuColibriDOS.Name = "cboMenuColibriDOS"
        '
        'btnMenuColibriDOSClientes
        '
        Me.btnMenuColibriDOSClientes.Caption = "Clientes"
        Me.btnMenuColibriDOSClientes.Id = 157
        Me.btnMenuColibriDOSClientes.Name = "btnMenuColibriDOSClientes"
        '
        'cboMenuColibriWindows
        '
        Me.cboMenuColibriWindows.Caption = "Windows"
        Me.cboMenuColibriWindows.Id = 158
        Me.cboMenuColibriWindows.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColibriWindowsClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColibriWindowsGrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColibriWindowsProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuColibriWindowsUnidades)})
        Me.cboMenuColibriWindows.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuColibriWindows.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuColibriWindows.Name = "cboMenuColibriWindows"
        '
        'btnMenuColibriWindowsClientes
        '
        Me.btnMenuColibriWindowsClientes.Caption = "Clientes"
        Me.btnMenuColibriWindowsClientes.Id = 159
        Me.btnMenuColibriWindowsClientes.Name = "btnMenuColibriWindowsClientes"
        '
        'btnMenuColibriWindowsGrupo
        '
        Me.btnMenuColibriWindowsGrupo.Caption = "Grupo - Subgrupo"
        Me.btnMenuColibriWindowsGrupo.Id = 160
        Me.btnMenuColibriWindowsGrupo.Name = "btnMenuColibriWindowsGrupo"
        '
        'btnMenuColibriWindowsProdutos
        '
        Me.btnMenuColibriWindowsProdutos.Caption = "Produtos"
        Me.btnMenuColibriWindowsProdutos.Id = 161
        Me.btnMenuColibriWindowsProdutos.Name = "btnMenuColibriWindowsProdutos"
        '
        'btnMenuColibriWindowsUnidades
        '
        Me.btnMenuColibriWindowsUnidades.Caption = "Unidades"
        Me.btnMenuColibriWindowsUnidades.Id = 162
        Me.btnMenuColibriWindowsUnidades.Name = "btnMenuColibriWindowsUnidades"
        '
        'cboMenuSnack
        '
        Me.cboMenuSnack.Caption = "Snack"
        Me.cboMenuSnack.Id = 163
        Me.cboMenuSnack.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSnackImportar)})
        Me.cboMenuSnack.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuSnack.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuSnack.Name = "cboMenuSnack"
        '
        'btnMenuSnackImportar
        '
        Me.btnMenuSnackImportar.Caption = "Produtos - Grupo/Subgrupo - Adicionais"
        Me.btnMenuSnackImportar.Id = 164
        Me.btnMenuSnackImportar.Name = "btnMenuSnackImportar"
        '
        'cboMenuExcel
        '
        Me.cboMenuExcel.Caption = "Excel"
        Me.cboMenuExcel.Id = 165
        Me.cboMenuExcel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuExcelProdutos)})
        Me.cboMenuExcel.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuExcel.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuExcel.Name = "cboMenuExcel"
        '
        'cboMenuExcelProdutos
        '
        Me.cboMenuExcelProdutos.Caption = "Produtos"
        Me.cboMenuExcelProdutos.Id = 166
        Me.cboMenuExcelProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcelProdutoBaixaPlanilha), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuExcelProdutoImportarPlanilha)})
        Me.cboMenuExcelProdutos.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuExcelProdutos.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuExcelProdutos.Name = "cboMenuExcelProdutos"
        '
        'btnMenuExcelProdutoBaixaPlanilha
        '
        Me.btnMenuExcelProdutoBaixaPlanilha.Caption = "Baixar Planilha Modelo"
        Me.btnMenuExcelProdutoBaixaPlanilha.Id = 167
        Me.btnMenuExcelProdutoBaixaPlanilha.Name = "btnMenuExcelProdutoBaixaPlanilha"
        '
        'btnMenuExcelProdutoImportarPlanilha
        '
        Me.btnMenuExcelProdutoImportarPlanilha.Caption = "Importar Planilha"
        Me.btnMenuExcelProdutoImportarPlanilha.Id = 168
        Me.btnMenuExcelProdutoImportarPlanilha.Name = "btnMenuExcelProdutoImportarPlanilha"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 41
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl26
        '
        Me.BarDockControl26.CausesValidation = False
        Me.BarDockControl26.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl26.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl26.Size = New System.Drawing.Size(792, 37)
        '
        'BarDockControl27
        '
        Me.BarDockControl27.CausesValidation = False
        Me.BarDockControl27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl27.Location = New System.Drawing.Point(0, 566)
        Me.BarDockControl27.Size = New System.Drawing.Size(792, 0)
        '
        'BarDockControl28
        '
        Me.BarDockControl28.CausesValidation = False
        Me.BarDockControl28.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl28.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl28.Size = New System.Drawing.Size(0, 529)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(792, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 529)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gerador de JKS"
        Me.BarButtonItem1.Id = 171
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRodaPe.AutoSize = True
        Me.lblRodaPe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRodaPe.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 549)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(111, 14)
        Me.lblRodaPe.TabIndex = 465
        Me.lblRodaPe.Text = "Pririro Misterchef"
        '
        'btnMenuNFCeAlterarAmbiente
        '
        Me.btnMenuNFCeAlterarAmbiente.Caption = "Alterar ambiente/estado da NFC-e"
        Me.btnMenuNFCeAlterarAmbiente.Id = 175
        Me.btnMenuNFCeAlterarAmbiente.Name = "btnMenuNFCeAlterarAmbiente"
        '
        'btnMenuNFCeAlterarModoContingencia
        '
        Me.btnMenuNFCeAlterarModoContingencia.Caption = "Alterar Modo de Contingência"
        Me.btnMenuNFCeAlterarModoContingencia.Id = 176
        Me.btnMenuNFCeAlterarModoContingencia.Name = "btnMenuNFCeAlterarModoContingencia"
        '
        'Frm_Ferramentas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnAguarde)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.pbxLogoPririro)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.BarDockControl28)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.BarDockControl27)
        Me.Controls.Add(Me.BarDockControl26)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Ferramentas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ferramentas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxLogoPririro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
