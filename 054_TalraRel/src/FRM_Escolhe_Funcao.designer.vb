<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Escolhe_Funcao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Escolhe_Funcao))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOk_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLeft_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRight_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDown_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUP_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Col_Produto = New System.Windows.Forms.ColumnHeader()
        Me.txtPeriodoAbertura = New System.Windows.Forms.Label()
        Me.txtNumeroFechamento = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEsolheFuncao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.ListView2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnOk_Touch)
        Me.GroupBox1.Controls.Add(Me.btnFim_Touch)
        Me.GroupBox1.Controls.Add(Me.btnLeft_Touch)
        Me.GroupBox1.Controls.Add(Me.btnRight_Touch)
        Me.GroupBox1.Controls.Add(Me.btnDown_Touch)
        Me.GroupBox1.Controls.Add(Me.btnUP_Touch)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(543, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 285)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Controle"
        '
        'btnOk_Touch
        '
        Me.btnOk_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnOk_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnOk_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOk_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOk_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOk_Touch.Appearance.Options.UseBackColor = True
        Me.btnOk_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOk_Touch.Appearance.Options.UseFont = True
        Me.btnOk_Touch.Appearance.Options.UseForeColor = True
        Me.btnOk_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOk_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnOk_Touch.Location = New System.Drawing.Point(16, 216)
        Me.btnOk_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnOk_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOk_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOk_Touch.Name = "btnOk_Touch"
        Me.btnOk_Touch.Size = New System.Drawing.Size(112, 56)
        Me.btnOk_Touch.TabIndex = 481
        Me.btnOk_Touch.Text = "Seleciona"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFim_Touch.Location = New System.Drawing.Point(144, 216)
        Me.btnFim_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnFim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 480
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnLeft_Touch
        '
        Me.btnLeft_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeft_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnLeft_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnLeft_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnLeft_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnLeft_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnLeft_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLeft_Touch.Appearance.Options.UseBackColor = True
        Me.btnLeft_Touch.Appearance.Options.UseBorderColor = True
        Me.btnLeft_Touch.Appearance.Options.UseFont = True
        Me.btnLeft_Touch.Appearance.Options.UseForeColor = True
        Me.btnLeft_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnLeft_Touch.Image = CType(resources.GetObject("btnLeft_Touch.Image"), System.Drawing.Image)
        Me.btnLeft_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLeft_Touch.Location = New System.Drawing.Point(24, 80)
        Me.btnLeft_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnLeft_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLeft_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnLeft_Touch.Name = "btnLeft_Touch"
        Me.btnLeft_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnLeft_Touch.TabIndex = 478
        '
        'btnRight_Touch
        '
        Me.btnRight_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRight_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnRight_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnRight_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnRight_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnRight_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnRight_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnRight_Touch.Appearance.Options.UseBackColor = True
        Me.btnRight_Touch.Appearance.Options.UseBorderColor = True
        Me.btnRight_Touch.Appearance.Options.UseFont = True
        Me.btnRight_Touch.Appearance.Options.UseForeColor = True
        Me.btnRight_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnRight_Touch.Image = CType(resources.GetObject("btnRight_Touch.Image"), System.Drawing.Image)
        Me.btnRight_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRight_Touch.Location = New System.Drawing.Point(144, 80)
        Me.btnRight_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnRight_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRight_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnRight_Touch.Name = "btnRight_Touch"
        Me.btnRight_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnRight_Touch.TabIndex = 479
        '
        'btnDown_Touch
        '
        Me.btnDown_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnDown_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnDown_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDown_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDown_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDown_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDown_Touch.Appearance.Options.UseBackColor = True
        Me.btnDown_Touch.Appearance.Options.UseBorderColor = True
        Me.btnDown_Touch.Appearance.Options.UseFont = True
        Me.btnDown_Touch.Appearance.Options.UseForeColor = True
        Me.btnDown_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDown_Touch.Image = CType(resources.GetObject("btnDown_Touch.Image"), System.Drawing.Image)
        Me.btnDown_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDown_Touch.Location = New System.Drawing.Point(84, 136)
        Me.btnDown_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnDown_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDown_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDown_Touch.Name = "btnDown_Touch"
        Me.btnDown_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnDown_Touch.TabIndex = 477
        '
        'btnUP_Touch
        '
        Me.btnUP_Touch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUP_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(67, 97, 161)
        Me.btnUP_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnUP_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnUP_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnUP_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnUP_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnUP_Touch.Appearance.Options.UseBackColor = True
        Me.btnUP_Touch.Appearance.Options.UseBorderColor = True
        Me.btnUP_Touch.Appearance.Options.UseFont = True
        Me.btnUP_Touch.Appearance.Options.UseForeColor = True
        Me.btnUP_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnUP_Touch.Image = CType(resources.GetObject("btnUP_Touch.Image"), System.Drawing.Image)
        Me.btnUP_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUP_Touch.Location = New System.Drawing.Point(84, 24)
        Me.btnUP_Touch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.btnUP_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnUP_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnUP_Touch.Name = "btnUP_Touch"
        Me.btnUP_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnUP_Touch.TabIndex = 476
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.LightCyan
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Produto})
        Me.ListView2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.Color.Navy
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView2.HideSelection = False
        Me.ListView2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListView2.Location = New System.Drawing.Point(8, 8)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(524, 488)
        Me.ListView2.TabIndex = 0
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 486
        '
        'txtPeriodoAbertura
        '
        Me.txtPeriodoAbertura.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodoAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodoAbertura.Location = New System.Drawing.Point(572, 9)
        Me.txtPeriodoAbertura.Name = "txtPeriodoAbertura"
        Me.txtPeriodoAbertura.Size = New System.Drawing.Size(128, 20)
        Me.txtPeriodoAbertura.TabIndex = 449
        Me.txtPeriodoAbertura.Text = "Periodo Abertura"
        Me.txtPeriodoAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtPeriodoAbertura.Visible = False
        '
        'txtNumeroFechamento
        '
        Me.txtNumeroFechamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroFechamento.Location = New System.Drawing.Point(452, 9)
        Me.txtNumeroFechamento.Name = "txtNumeroFechamento"
        Me.txtNumeroFechamento.Size = New System.Drawing.Size(112, 20)
        Me.txtNumeroFechamento.TabIndex = 448
        Me.txtNumeroFechamento.Text = "Nº Fechamento"
        Me.txtNumeroFechamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtNumeroFechamento.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuFim, Me.btnMenuEsolheFuncao})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 34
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEsolheFuncao)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(153, 187, 234)
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEsolheFuncao
        '
        Me.btnMenuEsolheFuncao.Caption = "Escolhe Função Selecionada"
        Me.btnMenuEsolheFuncao.Id = 19
        Me.btnMenuEsolheFuncao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuEsolheFuncao.Name = "btnMenuEsolheFuncao"
        Me.btnMenuEsolheFuncao.ShortcutKeyDisplayString = "F2"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 568)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 531)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 531)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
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
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 549)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 482
        Me.lblBarraRodape.Text = "  F2 - Seleciona Função  |  ? ? - 1 Linha  |  ? ? - 5 Linhas  "
        '
        'FRM_Escolhe_Funcao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.txtPeriodoAbertura)
        Me.Controls.Add(Me.txtNumeroFechamento)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Escolhe_Funcao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Escolhe Função ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtNumeroFechamento As System.Windows.Forms.Label
    Friend WithEvents txtPeriodoAbertura As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEsolheFuncao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnDown_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUP_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRight_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLeft_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
End Class
