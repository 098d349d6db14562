<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRM_Escolhe_CPF_CNPJ_Touch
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCPF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCNPJ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnCNPJ_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCPF_Touch As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Escolhe_CPF_CNPJ_Touch))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCNPJ_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCPF_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.components = New System.ComponentModel.Container()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCPF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCNPJ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.Panel1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnFim_Touch)
        Me.Panel1.Controls.Add(Me.btnCNPJ_Touch)
        Me.Panel1.Controls.Add(Me.btnCPF_Touch)
        Me.Panel1.Location = New System.Drawing.Point(9, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(455, 88)
        Me.Panel1.TabIndex = 400
        '
        'btnFim_Touch
        '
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
        Me.btnFim_Touch.Location = New System.Drawing.Point(314, 15)
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnFim_Touch.TabIndex = 472
        Me.btnFim_Touch.Text = "FIM"
        '
        'btnCNPJ_Touch
        '
        Me.btnCNPJ_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCNPJ_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCNPJ_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCNPJ_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCNPJ_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCNPJ_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCNPJ_Touch.Appearance.Options.UseBackColor = True
        Me.btnCNPJ_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCNPJ_Touch.Appearance.Options.UseFont = True
        Me.btnCNPJ_Touch.Appearance.Options.UseForeColor = True
        Me.btnCNPJ_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCNPJ_Touch.Location = New System.Drawing.Point(170, 15)
        Me.btnCNPJ_Touch.Name = "btnCNPJ_Touch"
        Me.btnCNPJ_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnCNPJ_Touch.TabIndex = 471
        Me.btnCNPJ_Touch.Text = "CNPJ"
        '
        'btnCPF_Touch
        '
        Me.btnCPF_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCPF_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCPF_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCPF_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCPF_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCPF_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCPF_Touch.Appearance.Options.UseBackColor = True
        Me.btnCPF_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCPF_Touch.Appearance.Options.UseFont = True
        Me.btnCPF_Touch.Appearance.Options.UseForeColor = True
        Me.btnCPF_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCPF_Touch.Location = New System.Drawing.Point(18, 15)
        Me.btnCPF_Touch.Name = "btnCPF_Touch"
        Me.btnCPF_Touch.Size = New System.Drawing.Size(120, 56)
        Me.btnCPF_Touch.TabIndex = 470
        Me.btnCPF_Touch.Text = "CPF"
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 133)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(474, 19)
        Me.lblBarraRodape.TabIndex = 480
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuCPF, Me.btnMenuCNPJ})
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
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCPF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCNPJ)})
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
        'btnMenuCPF
        '
        Me.btnMenuCPF.Caption = "CPF"
        Me.btnMenuCPF.Id = 19
        Me.btnMenuCPF.Name = "btnMenuCPF"
        '
        'btnMenuCNPJ
        '
        Me.btnMenuCNPJ.Caption = "CNPJ"
        Me.btnMenuCNPJ.Id = 20
        Me.btnMenuCNPJ.Name = "btnMenuCNPJ"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(474, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 152)
        Me.BarDockControl2.Size = New System.Drawing.Size(474, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 115)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(474, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 115)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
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
        'FRM_Escolhe_CPF_CNPJ_Touch
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(474, 152)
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
        Me.Name = "FRM_Escolhe_CPF_CNPJ_Touch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: CPF ou CNPJ Cliente ::"
        Me.Panel1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
