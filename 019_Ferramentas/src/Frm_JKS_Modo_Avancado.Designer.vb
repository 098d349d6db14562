<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JKS_Modo_Avancado
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JKS_Modo_Avancado))
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGerarJKS = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.txtPathPFX = New Controles.TextoNumerico()
        Me.groupImposto = New System.Windows.Forms.GroupBox()
        Me.btnCarregar = New System.Windows.Forms.Button()
        Me.btnProcurarJavaFolder = New System.Windows.Forms.Button()
        Me.btnProcurarPFX = New System.Windows.Forms.Button()
        Me.txtOutputJKS = New Controles.TextoNumerico()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSenhaJKS = New Controles.TextoNumerico()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAliasPFX = New Controles.TextoNumerico()
        Me.txtPathJava = New Controles.TextoNumerico()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSenhaPFX = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblImposto = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupImposto.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 447)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(474, 22)
        Me.lblRodape.TabIndex = 451
        Me.lblRodape.Text = "  F2 - Gerar JKS  "
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.Image.gif")
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 432)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(474, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 432)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 469)
        Me.barDockControlBottom.Size = New System.Drawing.Size(474, 0)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(474, 37)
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
        'btnMenuGerarJKS
        '
        Me.btnMenuGerarJKS.Caption = "&Gerar JKS"
        Me.btnMenuGerarJKS.Id = 22
        Me.btnMenuGerarJKS.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGerarJKS.Name = "btnMenuGerarJKS"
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(192, 0, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGerarJKS)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(166, 198, 239)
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuGerarJKS})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        '
        'txtPathPFX
        '
        Me.txtPathPFX.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPathPFX.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPathPFX.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPathPFX.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPathPFX.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathPFX.ForeColor = System.Drawing.Color.Navy
        Me.txtPathPFX.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtPathPFX.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPathPFX.Location = New System.Drawing.Point(9, 65)
        Me.txtPathPFX.MostrarMensagem = True
        Me.txtPathPFX.Name = "txtPathPFX"
        Me.txtPathPFX.ReadOnly = True
        Me.txtPathPFX.Size = New System.Drawing.Size(344, 23)
        Me.txtPathPFX.TabIndex = 0
        Me.txtPathPFX.TabStop = False
        '
        'groupImposto
        '
        Me.groupImposto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupImposto.Controls.Add(Me.btnCarregar)
        Me.groupImposto.Controls.Add(Me.btnProcurarJavaFolder)
        Me.groupImposto.Controls.Add(Me.btnProcurarPFX)
        Me.groupImposto.Controls.Add(Me.txtOutputJKS)
        Me.groupImposto.Controls.Add(Me.PictureBox2)
        Me.groupImposto.Controls.Add(Me.Label3)
        Me.groupImposto.Controls.Add(Me.Label6)
        Me.groupImposto.Controls.Add(Me.txtSenhaJKS)
        Me.groupImposto.Controls.Add(Me.PictureBox1)
        Me.groupImposto.Controls.Add(Me.Label4)
        Me.groupImposto.Controls.Add(Me.txtAliasPFX)
        Me.groupImposto.Controls.Add(Me.txtPathJava)
        Me.groupImposto.Controls.Add(Me.lblInput)
        Me.groupImposto.Controls.Add(Me.Label5)
        Me.groupImposto.Controls.Add(Me.Label2)
        Me.groupImposto.Controls.Add(Me.txtSenhaPFX)
        Me.groupImposto.Controls.Add(Me.Label1)
        Me.groupImposto.Controls.Add(Me.txtPathPFX)
        Me.groupImposto.Controls.Add(Me.lblImposto)
        Me.groupImposto.ForeColor = System.Drawing.Color.RoyalBlue
        Me.groupImposto.Location = New System.Drawing.Point(8, 8)
        Me.groupImposto.Name = "groupImposto"
        Me.groupImposto.Size = New System.Drawing.Size(440, 381)
        Me.groupImposto.TabIndex = 0
        Me.groupImposto.TabStop = False
        '
        'btnCarregar
        '
        Me.btnCarregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnCarregar.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnCarregar.Location = New System.Drawing.Point(359, 106)
        Me.btnCarregar.Name = "btnCarregar"
        Me.btnCarregar.Size = New System.Drawing.Size(75, 23)
        Me.btnCarregar.TabIndex = 3
        Me.btnCarregar.Text = "Carregar"
        Me.btnCarregar.UseVisualStyleBackColor = True
        '
        'btnProcurarJavaFolder
        '
        Me.btnProcurarJavaFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnProcurarJavaFolder.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnProcurarJavaFolder.Location = New System.Drawing.Point(359, 256)
        Me.btnProcurarJavaFolder.Name = "btnProcurarJavaFolder"
        Me.btnProcurarJavaFolder.Size = New System.Drawing.Size(75, 23)
        Me.btnProcurarJavaFolder.TabIndex = 6
        Me.btnProcurarJavaFolder.Text = "Procurar ..."
        Me.btnProcurarJavaFolder.UseVisualStyleBackColor = True
        '
        'btnProcurarPFX
        '
        Me.btnProcurarPFX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnProcurarPFX.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnProcurarPFX.Location = New System.Drawing.Point(359, 64)
        Me.btnProcurarPFX.Name = "btnProcurarPFX"
        Me.btnProcurarPFX.Size = New System.Drawing.Size(75, 23)
        Me.btnProcurarPFX.TabIndex = 1
        Me.btnProcurarPFX.Text = "Procurar ..."
        Me.btnProcurarPFX.UseVisualStyleBackColor = True
        '
        'txtOutputJKS
        '
        Me.txtOutputJKS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOutputJKS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtOutputJKS.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOutputJKS.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtOutputJKS.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputJKS.ForeColor = System.Drawing.Color.Navy
        Me.txtOutputJKS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtOutputJKS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtOutputJKS.Location = New System.Drawing.Point(9, 341)
        Me.txtOutputJKS.MostrarMensagem = True
        Me.txtOutputJKS.Name = "txtOutputJKS"
        Me.txtOutputJKS.ReadOnly = True
        Me.txtOutputJKS.Size = New System.Drawing.Size(344, 23)
        Me.txtOutputJKS.TabIndex = 8
        Me.txtOutputJKS.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 207)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 440
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 325)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Output"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(17, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 439
        Me.Label6.Text = "Destino"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenhaJKS
        '
        Me.txtSenhaJKS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenhaJKS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSenhaJKS.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSenhaJKS.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSenhaJKS.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaJKS.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaJKS.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtSenhaJKS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSenhaJKS.Location = New System.Drawing.Point(9, 299)
        Me.txtSenhaJKS.MostrarMensagem = True
        Me.txtSenhaJKS.Name = "txtSenhaJKS"
        Me.txtSenhaJKS.Size = New System.Drawing.Size(344, 23)
        Me.txtSenhaJKS.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 438
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 283)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Senha"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAliasPFX
        '
        Me.txtAliasPFX.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliasPFX.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAliasPFX.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtAliasPFX.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtAliasPFX.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliasPFX.ForeColor = System.Drawing.Color.Navy
        Me.txtAliasPFX.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtAliasPFX.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtAliasPFX.Location = New System.Drawing.Point(9, 149)
        Me.txtAliasPFX.MostrarMensagem = True
        Me.txtAliasPFX.Name = "txtAliasPFX"
        Me.txtAliasPFX.ReadOnly = True
        Me.txtAliasPFX.Size = New System.Drawing.Size(344, 23)
        Me.txtAliasPFX.TabIndex = 4
        Me.txtAliasPFX.TabStop = False
        '
        'txtPathJava
        '
        Me.txtPathJava.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPathJava.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPathJava.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPathJava.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtPathJava.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJava.ForeColor = System.Drawing.Color.Navy
        Me.txtPathJava.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtPathJava.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPathJava.Location = New System.Drawing.Point(9, 257)
        Me.txtPathJava.MostrarMensagem = True
        Me.txtPathJava.Name = "txtPathJava"
        Me.txtPathJava.ReadOnly = True
        Me.txtPathJava.Size = New System.Drawing.Size(344, 23)
        Me.txtPathJava.TabIndex = 5
        Me.txtPathJava.TabStop = False
        '
        'lblInput
        '
        Me.lblInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(17, 19)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(150, 20)
        Me.lblInput.TabIndex = 437
        Me.lblInput.Text = "Fonte"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 241)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Local Java"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Alias"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenhaPFX
        '
        Me.txtSenhaPFX.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSenhaPFX.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSenhaPFX.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSenhaPFX.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSenhaPFX.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaPFX.ForeColor = System.Drawing.Color.Navy
        Me.txtSenhaPFX.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtSenhaPFX.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSenhaPFX.Location = New System.Drawing.Point(9, 107)
        Me.txtSenhaPFX.MostrarMensagem = True
        Me.txtSenhaPFX.Name = "txtSenhaPFX"
        Me.txtSenhaPFX.Size = New System.Drawing.Size(344, 23)
        Me.txtSenhaPFX.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Senha"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblImposto
        '
        Me.lblImposto.AutoSize = True
        Me.lblImposto.ForeColor = System.Drawing.Color.Black
        Me.lblImposto.Location = New System.Drawing.Point(6, 49)
        Me.lblImposto.Name = "lblImposto"
        Me.lblImposto.Size = New System.Drawing.Size(56, 13)
        Me.lblImposto.TabIndex = 10
        Me.lblImposto.Text = "Local PFX"
        Me.lblImposto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.groupImposto)
        Me.Panel1.Location = New System.Drawing.Point(5, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 402)
        Me.Panel1.TabIndex = 449
        '
        'Frm_JKS_Modo_Avancado
        '
        Me.BackColor = System.Drawing.Color.FromArgb(172, 204, 247)
        Me.ClientSize = New System.Drawing.Size(474, 469)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "Frm_JKS_Modo_Avancado"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Gerar JKS - Modo Avançado ::"
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupImposto.ResumeLayout(False)
        Me.groupImposto.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblImposto As System.Windows.Forms.Label
    Friend WithEvents txtPathPFX As Controles.TextoNumerico
    Friend WithEvents groupImposto As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGerarJKS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents txtAliasPFX As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSenhaPFX As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOutputJKS As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSenhaJKS As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPathJava As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Private WithEvents btnCarregar As System.Windows.Forms.Button
    Private WithEvents btnProcurarJavaFolder As System.Windows.Forms.Button
    Private WithEvents btnProcurarPFX As System.Windows.Forms.Button
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
End Class
