<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Seletor_Tipo_Arquivo_MF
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Seletor_Tipo_Arquivo_MF))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSeleciona = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDown_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUP_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFuncao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHEndereco = New DevExpress.XtraEditors.SimpleButton()
        Me.lstFuncao = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblRodaPe = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(545, 304)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnClose)
        Me.GroupBox2.Controls.Add(Me.btnSeleciona)
        Me.GroupBox2.Controls.Add(Me.btnDown_Touch)
        Me.GroupBox2.Controls.Add(Me.btnUP_Touch)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(280, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 294)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Controle"
        '
        'btnClose
        '
        Me.btnClose.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnClose.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnClose.Appearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnClose.Appearance.Options.UseBackColor = True
        Me.btnClose.Appearance.Options.UseBorderColor = True
        Me.btnClose.Appearance.Options.UseFont = True
        Me.btnClose.Appearance.Options.UseForeColor = True
        Me.btnClose.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(160, 224)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 56)
        Me.btnClose.TabIndex = 471
        Me.btnClose.Text = "Fim"
        '
        'btnSeleciona
        '
        Me.btnSeleciona.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnSeleciona.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnSeleciona.Appearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSeleciona.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnSeleciona.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSeleciona.Appearance.Options.UseBackColor = True
        Me.btnSeleciona.Appearance.Options.UseBorderColor = True
        Me.btnSeleciona.Appearance.Options.UseFont = True
        Me.btnSeleciona.Appearance.Options.UseForeColor = True
        Me.btnSeleciona.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnSeleciona.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSeleciona.Location = New System.Drawing.Point(31, 224)
        Me.btnSeleciona.Name = "btnSeleciona"
        Me.btnSeleciona.Size = New System.Drawing.Size(112, 56)
        Me.btnSeleciona.TabIndex = 470
        Me.btnSeleciona.Text = "Seleciona"
        '
        'btnDown_Touch
        '
        Me.btnDown_Touch.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnDown_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnDown_Touch.Appearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDown_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDown_Touch.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDown_Touch.Appearance.Options.UseBackColor = True
        Me.btnDown_Touch.Appearance.Options.UseBorderColor = True
        Me.btnDown_Touch.Appearance.Options.UseFont = True
        Me.btnDown_Touch.Appearance.Options.UseForeColor = True
        Me.btnDown_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDown_Touch.Image = CType(resources.GetObject("btnDown_Touch.Image"), System.Drawing.Image)
        Me.btnDown_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDown_Touch.Location = New System.Drawing.Point(100, 135)
        Me.btnDown_Touch.Name = "btnDown_Touch"
        Me.btnDown_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnDown_Touch.TabIndex = 469
        '
        'btnUP_Touch
        '
        Me.btnUP_Touch.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnUP_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnUP_Touch.Appearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnUP_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnUP_Touch.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnUP_Touch.Appearance.Options.UseBackColor = True
        Me.btnUP_Touch.Appearance.Options.UseBorderColor = True
        Me.btnUP_Touch.Appearance.Options.UseFont = True
        Me.btnUP_Touch.Appearance.Options.UseForeColor = True
        Me.btnUP_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnUP_Touch.Image = CType(resources.GetObject("btnUP_Touch.Image"), System.Drawing.Image)
        Me.btnUP_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnUP_Touch.Location = New System.Drawing.Point(100, 20)
        Me.btnUP_Touch.Name = "btnUP_Touch"
        Me.btnUP_Touch.Size = New System.Drawing.Size(56, 56)
        Me.btnUP_Touch.TabIndex = 400
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnFuncao)
        Me.GroupBox1.Controls.Add(Me.btnHEndereco)
        Me.GroupBox1.Controls.Add(Me.lstFuncao)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 294)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnFuncao
        '
        Me.btnFuncao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnFuncao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnFuncao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFuncao.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFuncao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFuncao.Appearance.Options.UseBackColor = True
        Me.btnFuncao.Appearance.Options.UseBorderColor = True
        Me.btnFuncao.Appearance.Options.UseFont = True
        Me.btnFuncao.Appearance.Options.UseForeColor = True
        Me.btnFuncao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFuncao.Location = New System.Drawing.Point(75, 6)
        Me.btnFuncao.Name = "btnFuncao"
        Me.btnFuncao.Size = New System.Drawing.Size(187, 37)
        Me.btnFuncao.TabIndex = 399
        Me.btnFuncao.Text = "Função"
        '
        'btnHEndereco
        '
        Me.btnHEndereco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnHEndereco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnHEndereco.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnHEndereco.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnHEndereco.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnHEndereco.Appearance.Options.UseBackColor = True
        Me.btnHEndereco.Appearance.Options.UseBorderColor = True
        Me.btnHEndereco.Appearance.Options.UseFont = True
        Me.btnHEndereco.Appearance.Options.UseForeColor = True
        Me.btnHEndereco.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnHEndereco.Location = New System.Drawing.Point(1, 6)
        Me.btnHEndereco.Name = "btnHEndereco"
        Me.btnHEndereco.Size = New System.Drawing.Size(75, 37)
        Me.btnHEndereco.TabIndex = 398
        Me.btnHEndereco.Text = "Nº"
        '
        'lstFuncao
        '
        Me.lstFuncao.Anchor = CType(((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lstFuncao.BackColor = System.Drawing.Color.LightCyan
        Me.lstFuncao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFuncao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lstFuncao.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFuncao.ForeColor = System.Drawing.Color.Navy
        Me.lstFuncao.FullRowSelect = True
        Me.lstFuncao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstFuncao.HideSelection = False
        Me.lstFuncao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstFuncao.Location = New System.Drawing.Point(1, 44)
        Me.lstFuncao.MultiSelect = False
        Me.lstFuncao.Name = "lstFuncao"
        Me.lstFuncao.Size = New System.Drawing.Size(262, 242)
        Me.lstFuncao.TabIndex = 0
        Me.lstFuncao.UseCompatibleStateImageBehavior = False
        Me.lstFuncao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cód"
        Me.ColumnHeader2.Width = 75
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Função"
        Me.ColumnHeader1.Width = 163
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(562, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 330)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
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
        Me.barDockControlTop.Size = New System.Drawing.Size(562, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 367)
        Me.barDockControlBottom.Size = New System.Drawing.Size(562, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 330)
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl1.Location = New System.Drawing.Point(562, 37)
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 330)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PwBtSQL.Image.png")
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Selecionar"
        Me.BarButtonItem1.Id = 22
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.AutoSize = True
        Me.lblRodaPe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRodaPe.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Location = New System.Drawing.Point(6, 350)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(0, 14)
        Me.lblRodaPe.TabIndex = 6
        '
        'FRM_Seletor_Tipo_Arquivo_MF
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(562, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(300, 300)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Seletor_Tipo_Arquivo_MF"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seletor de Arquivo de Memória Fiscal"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstFuncao As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As System.Windows.Forms.Label
    Friend WithEvents btnHEndereco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUP_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuncao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSeleciona As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
