Partial Class FRM_Pagamento_Escolha_Cartao_Ticket
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListViewObs As System.Windows.Forms.ListView

    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GbControle_1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Escolha_Cartao_Ticket))
        Me.ListViewObs = New System.Windows.Forms.ListView
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.BtnFimTouch = New DevExpress.XtraEditors.SimpleButton
        Me.BtnOkTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnMaisUmTipoTouch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblOpcao = New DevExpress.XtraEditors.LabelControl
        Me.GbControle_1 = New System.Windows.Forms.GroupBox
        Me.btnDown_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnUP_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnContinua = New DevExpress.XtraBars.BarButtonItem
        Me.btnMaisDeUmTipo = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GbControle_1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewObs
        '
        Me.ListViewObs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewObs.BackColor = System.Drawing.Color.LightCyan
        Me.ListViewObs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewObs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaNome, Me.ColunaCodigo})
        Me.ListViewObs.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewObs.ForeColor = System.Drawing.Color.Navy
        Me.ListViewObs.FullRowSelect = True
        Me.ListViewObs.GridLines = True
        Me.ListViewObs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewObs.HideSelection = False
        Me.ListViewObs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListViewObs.Location = New System.Drawing.Point(1, 35)
        Me.ListViewObs.MultiSelect = False
        Me.ListViewObs.Name = "ListViewObs"
        Me.ListViewObs.Size = New System.Drawing.Size(356, 361)
        Me.ListViewObs.TabIndex = 0
        Me.ListViewObs.UseCompatibleStateImageBehavior = False
        Me.ListViewObs.View = System.Windows.Forms.View.Details
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Observações"
        Me.ColunaNome.Width = 324
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Width = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblBarraRodape)
        Me.Panel1.Controls.Add(Me.BtnFimTouch)
        Me.Panel1.Controls.Add(Me.BtnOkTouch)
        Me.Panel1.Controls.Add(Me.btnMaisUmTipoTouch)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(618, 435)
        Me.Panel1.TabIndex = 400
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 414)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(616, 19)
        Me.lblBarraRodape.TabIndex = 473
        Me.lblBarraRodape.Text = "F2 - Continua  |  F3 - Mais de um Tipo"
        '
        'BtnFimTouch
        '
        Me.BtnFimTouch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.BtnFimTouch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.BtnFimTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.BtnFimTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtnFimTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.BtnFimTouch.Appearance.Options.UseBackColor = True
        Me.BtnFimTouch.Appearance.Options.UseBorderColor = True
        Me.BtnFimTouch.Appearance.Options.UseFont = True
        Me.BtnFimTouch.Appearance.Options.UseForeColor = True
        Me.BtnFimTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.BtnFimTouch.Location = New System.Drawing.Point(424, 269)
        Me.BtnFimTouch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.BtnFimTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnFimTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.BtnFimTouch.Name = "BtnFimTouch"
        Me.BtnFimTouch.Size = New System.Drawing.Size(120, 56)
        Me.BtnFimTouch.TabIndex = 472
        Me.BtnFimTouch.Text = "Fim"
        '
        'BtnOkTouch
        '
        Me.BtnOkTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.BtnOkTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.BtnOkTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.BtnOkTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtnOkTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.BtnOkTouch.Appearance.Options.UseBackColor = True
        Me.BtnOkTouch.Appearance.Options.UseBorderColor = True
        Me.BtnOkTouch.Appearance.Options.UseFont = True
        Me.BtnOkTouch.Appearance.Options.UseForeColor = True
        Me.BtnOkTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.BtnOkTouch.Location = New System.Drawing.Point(424, 177)
        Me.BtnOkTouch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.BtnOkTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnOkTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.BtnOkTouch.Name = "BtnOkTouch"
        Me.BtnOkTouch.Size = New System.Drawing.Size(120, 56)
        Me.BtnOkTouch.TabIndex = 471
        Me.BtnOkTouch.Text = "Continua"
        '
        'btnMaisUmTipoTouch
        '
        Me.btnMaisUmTipoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnMaisUmTipoTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnMaisUmTipoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMaisUmTipoTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnMaisUmTipoTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnMaisUmTipoTouch.Appearance.Options.UseBackColor = True
        Me.btnMaisUmTipoTouch.Appearance.Options.UseBorderColor = True
        Me.btnMaisUmTipoTouch.Appearance.Options.UseFont = True
        Me.btnMaisUmTipoTouch.Appearance.Options.UseForeColor = True
        Me.btnMaisUmTipoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMaisUmTipoTouch.Location = New System.Drawing.Point(424, 85)
        Me.btnMaisUmTipoTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnMaisUmTipoTouch.Name = "btnMaisUmTipoTouch"
        Me.btnMaisUmTipoTouch.Size = New System.Drawing.Size(120, 56)
        Me.btnMaisUmTipoTouch.TabIndex = 470
        Me.btnMaisUmTipoTouch.Text = "+ 1 Tipo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblOpcao)
        Me.GroupBox1.Controls.Add(Me.ListViewObs)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 398)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblOpcao
        '
        Me.lblOpcao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblOpcao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOpcao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.lblOpcao.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblOpcao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOpcao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOpcao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOpcao.Location = New System.Drawing.Point(1, 1)
        Me.lblOpcao.Name = "lblOpcao"
        Me.lblOpcao.Size = New System.Drawing.Size(358, 30)
        Me.lblOpcao.TabIndex = 473
        Me.lblOpcao.Text = "Opções"
        '
        'GbControle_1
        '
        Me.GbControle_1.Controls.Add(Me.btnDown_Touch)
        Me.GbControle_1.Controls.Add(Me.btnUP_Touch)
        Me.GbControle_1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GbControle_1.Location = New System.Drawing.Point(368, 48)
        Me.GbControle_1.Name = "GbControle_1"
        Me.GbControle_1.Size = New System.Drawing.Size(232, 232)
        Me.GbControle_1.TabIndex = 401
        Me.GbControle_1.TabStop = False
        '
        'btnDown_Touch
        '
        Me.btnDown_Touch.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDown_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnDown_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDown_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDown_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDown_Touch.Appearance.Options.UseBackColor = True
        Me.btnDown_Touch.Appearance.Options.UseBorderColor = True
        Me.btnDown_Touch.Appearance.Options.UseFont = True
        Me.btnDown_Touch.Appearance.Options.UseForeColor = True
        Me.btnDown_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDown_Touch.Image = CType(resources.GetObject("btnDown_Touch.Image"), System.Drawing.Image)
        Me.btnDown_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDown_Touch.Location = New System.Drawing.Point(120, 40)
        Me.btnDown_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDown_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDown_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDown_Touch.Name = "btnDown_Touch"
        Me.btnDown_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnDown_Touch.TabIndex = 473
        '
        'btnUP_Touch
        '
        Me.btnUP_Touch.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnUP_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnUP_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnUP_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnUP_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnUP_Touch.Appearance.Options.UseBackColor = True
        Me.btnUP_Touch.Appearance.Options.UseBorderColor = True
        Me.btnUP_Touch.Appearance.Options.UseFont = True
        Me.btnUP_Touch.Appearance.Options.UseForeColor = True
        Me.btnUP_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnUP_Touch.Image = CType(resources.GetObject("btnUP_Touch.Image"), System.Drawing.Image)
        Me.btnUP_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUP_Touch.Location = New System.Drawing.Point(40, 40)
        Me.btnUP_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnUP_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUP_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnUP_Touch.Name = "btnUP_Touch"
        Me.btnUP_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnUP_Touch.TabIndex = 472
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnContinua, Me.btnMaisDeUmTipo})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 21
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
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMaisDeUmTipo)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnContinua
        '
        Me.btnContinua.Caption = "&Continuar"
        Me.btnContinua.Id = 19
        Me.btnContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnContinua.Name = "btnContinua"
        Me.btnContinua.ShortcutKeyDisplayString = "F2"
        '
        'btnMaisDeUmTipo
        '
        Me.btnMaisDeUmTipo.Caption = "&Mais de um Tipo"
        Me.btnMaisDeUmTipo.Id = 20
        Me.btnMaisDeUmTipo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMaisDeUmTipo.Name = "btnMaisDeUmTipo"
        Me.btnMaisDeUmTipo.ShortcutKeyDisplayString = "F3"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(618, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 472)
        Me.BarDockControl2.Size = New System.Drawing.Size(618, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 435)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(618, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 435)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'FRM_Pagamento_Escolha_Cartao_Ticket
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(618, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GbControle_1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Escolha_Cartao_Ticket"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cartões de Crédito ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GbControle_1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMaisDeUmTipo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMaisUmTipoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnOkTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnFimTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblOpcao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUP_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown_Touch As DevExpress.XtraEditors.SimpleButton
End Class
