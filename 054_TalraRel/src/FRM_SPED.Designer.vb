Partial Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_SPED))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.gbTexto = New System.Windows.Forms.GroupBox
        Me.pbControle = New DevExpress.XtraEditors.ProgressBarControl
        Me.txtSped = New System.Windows.Forms.RichTextBox
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuGeraTxtSped = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OtkPanelLoja = New Stimulsoft.Controls.StiOutlookPanel
        Me.gdControl = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCNPJ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColRazaoSocial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEndereco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNumero = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColComplemento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OtkPanelRegistros = New Stimulsoft.Controls.StiOutlookPanel
        Me.grpC400 = New System.Windows.Forms.GroupBox
        Me.chkC495 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC490 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC460 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC410 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC470 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC425 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC420 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC405 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC400 = New DevExpress.XtraEditors.CheckEdit
        Me.grpBlocoC300 = New System.Windows.Forms.GroupBox
        Me.chkC390 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC350 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC321 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC370 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC320 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC300 = New DevExpress.XtraEditors.CheckEdit
        Me.grpBlocoC100 = New System.Windows.Forms.GroupBox
        Me.chkC195 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC110 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC190 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC113 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC170 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC114 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC100 = New DevExpress.XtraEditors.CheckEdit
        Me.grpBloco0 = New System.Windows.Forms.GroupBox
        Me.chk0460 = New DevExpress.XtraEditors.CheckEdit
        Me.chk0450 = New DevExpress.XtraEditors.CheckEdit
        Me.OtkPanelPerfil = New Stimulsoft.Controls.StiOutlookPanel
        Me.rdbPerfilC = New System.Windows.Forms.RadioButton
        Me.rdbPerfilB = New System.Windows.Forms.RadioButton
        Me.rdbPerfilA = New System.Windows.Forms.RadioButton
        Me.OtkPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkRetificacao = New DevExpress.XtraEditors.CheckEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDataFim = New DevExpress.XtraEditors.DateEdit
        Me.txtDataInicio = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.grpC800 = New System.Windows.Forms.GroupBox
        Me.chkC850 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC800 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC860 = New DevExpress.XtraEditors.CheckEdit
        Me.chkC890 = New DevExpress.XtraEditors.CheckEdit
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.gbTexto.SuspendLayout()
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OtkPanelLoja.SuspendLayout()
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtkPanelRegistros.SuspendLayout()
        Me.grpC400.SuspendLayout()
        CType(Me.chkC495.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC490.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC460.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC410.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC470.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC425.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC420.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC405.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC400.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBlocoC300.SuspendLayout()
        CType(Me.chkC390.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC350.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC321.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC370.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC320.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC300.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBlocoC100.SuspendLayout()
        CType(Me.chkC195.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC110.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC190.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC113.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC170.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC114.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBloco0.SuspendLayout()
        CType(Me.chk0460.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk0450.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtkPanelPerfil.SuspendLayout()
        Me.OtkPanelPeriodo.SuspendLayout()
        CType(Me.chkRetificacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpC800.SuspendLayout()
        CType(Me.chkC850.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC800.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC860.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkC890.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbTexto)
        Me.PanelControl1.Controls.Add(Me.txtSped)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(726, 646)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.TabStop = True
        '
        'gbTexto
        '
        Me.gbTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTexto.Controls.Add(Me.pbControle)
        Me.gbTexto.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbTexto.Location = New System.Drawing.Point(9, 582)
        Me.gbTexto.Name = "gbTexto"
        Me.gbTexto.Size = New System.Drawing.Size(709, 56)
        Me.gbTexto.TabIndex = 453
        Me.gbTexto.TabStop = False
        Me.gbTexto.Text = " Texto"
        '
        'pbControle
        '
        Me.pbControle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbControle.Location = New System.Drawing.Point(8, 16)
        Me.pbControle.Name = "pbControle"
        Me.pbControle.Properties.AccessibleName = "custom"
        Me.pbControle.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.pbControle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.pbControle.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pbControle.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbControle.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.pbControle.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pbControle.Size = New System.Drawing.Size(693, 32)
        Me.pbControle.TabIndex = 452
        '
        'txtSped
        '
        Me.txtSped.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSped.BackColor = System.Drawing.Color.White
        Me.txtSped.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSped.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSped.Location = New System.Drawing.Point(9, 8)
        Me.txtSped.Name = "txtSped"
        Me.txtSped.ReadOnly = True
        Me.txtSped.Size = New System.Drawing.Size(708, 566)
        Me.txtSped.TabIndex = 1
        Me.txtSped.Text = "[Texto Sped]"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAguarde.Location = New System.Drawing.Point(172, 282)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 504
        Me.lblAguarde.Text = "Aguarde, gerando dados..."
        Me.lblAguarde.Visible = False
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuImpressos.Image.gif")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.BarSubItem1, Me.btnMenuGeraTxtSped})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 78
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGeraTxtSped)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuGeraTxtSped
        '
        Me.btnMenuGeraTxtSped.Caption = "Gerar SPED"
        Me.btnMenuGeraTxtSped.Id = 75
        Me.btnMenuGeraTxtSped.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGeraTxtSped.Name = "btnMenuGeraTxtSped"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 700)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 663)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 663)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Exportar"
        Me.BarSubItem1.Id = 40
        Me.BarSubItem1.Name = "BarSubItem1"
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 683)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(726, 17)
        Me.lblRodape.TabIndex = 505
        Me.lblRodape.Text = "F2 - Gerar SPED"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelLoja)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelRegistros)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelPerfil)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Dock = System.Windows.Forms.DockStyle.Right
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(726, 37)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(292, 663)
        Me.StiOutlookBarInfosProdutos.TabIndex = 510
        '
        'OtkPanelLoja
        '
        Me.OtkPanelLoja.Collapsed = True
        Me.OtkPanelLoja.Controls.Add(Me.gdControl)
        Me.OtkPanelLoja.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelLoja.Location = New System.Drawing.Point(0, 510)
        Me.OtkPanelLoja.Name = "OtkPanelLoja"
        Me.OtkPanelLoja.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelLoja.Size = New System.Drawing.Size(273, 295)
        Me.OtkPanelLoja.TabIndex = 8
        Me.OtkPanelLoja.Text = "Lojas"
        '
        'gdControl
        '
        Me.gdControl.Location = New System.Drawing.Point(0, 20)
        Me.gdControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdControl.MainView = Me.GridView5
        Me.gdControl.Name = "gdControl"
        Me.gdControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gdControl.Size = New System.Drawing.Size(273, 263)
        Me.gdControl.TabIndex = 456
        Me.gdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColCodigo, Me.ColLoja, Me.ColCidade, Me.ColEstado, Me.ColCNPJ, Me.ColIE, Me.ColFax, Me.ColTelefone, Me.ColCEP, Me.ColRazaoSocial, Me.ColEndereco, Me.ColNumero, Me.ColComplemento, Me.ColBairro})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.gdControl
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColEstado, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCidade, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceCell.Options.UseForeColor = True
        Me.ColMarcar.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceHeader.Options.UseForeColor = True
        Me.ColMarcar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.Caption = "[x]"
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 0
        Me.ColMarcar.Width = 105
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Loja"
        Me.ColCodigo.FieldName = "Código Loja"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 225
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Nome"
        Me.ColLoja.FieldName = "Nome Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 2
        Me.ColLoja.Width = 513
        '
        'ColCidade
        '
        Me.ColCidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceCell.Options.UseForeColor = True
        Me.ColCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowEdit = False
        Me.ColCidade.OptionsColumn.AllowFocus = False
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Width = 55
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Width = 24
        '
        'ColCNPJ
        '
        Me.ColCNPJ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceCell.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceCell.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceHeader.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.Caption = "CNPJ"
        Me.ColCNPJ.FieldName = "CNPJ"
        Me.ColCNPJ.Name = "ColCNPJ"
        Me.ColCNPJ.OptionsColumn.AllowEdit = False
        Me.ColCNPJ.OptionsColumn.AllowFocus = False
        Me.ColCNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCNPJ.OptionsColumn.ReadOnly = True
        '
        'ColIE
        '
        Me.ColIE.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceCell.Options.UseForeColor = True
        Me.ColIE.AppearanceCell.Options.UseTextOptions = True
        Me.ColIE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceHeader.Options.UseForeColor = True
        Me.ColIE.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.Caption = "IE"
        Me.ColIE.FieldName = "Inscrição Estadual"
        Me.ColIE.Name = "ColIE"
        Me.ColIE.OptionsColumn.AllowEdit = False
        Me.ColIE.OptionsColumn.AllowFocus = False
        Me.ColIE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColIE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIE.OptionsColumn.ReadOnly = True
        '
        'ColFax
        '
        Me.ColFax.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceCell.Options.UseForeColor = True
        Me.ColFax.AppearanceCell.Options.UseTextOptions = True
        Me.ColFax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceHeader.Options.UseForeColor = True
        Me.ColFax.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.Caption = "Fax"
        Me.ColFax.FieldName = "Fax"
        Me.ColFax.Name = "ColFax"
        Me.ColFax.OptionsColumn.AllowEdit = False
        Me.ColFax.OptionsColumn.AllowFocus = False
        Me.ColFax.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFax.OptionsColumn.ReadOnly = True
        '
        'ColTelefone
        '
        Me.ColTelefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceCell.Options.UseForeColor = True
        Me.ColTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceHeader.Options.UseForeColor = True
        Me.ColTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.AllowEdit = False
        Me.ColTelefone.OptionsColumn.AllowFocus = False
        Me.ColTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        '
        'ColCEP
        '
        Me.ColCEP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceCell.Options.UseForeColor = True
        Me.ColCEP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCEP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceHeader.Options.UseForeColor = True
        Me.ColCEP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCEP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.AllowEdit = False
        Me.ColCEP.OptionsColumn.AllowFocus = False
        Me.ColCEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.ReadOnly = True
        '
        'ColRazaoSocial
        '
        Me.ColRazaoSocial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceCell.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceHeader.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColRazaoSocial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColRazaoSocial.Caption = "Razão Social"
        Me.ColRazaoSocial.FieldName = "Razão Social"
        Me.ColRazaoSocial.Name = "ColRazaoSocial"
        Me.ColRazaoSocial.OptionsColumn.AllowEdit = False
        Me.ColRazaoSocial.OptionsColumn.AllowFocus = False
        Me.ColRazaoSocial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColRazaoSocial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColRazaoSocial.OptionsColumn.ReadOnly = True
        '
        'ColEndereco
        '
        Me.ColEndereco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEndereco.AppearanceCell.Options.UseForeColor = True
        Me.ColEndereco.AppearanceCell.Options.UseTextOptions = True
        Me.ColEndereco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEndereco.Caption = "Endereço"
        Me.ColEndereco.FieldName = "Endereço"
        Me.ColEndereco.Name = "ColEndereco"
        Me.ColEndereco.OptionsColumn.AllowEdit = False
        Me.ColEndereco.OptionsColumn.AllowFocus = False
        Me.ColEndereco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.ReadOnly = True
        '
        'ColNumero
        '
        Me.ColNumero.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNumero.AppearanceCell.Options.UseForeColor = True
        Me.ColNumero.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumero.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumero.Caption = "Número"
        Me.ColNumero.FieldName = "Número"
        Me.ColNumero.Name = "ColNumero"
        Me.ColNumero.OptionsColumn.AllowEdit = False
        Me.ColNumero.OptionsColumn.AllowFocus = False
        Me.ColNumero.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.ReadOnly = True
        '
        'ColComplemento
        '
        Me.ColComplemento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceCell.Options.UseForeColor = True
        Me.ColComplemento.AppearanceCell.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        Me.ColComplemento.OptionsColumn.AllowEdit = False
        Me.ColComplemento.OptionsColumn.AllowFocus = False
        Me.ColComplemento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.ReadOnly = True
        '
        'ColBairro
        '
        Me.ColBairro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBairro.AppearanceCell.Options.UseForeColor = True
        Me.ColBairro.AppearanceCell.Options.UseTextOptions = True
        Me.ColBairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.AllowEdit = False
        Me.ColBairro.OptionsColumn.AllowFocus = False
        Me.ColBairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gdControl
        Me.GridView6.Name = "GridView6"
        '
        'OtkPanelRegistros
        '
        Me.OtkPanelRegistros.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OtkPanelRegistros.Collapsed = True
        Me.OtkPanelRegistros.Controls.Add(Me.grpC800)
        Me.OtkPanelRegistros.Controls.Add(Me.grpC400)
        Me.OtkPanelRegistros.Controls.Add(Me.grpBlocoC300)
        Me.OtkPanelRegistros.Controls.Add(Me.grpBlocoC100)
        Me.OtkPanelRegistros.Controls.Add(Me.grpBloco0)
        Me.OtkPanelRegistros.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelRegistros.Location = New System.Drawing.Point(0, 158)
        Me.OtkPanelRegistros.Name = "OtkPanelRegistros"
        Me.OtkPanelRegistros.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelRegistros.Size = New System.Drawing.Size(273, 352)
        Me.OtkPanelRegistros.TabIndex = 7
        Me.OtkPanelRegistros.Text = "Registros"
        '
        'grpC400
        '
        Me.grpC400.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grpC400.Controls.Add(Me.chkC495)
        Me.grpC400.Controls.Add(Me.chkC490)
        Me.grpC400.Controls.Add(Me.chkC460)
        Me.grpC400.Controls.Add(Me.chkC410)
        Me.grpC400.Controls.Add(Me.chkC470)
        Me.grpC400.Controls.Add(Me.chkC425)
        Me.grpC400.Controls.Add(Me.chkC420)
        Me.grpC400.Controls.Add(Me.chkC405)
        Me.grpC400.Controls.Add(Me.chkC400)
        Me.grpC400.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpC400.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpC400.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpC400.Location = New System.Drawing.Point(2, 204)
        Me.grpC400.Name = "grpC400"
        Me.grpC400.Size = New System.Drawing.Size(269, 95)
        Me.grpC400.TabIndex = 7
        Me.grpC400.TabStop = False
        Me.grpC400.Text = "Bloco C400"
        '
        'chkC495
        '
        Me.chkC495.Location = New System.Drawing.Point(129, 72)
        Me.chkC495.Name = "chkC495"
        Me.chkC495.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC495.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC495.Properties.Appearance.Options.UseFont = True
        Me.chkC495.Properties.Appearance.Options.UseForeColor = True
        Me.chkC495.Properties.Caption = "C495"
        Me.chkC495.Size = New System.Drawing.Size(56, 19)
        Me.chkC495.TabIndex = 9
        Me.chkC495.ToolTip = "C495"
        '
        'chkC490
        '
        Me.chkC490.Location = New System.Drawing.Point(130, 47)
        Me.chkC490.Name = "chkC490"
        Me.chkC490.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC490.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC490.Properties.Appearance.Options.UseFont = True
        Me.chkC490.Properties.Appearance.Options.UseForeColor = True
        Me.chkC490.Properties.Caption = "C490"
        Me.chkC490.Size = New System.Drawing.Size(56, 19)
        Me.chkC490.TabIndex = 8
        Me.chkC490.ToolTip = "C490"
        '
        'chkC460
        '
        Me.chkC460.Location = New System.Drawing.Point(69, 72)
        Me.chkC460.Name = "chkC460"
        Me.chkC460.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC460.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC460.Properties.Appearance.Options.UseFont = True
        Me.chkC460.Properties.Appearance.Options.UseForeColor = True
        Me.chkC460.Properties.Caption = "C460"
        Me.chkC460.Size = New System.Drawing.Size(64, 19)
        Me.chkC460.TabIndex = 7
        Me.chkC460.ToolTip = "C460"
        '
        'chkC410
        '
        Me.chkC410.Location = New System.Drawing.Point(7, 72)
        Me.chkC410.Name = "chkC410"
        Me.chkC410.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC410.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC410.Properties.Appearance.Options.UseFont = True
        Me.chkC410.Properties.Appearance.Options.UseForeColor = True
        Me.chkC410.Properties.Caption = "C410"
        Me.chkC410.Size = New System.Drawing.Size(56, 19)
        Me.chkC410.TabIndex = 6
        Me.chkC410.ToolTip = "C410"
        '
        'chkC470
        '
        Me.chkC470.Location = New System.Drawing.Point(130, 22)
        Me.chkC470.Name = "chkC470"
        Me.chkC470.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC470.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC470.Properties.Appearance.Options.UseFont = True
        Me.chkC470.Properties.Appearance.Options.UseForeColor = True
        Me.chkC470.Properties.Caption = "C470"
        Me.chkC470.Size = New System.Drawing.Size(56, 19)
        Me.chkC470.TabIndex = 5
        Me.chkC470.ToolTip = "C470"
        '
        'chkC425
        '
        Me.chkC425.Location = New System.Drawing.Point(69, 47)
        Me.chkC425.Name = "chkC425"
        Me.chkC425.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC425.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC425.Properties.Appearance.Options.UseFont = True
        Me.chkC425.Properties.Appearance.Options.UseForeColor = True
        Me.chkC425.Properties.Caption = "C425"
        Me.chkC425.Size = New System.Drawing.Size(64, 19)
        Me.chkC425.TabIndex = 4
        Me.chkC425.ToolTip = "C425"
        '
        'chkC420
        '
        Me.chkC420.Location = New System.Drawing.Point(69, 22)
        Me.chkC420.Name = "chkC420"
        Me.chkC420.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC420.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC420.Properties.Appearance.Options.UseFont = True
        Me.chkC420.Properties.Appearance.Options.UseForeColor = True
        Me.chkC420.Properties.Caption = "C420"
        Me.chkC420.Size = New System.Drawing.Size(56, 19)
        Me.chkC420.TabIndex = 1
        Me.chkC420.ToolTip = "C420"
        '
        'chkC405
        '
        Me.chkC405.Location = New System.Drawing.Point(7, 47)
        Me.chkC405.Name = "chkC405"
        Me.chkC405.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC405.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC405.Properties.Appearance.Options.UseFont = True
        Me.chkC405.Properties.Appearance.Options.UseForeColor = True
        Me.chkC405.Properties.Caption = "C405"
        Me.chkC405.Size = New System.Drawing.Size(56, 19)
        Me.chkC405.TabIndex = 3
        Me.chkC405.ToolTip = "C405"
        '
        'chkC400
        '
        Me.chkC400.Location = New System.Drawing.Point(7, 22)
        Me.chkC400.Name = "chkC400"
        Me.chkC400.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC400.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC400.Properties.Appearance.Options.UseFont = True
        Me.chkC400.Properties.Appearance.Options.UseForeColor = True
        Me.chkC400.Properties.Caption = "C400"
        Me.chkC400.Size = New System.Drawing.Size(56, 19)
        Me.chkC400.TabIndex = 0
        Me.chkC400.ToolTip = "C400"
        '
        'grpBlocoC300
        '
        Me.grpBlocoC300.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grpBlocoC300.Controls.Add(Me.chkC390)
        Me.grpBlocoC300.Controls.Add(Me.chkC350)
        Me.grpBlocoC300.Controls.Add(Me.chkC321)
        Me.grpBlocoC300.Controls.Add(Me.chkC370)
        Me.grpBlocoC300.Controls.Add(Me.chkC320)
        Me.grpBlocoC300.Controls.Add(Me.chkC300)
        Me.grpBlocoC300.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpBlocoC300.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBlocoC300.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpBlocoC300.Location = New System.Drawing.Point(2, 137)
        Me.grpBlocoC300.Name = "grpBlocoC300"
        Me.grpBlocoC300.Size = New System.Drawing.Size(269, 67)
        Me.grpBlocoC300.TabIndex = 6
        Me.grpBlocoC300.TabStop = False
        Me.grpBlocoC300.Text = "Bloco C300"
        '
        'chkC390
        '
        Me.chkC390.Location = New System.Drawing.Point(130, 41)
        Me.chkC390.Name = "chkC390"
        Me.chkC390.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC390.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC390.Properties.Appearance.Options.UseFont = True
        Me.chkC390.Properties.Appearance.Options.UseForeColor = True
        Me.chkC390.Properties.Caption = "C390"
        Me.chkC390.Size = New System.Drawing.Size(56, 19)
        Me.chkC390.TabIndex = 5
        Me.chkC390.ToolTip = "C390"
        '
        'chkC350
        '
        Me.chkC350.Location = New System.Drawing.Point(69, 41)
        Me.chkC350.Name = "chkC350"
        Me.chkC350.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC350.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC350.Properties.Appearance.Options.UseFont = True
        Me.chkC350.Properties.Appearance.Options.UseForeColor = True
        Me.chkC350.Properties.Caption = "C350"
        Me.chkC350.Size = New System.Drawing.Size(64, 19)
        Me.chkC350.TabIndex = 4
        Me.chkC350.ToolTip = "C350"
        '
        'chkC321
        '
        Me.chkC321.Location = New System.Drawing.Point(69, 17)
        Me.chkC321.Name = "chkC321"
        Me.chkC321.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC321.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC321.Properties.Appearance.Options.UseFont = True
        Me.chkC321.Properties.Appearance.Options.UseForeColor = True
        Me.chkC321.Properties.Caption = "C321"
        Me.chkC321.Size = New System.Drawing.Size(56, 19)
        Me.chkC321.TabIndex = 1
        Me.chkC321.ToolTip = "C321"
        '
        'chkC370
        '
        Me.chkC370.Location = New System.Drawing.Point(130, 17)
        Me.chkC370.Name = "chkC370"
        Me.chkC370.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC370.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC370.Properties.Appearance.Options.UseFont = True
        Me.chkC370.Properties.Appearance.Options.UseForeColor = True
        Me.chkC370.Properties.Caption = "C370"
        Me.chkC370.Size = New System.Drawing.Size(56, 19)
        Me.chkC370.TabIndex = 2
        Me.chkC370.ToolTip = "C370"
        '
        'chkC320
        '
        Me.chkC320.Location = New System.Drawing.Point(7, 41)
        Me.chkC320.Name = "chkC320"
        Me.chkC320.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC320.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC320.Properties.Appearance.Options.UseFont = True
        Me.chkC320.Properties.Appearance.Options.UseForeColor = True
        Me.chkC320.Properties.Caption = "C320"
        Me.chkC320.Size = New System.Drawing.Size(56, 19)
        Me.chkC320.TabIndex = 3
        Me.chkC320.ToolTip = "C320"
        '
        'chkC300
        '
        Me.chkC300.Location = New System.Drawing.Point(7, 17)
        Me.chkC300.Name = "chkC300"
        Me.chkC300.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC300.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC300.Properties.Appearance.Options.UseFont = True
        Me.chkC300.Properties.Appearance.Options.UseForeColor = True
        Me.chkC300.Properties.Caption = "C300"
        Me.chkC300.Size = New System.Drawing.Size(56, 19)
        Me.chkC300.TabIndex = 0
        Me.chkC300.ToolTip = "C300"
        '
        'grpBlocoC100
        '
        Me.grpBlocoC100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grpBlocoC100.Controls.Add(Me.chkC195)
        Me.grpBlocoC100.Controls.Add(Me.chkC110)
        Me.grpBlocoC100.Controls.Add(Me.chkC190)
        Me.grpBlocoC100.Controls.Add(Me.chkC113)
        Me.grpBlocoC100.Controls.Add(Me.chkC170)
        Me.grpBlocoC100.Controls.Add(Me.chkC114)
        Me.grpBlocoC100.Controls.Add(Me.chkC100)
        Me.grpBlocoC100.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpBlocoC100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBlocoC100.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpBlocoC100.Location = New System.Drawing.Point(2, 66)
        Me.grpBlocoC100.Name = "grpBlocoC100"
        Me.grpBlocoC100.Size = New System.Drawing.Size(269, 71)
        Me.grpBlocoC100.TabIndex = 5
        Me.grpBlocoC100.TabStop = False
        Me.grpBlocoC100.Text = "Bloco C100"
        '
        'chkC195
        '
        Me.chkC195.Location = New System.Drawing.Point(192, 18)
        Me.chkC195.Name = "chkC195"
        Me.chkC195.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC195.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC195.Properties.Appearance.Options.UseFont = True
        Me.chkC195.Properties.Appearance.Options.UseForeColor = True
        Me.chkC195.Properties.Caption = "C195"
        Me.chkC195.Size = New System.Drawing.Size(56, 19)
        Me.chkC195.TabIndex = 6
        Me.chkC195.ToolTip = "C195"
        '
        'chkC110
        '
        Me.chkC110.Location = New System.Drawing.Point(7, 43)
        Me.chkC110.Name = "chkC110"
        Me.chkC110.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC110.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC110.Properties.Appearance.Options.UseFont = True
        Me.chkC110.Properties.Appearance.Options.UseForeColor = True
        Me.chkC110.Properties.Caption = "C110"
        Me.chkC110.Size = New System.Drawing.Size(51, 19)
        Me.chkC110.TabIndex = 3
        Me.chkC110.ToolTip = "C110"
        '
        'chkC190
        '
        Me.chkC190.Location = New System.Drawing.Point(130, 43)
        Me.chkC190.Name = "chkC190"
        Me.chkC190.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC190.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC190.Properties.Appearance.Options.UseFont = True
        Me.chkC190.Properties.Appearance.Options.UseForeColor = True
        Me.chkC190.Properties.Caption = "C190"
        Me.chkC190.Size = New System.Drawing.Size(64, 19)
        Me.chkC190.TabIndex = 5
        Me.chkC190.ToolTip = "C190"
        '
        'chkC113
        '
        Me.chkC113.Location = New System.Drawing.Point(69, 18)
        Me.chkC113.Name = "chkC113"
        Me.chkC113.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC113.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC113.Properties.Appearance.Options.UseFont = True
        Me.chkC113.Properties.Appearance.Options.UseForeColor = True
        Me.chkC113.Properties.Caption = "C113"
        Me.chkC113.Size = New System.Drawing.Size(56, 19)
        Me.chkC113.TabIndex = 1
        Me.chkC113.ToolTip = "C113"
        '
        'chkC170
        '
        Me.chkC170.Location = New System.Drawing.Point(130, 18)
        Me.chkC170.Name = "chkC170"
        Me.chkC170.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC170.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC170.Properties.Appearance.Options.UseFont = True
        Me.chkC170.Properties.Appearance.Options.UseForeColor = True
        Me.chkC170.Properties.Caption = "C170"
        Me.chkC170.Size = New System.Drawing.Size(56, 19)
        Me.chkC170.TabIndex = 2
        Me.chkC170.ToolTip = "C170"
        '
        'chkC114
        '
        Me.chkC114.Location = New System.Drawing.Point(69, 43)
        Me.chkC114.Name = "chkC114"
        Me.chkC114.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC114.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC114.Properties.Appearance.Options.UseFont = True
        Me.chkC114.Properties.Appearance.Options.UseForeColor = True
        Me.chkC114.Properties.Caption = "C114"
        Me.chkC114.Size = New System.Drawing.Size(56, 19)
        Me.chkC114.TabIndex = 4
        Me.chkC114.ToolTip = "C114"
        '
        'chkC100
        '
        Me.chkC100.Location = New System.Drawing.Point(7, 18)
        Me.chkC100.Name = "chkC100"
        Me.chkC100.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC100.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC100.Properties.Appearance.Options.UseFont = True
        Me.chkC100.Properties.Appearance.Options.UseForeColor = True
        Me.chkC100.Properties.Caption = "C100"
        Me.chkC100.Size = New System.Drawing.Size(56, 19)
        Me.chkC100.TabIndex = 0
        Me.chkC100.ToolTip = "C100"
        '
        'grpBloco0
        '
        Me.grpBloco0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grpBloco0.Controls.Add(Me.chk0460)
        Me.grpBloco0.Controls.Add(Me.chk0450)
        Me.grpBloco0.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpBloco0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBloco0.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpBloco0.Location = New System.Drawing.Point(2, 22)
        Me.grpBloco0.Name = "grpBloco0"
        Me.grpBloco0.Size = New System.Drawing.Size(269, 44)
        Me.grpBloco0.TabIndex = 4
        Me.grpBloco0.TabStop = False
        Me.grpBloco0.Text = "Bloco 0"
        '
        'chk0460
        '
        Me.chk0460.Location = New System.Drawing.Point(69, 19)
        Me.chk0460.Name = "chk0460"
        Me.chk0460.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk0460.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chk0460.Properties.Appearance.Options.UseFont = True
        Me.chk0460.Properties.Appearance.Options.UseForeColor = True
        Me.chk0460.Properties.Caption = "0460"
        Me.chk0460.Size = New System.Drawing.Size(56, 19)
        Me.chk0460.TabIndex = 1
        Me.chk0460.ToolTip = "0460"
        '
        'chk0450
        '
        Me.chk0450.Location = New System.Drawing.Point(7, 19)
        Me.chk0450.Name = "chk0450"
        Me.chk0450.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk0450.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chk0450.Properties.Appearance.Options.UseFont = True
        Me.chk0450.Properties.Appearance.Options.UseForeColor = True
        Me.chk0450.Properties.Caption = "0450"
        Me.chk0450.Size = New System.Drawing.Size(56, 19)
        Me.chk0450.TabIndex = 0
        Me.chk0450.ToolTip = "0450"
        '
        'OtkPanelPerfil
        '
        Me.OtkPanelPerfil.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OtkPanelPerfil.Collapsed = True
        Me.OtkPanelPerfil.Controls.Add(Me.rdbPerfilC)
        Me.OtkPanelPerfil.Controls.Add(Me.rdbPerfilB)
        Me.OtkPanelPerfil.Controls.Add(Me.rdbPerfilA)
        Me.OtkPanelPerfil.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelPerfil.Location = New System.Drawing.Point(0, 103)
        Me.OtkPanelPerfil.Name = "OtkPanelPerfil"
        Me.OtkPanelPerfil.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelPerfil.Size = New System.Drawing.Size(273, 55)
        Me.OtkPanelPerfil.TabIndex = 5
        Me.OtkPanelPerfil.Text = "Perfil"
        '
        'rdbPerfilC
        '
        Me.rdbPerfilC.AutoSize = True
        Me.rdbPerfilC.Location = New System.Drawing.Point(191, 28)
        Me.rdbPerfilC.Name = "rdbPerfilC"
        Me.rdbPerfilC.Size = New System.Drawing.Size(59, 17)
        Me.rdbPerfilC.TabIndex = 2
        Me.rdbPerfilC.Text = "Perfil C"
        Me.rdbPerfilC.UseVisualStyleBackColor = True
        '
        'rdbPerfilB
        '
        Me.rdbPerfilB.AutoSize = True
        Me.rdbPerfilB.Location = New System.Drawing.Point(112, 28)
        Me.rdbPerfilB.Name = "rdbPerfilB"
        Me.rdbPerfilB.Size = New System.Drawing.Size(58, 17)
        Me.rdbPerfilB.TabIndex = 1
        Me.rdbPerfilB.Text = "Perfil B"
        Me.rdbPerfilB.UseVisualStyleBackColor = True
        '
        'rdbPerfilA
        '
        Me.rdbPerfilA.AutoSize = True
        Me.rdbPerfilA.Location = New System.Drawing.Point(28, 28)
        Me.rdbPerfilA.Name = "rdbPerfilA"
        Me.rdbPerfilA.Size = New System.Drawing.Size(59, 17)
        Me.rdbPerfilA.TabIndex = 0
        Me.rdbPerfilA.Text = "Perfil A"
        Me.rdbPerfilA.UseVisualStyleBackColor = True
        '
        'OtkPanelPeriodo
        '
        Me.OtkPanelPeriodo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OtkPanelPeriodo.Collapsed = True
        Me.OtkPanelPeriodo.Controls.Add(Me.chkRetificacao)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label1)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtDataFim)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtDataInicio)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label2)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label6)
        Me.OtkPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OtkPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OtkPanelPeriodo.Name = "OtkPanelPeriodo"
        Me.OtkPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelPeriodo.Size = New System.Drawing.Size(273, 103)
        Me.OtkPanelPeriodo.TabIndex = 0
        Me.OtkPanelPeriodo.Text = "Período"
        '
        'chkRetificacao
        '
        Me.chkRetificacao.Location = New System.Drawing.Point(7, 71)
        Me.chkRetificacao.Name = "chkRetificacao"
        Me.chkRetificacao.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRetificacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkRetificacao.Properties.Appearance.Options.UseFont = True
        Me.chkRetificacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkRetificacao.Properties.Caption = "Retificação"
        Me.chkRetificacao.Size = New System.Drawing.Size(80, 19)
        Me.chkRetificacao.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(95, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDataFim
        '
        Me.txtDataFim.EditValue = New Date(2014, 2, 20, 0, 0, 0, 0)
        Me.txtDataFim.EnterMoveNextControl = True
        Me.txtDataFim.Location = New System.Drawing.Point(112, 45)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataFim.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataFim.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Appearance.Options.UseFont = True
        Me.txtDataFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataFim.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataFim.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataFim.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataFim.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataFim.Properties.Mask.BeepOnError = True
        Me.txtDataFim.Properties.ValidateOnEnterKey = True
        Me.txtDataFim.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataFim.Size = New System.Drawing.Size(80, 20)
        Me.txtDataFim.TabIndex = 1
        '
        'txtDataInicio
        '
        Me.txtDataInicio.EditValue = New Date(2014, 2, 20, 0, 0, 0, 0)
        Me.txtDataInicio.EnterMoveNextControl = True
        Me.txtDataInicio.Location = New System.Drawing.Point(9, 45)
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataInicio.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        Me.txtDataInicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Appearance.Options.UseFont = True
        Me.txtDataInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        Me.txtDataInicio.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDataInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        Me.txtDataInicio.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDataInicio.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtDataInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataInicio.Properties.Mask.BeepOnError = True
        Me.txtDataInicio.Properties.ValidateOnEnterKey = True
        Me.txtDataInicio.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDataInicio.Size = New System.Drawing.Size(80, 20)
        Me.txtDataInicio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(109, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Fim"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Início"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(198, 43)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(51, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Gerar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'grpC800
        '
        Me.grpC800.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grpC800.Controls.Add(Me.chkC890)
        Me.grpC800.Controls.Add(Me.chkC860)
        Me.grpC800.Controls.Add(Me.chkC850)
        Me.grpC800.Controls.Add(Me.chkC800)
        Me.grpC800.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpC800.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpC800.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpC800.Location = New System.Drawing.Point(2, 299)
        Me.grpC800.Name = "grpC800"
        Me.grpC800.Size = New System.Drawing.Size(269, 44)
        Me.grpC800.TabIndex = 5
        Me.grpC800.TabStop = False
        Me.grpC800.Text = "Bloco C800"
        '
        'chkC850
        '
        Me.chkC850.Location = New System.Drawing.Point(69, 19)
        Me.chkC850.Name = "chkC850"
        Me.chkC850.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC850.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC850.Properties.Appearance.Options.UseFont = True
        Me.chkC850.Properties.Appearance.Options.UseForeColor = True
        Me.chkC850.Properties.Caption = "C850"
        Me.chkC850.Size = New System.Drawing.Size(56, 19)
        Me.chkC850.TabIndex = 1
        Me.chkC850.ToolTip = "C850"
        '
        'chkC800
        '
        Me.chkC800.Location = New System.Drawing.Point(7, 19)
        Me.chkC800.Name = "chkC800"
        Me.chkC800.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC800.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC800.Properties.Appearance.Options.UseFont = True
        Me.chkC800.Properties.Appearance.Options.UseForeColor = True
        Me.chkC800.Properties.Caption = "C800"
        Me.chkC800.Size = New System.Drawing.Size(56, 19)
        Me.chkC800.TabIndex = 0
        Me.chkC800.ToolTip = "C800"
        '
        'chkC860
        '
        Me.chkC860.Location = New System.Drawing.Point(131, 19)
        Me.chkC860.Name = "chkC860"
        Me.chkC860.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC860.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC860.Properties.Appearance.Options.UseFont = True
        Me.chkC860.Properties.Appearance.Options.UseForeColor = True
        Me.chkC860.Properties.Caption = "C860"
        Me.chkC860.Size = New System.Drawing.Size(56, 19)
        Me.chkC860.TabIndex = 2
        Me.chkC860.ToolTip = "C860"
        '
        'chkC890
        '
        Me.chkC890.Location = New System.Drawing.Point(193, 19)
        Me.chkC890.Name = "chkC890"
        Me.chkC890.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkC890.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkC890.Properties.Appearance.Options.UseFont = True
        Me.chkC890.Properties.Appearance.Options.UseForeColor = True
        Me.chkC890.Properties.Caption = "C890"
        Me.chkC890.Size = New System.Drawing.Size(56, 19)
        Me.chkC890.TabIndex = 3
        Me.chkC890.ToolTip = "C890"
        '
        'FRM_SPED
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_SPED"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Gerador de SPED ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.gbTexto.ResumeLayout(False)
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OtkPanelLoja.ResumeLayout(False)
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtkPanelRegistros.ResumeLayout(False)
        Me.grpC400.ResumeLayout(False)
        CType(Me.chkC495.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC490.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC460.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC410.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC470.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC425.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC420.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC405.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC400.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBlocoC300.ResumeLayout(False)
        CType(Me.chkC390.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC350.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC321.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC370.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC320.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC300.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBlocoC100.ResumeLayout(False)
        CType(Me.chkC195.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC110.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC190.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC113.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC170.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC114.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC100.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBloco0.ResumeLayout(False)
        CType(Me.chk0460.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk0450.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtkPanelPerfil.ResumeLayout(False)
        Me.OtkPanelPerfil.PerformLayout()
        Me.OtkPanelPeriodo.ResumeLayout(False)
        CType(Me.chkRetificacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpC800.ResumeLayout(False)
        CType(Me.chkC850.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC800.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC860.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkC890.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
