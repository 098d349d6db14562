<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Grafico_Geral
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ChartToolbarControl1 As Xceed.Chart.ChartToolbarControl
    Friend WithEvents Grafico1 As Xceed.Chart.ChartControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboAno As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboGrafico As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlGraphics As System.Windows.Forms.Panel
    Private components As System.ComponentModel.IContainer

    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblAno As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Grafico_Geral))
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.cboAno = New DevExpress.XtraEditors.LookUpEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cboGrafico = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblAno = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChartToolbarControl1 = New Xceed.Chart.ChartToolbarControl()
        Me.Grafico1 = New Xceed.Chart.ChartControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGraphics = New System.Windows.Forms.Panel()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboAno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGrafico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.pnlGraphics)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(8, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(1002, 672)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.cboAno)
        Me.GroupBox1.Controls.Add(Me.cboGrafico)
        Me.GroupBox1.Controls.Add(Me.lblAno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(976, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Seletor de Gráfico"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnFiltrar.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnFiltrar.Appearance.Options.UseFont = True
        Me.btnFiltrar.Appearance.Options.UseForeColor = True
        Me.btnFiltrar.Location = New System.Drawing.Point(440, 39)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btnFiltrar.TabIndex = 2
        Me.btnFiltrar.Text = "Filtrar"
        '
        'cboAno
        '
        Me.cboAno.Location = New System.Drawing.Point(320, 40)
        Me.cboAno.MenuManager = Me.bmrMenu
        Me.cboAno.Name = "cboAno"
        Me.cboAno.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboAno.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboAno.Properties.Appearance.Options.UseFont = True
        Me.cboAno.Properties.Appearance.Options.UseForeColor = True
        Me.cboAno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.cboAno.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboAno.Properties.NullText = ""
        Me.cboAno.Size = New System.Drawing.Size(96, 20)
        Me.cboAno.TabIndex = 1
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 49
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 736)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 699)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 699)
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
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'cboGrafico
        '
        Me.cboGrafico.Location = New System.Drawing.Point(16, 40)
        Me.cboGrafico.MenuManager = Me.bmrMenu
        Me.cboGrafico.Name = "cboGrafico"
        Me.cboGrafico.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboGrafico.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboGrafico.Properties.Appearance.Options.UseFont = True
        Me.cboGrafico.Properties.Appearance.Options.UseForeColor = True
        Me.cboGrafico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.cboGrafico.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboGrafico.Properties.Items.AddRange(New Object() {"0001 - Faturamento Bruto Ano", "0003 - Faturamento Comparativo 3 anos", "0004 - Faturamento Mensal", "0005 - Faturamento por Lojas", "0006 - Vendas por Grupos", "0007 - Contas a Pagar Plano 2", "0008 - Venda de Produtos por Hora"})
        Me.cboGrafico.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboGrafico.Size = New System.Drawing.Size(272, 20)
        Me.cboGrafico.TabIndex = 0
        '
        'lblAno
        '
        Me.lblAno.BackColor = System.Drawing.Color.Transparent
        Me.lblAno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAno.Location = New System.Drawing.Point(320, 24)
        Me.lblAno.Name = "lblAno"
        Me.lblAno.Size = New System.Drawing.Size(40, 12)
        Me.lblAno.TabIndex = 164
        Me.lblAno.Text = "Ano"
        Me.lblAno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Gráfico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChartToolbarControl1
        '
        Me.ChartToolbarControl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Open)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Save)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Copy)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Paste)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Print)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.PrintPreview)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.PrintSetup)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Properties)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Zoom)
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(14, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(15, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(16, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(17, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(18, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(19, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(20, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(21, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(22, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(23, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(24, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(25, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(26, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(27, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(28, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(30, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(31, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(32, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(29, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(CType(33, Xceed.Chart.ChartToolbarButtons))
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Separator)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.About)
        Me.ChartToolbarControl1.ButtonsConfig.Add(Xceed.Chart.ChartToolbarButtons.Help)
        Me.ChartToolbarControl1.ChartControl = Me.Grafico1
        Me.ChartToolbarControl1.ChartSizeStep = 5.0!
        Me.ChartToolbarControl1.ElevationStep = 10.0!
        Me.ChartToolbarControl1.Location = New System.Drawing.Point(24, 144)
        Me.ChartToolbarControl1.Name = "ChartToolbarControl1"
        Me.ChartToolbarControl1.OffsetStep = 5.0!
        Me.ChartToolbarControl1.RotationStep = 10.0!
        Me.ChartToolbarControl1.Size = New System.Drawing.Size(776, 26)
        Me.ChartToolbarControl1.TabIndex = 0
        Me.ChartToolbarControl1.ZoomStep = 5.0!
        '
        'Grafico1
        '
        Me.Grafico1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grafico1.BackColor = System.Drawing.SystemColors.Control
        Me.Grafico1.Background = CType(resources.GetObject("Grafico1.Background"), Xceed.Chart.Standard.Background)
        Me.Grafico1.Charts = CType(resources.GetObject("Grafico1.Charts"), Xceed.Chart.Core.ChartCollection)
        Me.Grafico1.InteractivityOperations = CType(resources.GetObject("Grafico1.InteractivityOperations"), Xceed.Chart.Core.InteractivityOperationsCollection)
        Me.Grafico1.Labels = CType(resources.GetObject("Grafico1.Labels"), Xceed.Chart.Standard.ChartLabelCollection)
        Me.Grafico1.Legends = CType(resources.GetObject("Grafico1.Legends"), Xceed.Chart.Core.LegendCollection)
        Me.Grafico1.Location = New System.Drawing.Point(21, 180)
        Me.Grafico1.Name = "Grafico1"
        Me.Grafico1.Settings = CType(resources.GetObject("Grafico1.Settings"), Xceed.Chart.Core.Settings)
        Me.Grafico1.Size = New System.Drawing.Size(976, 520)
        Me.Grafico1.TabIndex = 1
        Me.Grafico1.Text = "ChartControl1"
        Me.Grafico1.Watermarks = CType(resources.GetObject("Grafico1.Watermarks"), Xceed.Chart.Standard.WatermarkCollection)
        Me.Grafico1.Settings.EnableAntialiasing = True
        Me.Grafico1.Settings.RenderDevice = Xceed.Chart.GraphicsCore.RenderDevice.GDIPlus
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(536, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 169
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(317, 392)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 504
        Me.lblAguarde.Text = "Aguarde, consultando servidor"
        Me.lblAguarde.Visible = False
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 719)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 505
        '
        'pnlGraphics
        '
        Me.pnlGraphics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGraphics.Location = New System.Drawing.Point(12, 89)
        Me.pnlGraphics.Name = "pnlGraphics"
        Me.pnlGraphics.Size = New System.Drawing.Size(976, 569)
        Me.pnlGraphics.TabIndex = 1
        '
        'Frm_Grafico_Geral
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Grafico1)
        Me.Controls.Add(Me.ChartToolbarControl1)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Grafico_Geral"
        Me.ShowInTaskbar = False
        Me.Text = ".: Gráficos :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cboAno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGrafico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
