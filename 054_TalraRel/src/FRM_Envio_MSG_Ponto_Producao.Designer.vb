<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Envio_MSG_Ponto_Producao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListViewImpressoras As System.Windows.Forms.ListView
    Friend WithEvents ColunaImpressoras As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Envio_MSG_Ponto_Producao))
        Me.ListViewImpressoras = New System.Windows.Forms.ListView()
        Me.ColunaImpressoras = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMsg = New Controles.TextoNumerico()
        Me.txtNumeroMesa = New Controles.TextoNumerico()
        Me.cbSetor = New System.Windows.Forms.ComboBox()
        Me.lblSetor = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMensagem = New System.Windows.Forms.Label()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTeclado_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnviar_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblHeader2Obs = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEnviar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuNova = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewImpressoras
        '
        Me.ListViewImpressoras.BackColor = System.Drawing.Color.LightCyan
        Me.ListViewImpressoras.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewImpressoras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaImpressoras})
        Me.ListViewImpressoras.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewImpressoras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListViewImpressoras.FullRowSelect = True
        Me.ListViewImpressoras.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewImpressoras.HideSelection = False
        Me.ListViewImpressoras.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListViewImpressoras.Location = New System.Drawing.Point(1, 35)
        Me.ListViewImpressoras.MultiSelect = False
        Me.ListViewImpressoras.Name = "ListViewImpressoras"
        Me.ListViewImpressoras.Size = New System.Drawing.Size(396, 258)
        Me.ListViewImpressoras.TabIndex = 10
        Me.ListViewImpressoras.TabStop = False
        Me.ListViewImpressoras.UseCompatibleStateImageBehavior = False
        Me.ListViewImpressoras.View = System.Windows.Forms.View.Details
        '
        'ColunaImpressoras
        '
        Me.ColunaImpressoras.Text = "Observações"
        Me.ColunaImpressoras.Width = 396
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtMsg)
        Me.Panel1.Controls.Add(Me.txtNumeroMesa)
        Me.Panel1.Controls.Add(Me.cbSetor)
        Me.Panel1.Controls.Add(Me.lblSetor)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblMensagem)
        Me.Panel1.Controls.Add(Me.btnFim_Touch)
        Me.Panel1.Controls.Add(Me.btnTeclado_Touch)
        Me.Panel1.Controls.Add(Me.btnEnviar_Touch)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 423)
        Me.Panel1.TabIndex = 236
        '
        'txtMsg
        '
        Me.txtMsg.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMsg.BackColor = System.Drawing.Color.White
        Me.txtMsg.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtMsg.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMsg.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.ForeColor = System.Drawing.Color.Navy
        Me.txtMsg.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtMsg.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtMsg.Location = New System.Drawing.Point(14, 372)
        Me.txtMsg.MaxLength = 100
        Me.txtMsg.MostrarMensagem = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(542, 40)
        Me.txtMsg.TabIndex = 2
        Me.txtMsg.Tag = ""
        '
        'txtNumeroMesa
        '
        Me.txtNumeroMesa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroMesa.BackColor = System.Drawing.Color.White
        Me.txtNumeroMesa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNumeroMesa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroMesa.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar
        Me.txtNumeroMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroMesa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNumeroMesa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtNumeroMesa.Location = New System.Drawing.Point(87, 11)
        Me.txtNumeroMesa.MaxLength = 100
        Me.txtNumeroMesa.MostrarMensagem = True
        Me.txtNumeroMesa.Name = "txtNumeroMesa"
        Me.txtNumeroMesa.Size = New System.Drawing.Size(110, 26)
        Me.txtNumeroMesa.TabIndex = 0
        Me.txtNumeroMesa.Tag = ""
        '
        'cbSetor
        '
        Me.cbSetor.Enabled = False
        Me.cbSetor.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.cbSetor.ForeColor = System.Drawing.Color.Navy
        Me.cbSetor.FormattingEnabled = True
        Me.cbSetor.Location = New System.Drawing.Point(259, 8)
        Me.cbSetor.Name = "cbSetor"
        Me.cbSetor.Size = New System.Drawing.Size(297, 30)
        Me.cbSetor.TabIndex = 3
        Me.cbSetor.Visible = False
        '
        'lblSetor
        '
        Me.lblSetor.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSetor.AutoSize = True
        Me.lblSetor.BackColor = System.Drawing.Color.Transparent
        Me.lblSetor.Enabled = False
        Me.lblSetor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetor.ForeColor = System.Drawing.Color.Navy
        Me.lblSetor.Location = New System.Drawing.Point(203, 14)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(50, 19)
        Me.lblSetor.TabIndex = 483
        Me.lblSetor.Text = "Setor"
        Me.lblSetor.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 19)
        Me.Label1.TabIndex = 481
        Me.Label1.Text = "Nº Mesa"
        '
        'lblMensagem
        '
        Me.lblMensagem.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMensagem.AutoSize = True
        Me.lblMensagem.BackColor = System.Drawing.Color.Transparent
        Me.lblMensagem.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensagem.ForeColor = System.Drawing.Color.Navy
        Me.lblMensagem.Location = New System.Drawing.Point(10, 347)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(193, 22)
        Me.lblMensagem.TabIndex = 480
        Me.lblMensagem.Text = "Mensagem a Enviar"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.Location = New System.Drawing.Point(436, 238)
        Me.btnFim_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnFim_Touch.TabIndex = 13
        Me.btnFim_Touch.TabStop = False
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnTeclado_Touch
        '
        Me.btnTeclado_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTeclado_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTeclado_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTeclado_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnTeclado_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnTeclado_Touch.Appearance.Options.UseBackColor = True
        Me.btnTeclado_Touch.Appearance.Options.UseBorderColor = True
        Me.btnTeclado_Touch.Appearance.Options.UseFont = True
        Me.btnTeclado_Touch.Appearance.Options.UseForeColor = True
        Me.btnTeclado_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTeclado_Touch.Location = New System.Drawing.Point(436, 163)
        Me.btnTeclado_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnTeclado_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTeclado_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnTeclado_Touch.Name = "btnTeclado_Touch"
        Me.btnTeclado_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnTeclado_Touch.TabIndex = 12
        Me.btnTeclado_Touch.TabStop = False
        Me.btnTeclado_Touch.Text = "Teclado"
        '
        'btnEnviar_Touch
        '
        Me.btnEnviar_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnEnviar_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnEnviar_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnEnviar_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnEnviar_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnEnviar_Touch.Appearance.Options.UseBackColor = True
        Me.btnEnviar_Touch.Appearance.Options.UseBorderColor = True
        Me.btnEnviar_Touch.Appearance.Options.UseFont = True
        Me.btnEnviar_Touch.Appearance.Options.UseForeColor = True
        Me.btnEnviar_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnEnviar_Touch.Location = New System.Drawing.Point(436, 90)
        Me.btnEnviar_Touch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnEnviar_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnEnviar_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnEnviar_Touch.Name = "btnEnviar_Touch"
        Me.btnEnviar_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnEnviar_Touch.TabIndex = 11
        Me.btnEnviar_Touch.TabStop = False
        Me.btnEnviar_Touch.Text = "Enviar"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblHeader2Obs)
        Me.GroupBox1.Controls.Add(Me.ListViewImpressoras)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 299)
        Me.GroupBox1.TabIndex = 526
        Me.GroupBox1.TabStop = False
        '
        'lblHeader2Obs
        '
        Me.lblHeader2Obs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeader2Obs.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader2Obs.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblHeader2Obs.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader2Obs.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeader2Obs.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeader2Obs.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeader2Obs.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblHeader2Obs.Location = New System.Drawing.Point(1, 10)
        Me.lblHeader2Obs.Name = "lblHeader2Obs"
        Me.lblHeader2Obs.Size = New System.Drawing.Size(396, 23)
        Me.lblHeader2Obs.TabIndex = 458
        Me.lblHeader2Obs.Text = "Ponto de Produção"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuFim, Me.btnMenuEnviar, Me.btnMenuNova, Me.btnMenuCom, Me.btnMenuSem, Me.btnMenuLista, Me.btnMenuCancela})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 47
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(598, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 485)
        Me.BarDockControl2.Size = New System.Drawing.Size(598, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 448)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(598, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 448)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Id = 45
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        '
        'btnMenuEnviar
        '
        Me.btnMenuEnviar.Id = 46
        Me.btnMenuEnviar.Name = "btnMenuEnviar"
        '
        'btnMenuNova
        '
        Me.btnMenuNova.Caption = "Cadastrar Nova Observação"
        Me.btnMenuNova.Id = 40
        Me.btnMenuNova.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuNova.Name = "btnMenuNova"
        '
        'btnMenuCom
        '
        Me.btnMenuCom.Caption = "C/ (Com)"
        Me.btnMenuCom.Id = 41
        Me.btnMenuCom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuCom.Name = "btnMenuCom"
        '
        'btnMenuSem
        '
        Me.btnMenuSem.Caption = "S/ (Sem)"
        Me.btnMenuSem.Id = 42
        Me.btnMenuSem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuSem.Name = "btnMenuSem"
        '
        'btnMenuLista
        '
        Me.btnMenuLista.Caption = "Posiciona na Lista"
        Me.btnMenuLista.Id = 43
        Me.btnMenuLista.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuLista.Name = "btnMenuLista"
        '
        'btnMenuCancela
        '
        Me.btnMenuCancela.Caption = "Cancela"
        Me.btnMenuCancela.Id = 44
        Me.btnMenuCancela.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancela.Name = "btnMenuCancela"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 466)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(598, 19)
        Me.lblBarraRodape.TabIndex = 474
        Me.lblBarraRodape.Text = "  F2 / ENTER - Enviar"
        '
        'FRM_Envio_MSG_Ponto_Producao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(598, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Envio_MSG_Ponto_Producao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Mensagem para Ponto de Produção ::"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEnviar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuNova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHeader2Obs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnviar_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTeclado_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMensagem As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSetor As System.Windows.Forms.Label
    Friend WithEvents cbSetor As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumeroMesa As Controles.TextoNumerico
    Friend WithEvents txtMsg As Controles.TextoNumerico
End Class
