<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Valor
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Valor))
        Me.txtValor = New Controles.TextoNumerico()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuContinuar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.txtValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Amarelo
        Me.txtValor.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtValor.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtValor.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.ForeColor = System.Drawing.Color.Navy
        Me.txtValor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValor.Location = New System.Drawing.Point(18, 56)
        Me.txtValor.MaxLength = 10
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(174, 35)
        Me.txtValor.TabIndex = 0
        Me.txtValor.Text = "3,40"
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(234, 122)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.TabStop = True
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.lblInput)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(213, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 436
        Me.PictureBox1.TabStop = False
        Me.lblInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.ForeColor = System.Drawing.Color.Navy
        Me.lblInput.Location = New System.Drawing.Point(26, 16)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(150, 20)
        Me.lblInput.TabIndex = 435
        Me.lblInput.Text = "Digite o valor desejado..."
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.Image.gif")
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuContinuar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinuar)})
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
        Me.btnMenuContinuar.Caption = "&Continuar"
        Me.btnMenuContinuar.Id = 22
        Me.btnMenuContinuar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinuar.Name = "btnMenuContinuar"
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(250, 37)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 184)
        Me.barDockControlBottom.Size = New System.Drawing.Size(250, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 147)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(250, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 147)
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(-2, 164)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(263, 22)
        Me.LabelControl1.TabIndex = 460
        Me.LabelControl1.Text = "  F2 - Continua  "
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(250, 184)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Valor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Digite o Valor Desejado ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinuar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValor As Controles.TextoNumerico
End Class
