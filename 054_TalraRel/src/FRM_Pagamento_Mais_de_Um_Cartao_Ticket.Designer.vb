<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Pagamento_Mais_de_Um_Cartao_Ticket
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

    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMais1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblTopo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnMenuMenos1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboFormaPagamento As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnListaDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnListaSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMaisUm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenosUm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnContinua As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Col_NomePagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorAcrescimo As DevExpress.XtraGrid.Columns.GridColumn


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Mais_de_Um_Cartao_Ticket))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cboFormaPagamento = New DevExpress.XtraEditors.LookUpEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuContinua = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMais1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMenos1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblTopo = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox()
        Me.btnContinua = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOk_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenosUm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMaisUm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListaDesce = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListaSobe = New DevExpress.XtraEditors.SimpleButton()
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_Parcela = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_CodigoPagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_NomePagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Col_Valor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.Col_ValorAcrescimo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNPagamento = New Controles.TextoNumerico()
        Me.lblNPagamento = New System.Windows.Forms.Label()
        Me.lblNomePagamento = New System.Windows.Forms.Label()
        Me.lblRetornoTouch = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cboFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.PanelControl1.Controls.Add(Me.cboFormaPagamento)
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.txtNPagamento)
        Me.PanelControl1.Controls.Add(Me.lblNPagamento)
        Me.PanelControl1.Controls.Add(Me.lblNomePagamento)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        '
        'cboFormaPagamento
        '
        Me.cboFormaPagamento.Location = New System.Drawing.Point(80, 32)
        Me.cboFormaPagamento.MenuManager = Me.bmrMenu
        Me.cboFormaPagamento.Name = "cboFormaPagamento"
        Me.cboFormaPagamento.Properties.Appearance.Font = New System.Drawing.Font("Arial", 28.0!, System.Drawing.FontStyle.Bold)
        Me.cboFormaPagamento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboFormaPagamento.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPagamento.Properties.Appearance.Options.UseForeColor = True
        Me.cboFormaPagamento.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 28.0!, System.Drawing.FontStyle.Bold)
        Me.cboFormaPagamento.Properties.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.cboFormaPagamento.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFormaPagamento.Properties.AppearanceDropDown.Options.UseForeColor = True
        Me.cboFormaPagamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cboFormaPagamento.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.cboFormaPagamento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFormaPagamento.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Cartão", "Código", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Cartão", "Nome")})
        Me.cboFormaPagamento.Properties.NullText = ""
        Me.cboFormaPagamento.Properties.ShowFooter = False
        Me.cboFormaPagamento.Properties.ShowHeader = False
        Me.cboFormaPagamento.Size = New System.Drawing.Size(360, 50)
        Me.cboFormaPagamento.TabIndex = 1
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnFim, Me.btnMenuContinua, Me.btnMenuMais1, Me.BarStaticItem1, Me.lblTopo, Me.btnMenuMenos1})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.lblTopo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 2
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMais1), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMenos1)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuContinua
        '
        Me.btnMenuContinua.Caption = "&Continuar"
        Me.btnMenuContinua.Id = 19
        Me.btnMenuContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinua.Name = "btnMenuContinua"
        Me.btnMenuContinua.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuMais1
        '
        Me.btnMenuMais1.Caption = "Mais 1"
        Me.btnMenuMais1.Id = 20
        Me.btnMenuMais1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuMais1.Name = "btnMenuMais1"
        Me.btnMenuMais1.ShortcutKeyDisplayString = "F3"
        '
        'btnMenuMenos1
        '
        Me.btnMenuMenos1.Caption = "Menos 1"
        Me.btnMenuMenos1.Id = 23
        Me.btnMenuMenos1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuMenos1.Name = "btnMenuMenos1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "                                                                                  "
        Me.BarStaticItem1.Id = 21
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblTopo
        '
        Me.lblTopo.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTopo.Caption = "Restante: 10,00"
        Me.lblTopo.Id = 22
        Me.lblTopo.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTopo.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.lblTopo.ItemAppearance.Normal.Options.UseFont = True
        Me.lblTopo.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnContinua)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnOk_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnFim_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnMenosUm)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnMaisUm)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnListaDesce)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.btnListaSobe)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(456, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(312, 493)
        Me.GroupBoxTeclado_Touch.TabIndex = 2
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'btnContinua
        '
        Me.btnContinua.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnContinua.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnContinua.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnContinua.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnContinua.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnContinua.Appearance.Options.UseBackColor = True
        Me.btnContinua.Appearance.Options.UseBorderColor = True
        Me.btnContinua.Appearance.Options.UseFont = True
        Me.btnContinua.Appearance.Options.UseForeColor = True
        Me.btnContinua.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnContinua.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnContinua.Location = New System.Drawing.Point(16, 424)
        Me.btnContinua.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnContinua.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnContinua.LookAndFeel.UseWindowsXPTheme = True
        Me.btnContinua.Name = "btnContinua"
        Me.btnContinua.Size = New System.Drawing.Size(136, 56)
        Me.btnContinua.TabIndex = 482
        Me.btnContinua.Text = "Continua"
        '
        'btnOk_Touch
        '
        Me.btnOk_Touch.Appearance.BackColor = System.Drawing.Color.Green
        Me.btnOk_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnOk_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOk_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOk_Touch.Appearance.Options.UseBackColor = True
        Me.btnOk_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOk_Touch.Appearance.Options.UseFont = True
        Me.btnOk_Touch.Appearance.Options.UseForeColor = True
        Me.btnOk_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOk_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOk_Touch.Location = New System.Drawing.Point(232, 219)
        Me.btnOk_Touch.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnOk_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnOk_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnOk_Touch.Name = "btnOk_Touch"
        Me.btnOk_Touch.Size = New System.Drawing.Size(64, 120)
        Me.btnOk_Touch.TabIndex = 481
        Me.btnOk_Touch.Text = "Ok"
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
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFim_Touch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFim_Touch.Location = New System.Drawing.Point(232, 91)
        Me.btnFim_Touch.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnFim_Touch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFim_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 480
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnMenosUm
        '
        Me.btnMenosUm.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnMenosUm.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMenosUm.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenosUm.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenosUm.Appearance.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.btnMenosUm.Appearance.Options.UseBackColor = True
        Me.btnMenosUm.Appearance.Options.UseBorderColor = True
        Me.btnMenosUm.Appearance.Options.UseFont = True
        Me.btnMenosUm.Appearance.Options.UseForeColor = True
        Me.btnMenosUm.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMenosUm.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMenosUm.Location = New System.Drawing.Point(232, 424)
        Me.btnMenosUm.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnMenosUm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMenosUm.LookAndFeel.UseWindowsXPTheme = True
        Me.btnMenosUm.Name = "btnMenosUm"
        Me.btnMenosUm.Size = New System.Drawing.Size(64, 56)
        Me.btnMenosUm.TabIndex = 479
        Me.btnMenosUm.Text = "-1"
        '
        'btnMaisUm
        '
        Me.btnMaisUm.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnMaisUm.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMaisUm.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMaisUm.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnMaisUm.Appearance.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.btnMaisUm.Appearance.Options.UseBackColor = True
        Me.btnMaisUm.Appearance.Options.UseBorderColor = True
        Me.btnMaisUm.Appearance.Options.UseFont = True
        Me.btnMaisUm.Appearance.Options.UseForeColor = True
        Me.btnMaisUm.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMaisUm.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMaisUm.Location = New System.Drawing.Point(160, 424)
        Me.btnMaisUm.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnMaisUm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnMaisUm.LookAndFeel.UseWindowsXPTheme = True
        Me.btnMaisUm.Name = "btnMaisUm"
        Me.btnMaisUm.Size = New System.Drawing.Size(64, 56)
        Me.btnMaisUm.TabIndex = 478
        Me.btnMaisUm.Text = "+1"
        '
        'btnListaDesce
        '
        Me.btnListaDesce.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnListaDesce.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnListaDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnListaDesce.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnListaDesce.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnListaDesce.Appearance.Options.UseBackColor = True
        Me.btnListaDesce.Appearance.Options.UseBorderColor = True
        Me.btnListaDesce.Appearance.Options.UseFont = True
        Me.btnListaDesce.Appearance.Options.UseForeColor = True
        Me.btnListaDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnListaDesce.Image = CType(resources.GetObject("btnListaDesce.Image"), System.Drawing.Image)
        Me.btnListaDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListaDesce.Location = New System.Drawing.Point(232, 360)
        Me.btnListaDesce.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnListaDesce.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnListaDesce.LookAndFeel.UseWindowsXPTheme = True
        Me.btnListaDesce.Name = "btnListaDesce"
        Me.btnListaDesce.Size = New System.Drawing.Size(64, 56)
        Me.btnListaDesce.TabIndex = 477
        '
        'btnListaSobe
        '
        Me.btnListaSobe.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.btnListaSobe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnListaSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnListaSobe.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnListaSobe.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnListaSobe.Appearance.Options.UseBackColor = True
        Me.btnListaSobe.Appearance.Options.UseBorderColor = True
        Me.btnListaSobe.Appearance.Options.UseFont = True
        Me.btnListaSobe.Appearance.Options.UseForeColor = True
        Me.btnListaSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnListaSobe.Image = CType(resources.GetObject("btnListaSobe.Image"), System.Drawing.Image)
        Me.btnListaSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListaSobe.Location = New System.Drawing.Point(160, 360)
        Me.btnListaSobe.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        Me.btnListaSobe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnListaSobe.LookAndFeel.UseWindowsXPTheme = True
        Me.btnListaSobe.Name = "btnListaSobe"
        Me.btnListaSobe.Size = New System.Drawing.Size(64, 56)
        Me.btnListaSobe.TabIndex = 476
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 11)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
        Me.ControleTeclado1.TabIndex = 0
        Me.ControleTeclado1.ValorPadrao = ""
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(8, 96)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(432, 400)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Parcela, Me.Col_CodigoPagamento, Me.Col_NomePagamento, Me.Col_Valor, Me.Col_ValorAcrescimo})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.Col_Valor, "{0:n2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        '
        'Col_Parcela
        '
        Me.Col_Parcela.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Parcela.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Parcela.AppearanceCell.Options.UseFont = True
        Me.Col_Parcela.AppearanceCell.Options.UseForeColor = True
        Me.Col_Parcela.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Parcela.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Parcela.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_Parcela.AppearanceHeader.Options.UseFont = True
        Me.Col_Parcela.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Parcela.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Parcela.Caption = "Nº"
        Me.Col_Parcela.FieldName = "Nº Pagamento"
        Me.Col_Parcela.Name = "Col_Parcela"
        Me.Col_Parcela.OptionsColumn.AllowEdit = False
        Me.Col_Parcela.OptionsColumn.AllowFocus = False
        Me.Col_Parcela.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Parcela.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Parcela.OptionsColumn.AllowMove = False
        Me.Col_Parcela.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Parcela.OptionsColumn.ReadOnly = True
        Me.Col_Parcela.OptionsFilter.AllowAutoFilter = False
        Me.Col_Parcela.OptionsFilter.AllowFilter = False
        Me.Col_Parcela.Visible = True
        Me.Col_Parcela.VisibleIndex = 0
        Me.Col_Parcela.Width = 64
        '
        'Col_CodigoPagamento
        '
        Me.Col_CodigoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_CodigoPagamento.AppearanceCell.Options.UseFont = True
        Me.Col_CodigoPagamento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CodigoPagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodigoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_CodigoPagamento.AppearanceHeader.Options.UseFont = True
        Me.Col_CodigoPagamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CodigoPagamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodigoPagamento.Caption = "Codigo"
        Me.Col_CodigoPagamento.FieldName = "Código Cartão"
        Me.Col_CodigoPagamento.Name = "Col_CodigoPagamento"
        Me.Col_CodigoPagamento.OptionsColumn.AllowEdit = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowFocus = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CodigoPagamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CodigoPagamento.OptionsColumn.AllowMove = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_CodigoPagamento.OptionsColumn.ReadOnly = True
        Me.Col_CodigoPagamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_CodigoPagamento.OptionsFilter.AllowFilter = False
        '
        'Col_NomePagamento
        '
        Me.Col_NomePagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_NomePagamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_NomePagamento.AppearanceCell.Options.UseFont = True
        Me.Col_NomePagamento.AppearanceCell.Options.UseForeColor = True
        Me.Col_NomePagamento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NomePagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePagamento.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_NomePagamento.AppearanceHeader.Options.UseFont = True
        Me.Col_NomePagamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NomePagamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePagamento.Caption = "Nome"
        Me.Col_NomePagamento.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.Col_NomePagamento.FieldName = "Nome Cartão"
        Me.Col_NomePagamento.Name = "Col_NomePagamento"
        Me.Col_NomePagamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePagamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePagamento.OptionsColumn.AllowMove = False
        Me.Col_NomePagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_NomePagamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomePagamento.OptionsFilter.AllowFilter = False
        Me.Col_NomePagamento.Visible = True
        Me.Col_NomePagamento.VisibleIndex = 1
        Me.Col_NomePagamento.Width = 249
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Cartão", "Código", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Cartão", "Nome", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Col_Valor
        '
        Me.Col_Valor.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Valor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Valor.AppearanceCell.Options.UseFont = True
        Me.Col_Valor.AppearanceCell.Options.UseForeColor = True
        Me.Col_Valor.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_Valor.AppearanceHeader.Options.UseFont = True
        Me.Col_Valor.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.Caption = "Valor"
        Me.Col_Valor.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.Col_Valor.DisplayFormat.FormatString = "n2"
        Me.Col_Valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Valor.FieldName = "Valor"
        Me.Col_Valor.Name = "Col_Valor"
        Me.Col_Valor.OptionsColumn.AllowEdit = False
        Me.Col_Valor.OptionsColumn.AllowFocus = False
        Me.Col_Valor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Valor.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Valor.OptionsColumn.AllowMove = False
        Me.Col_Valor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Valor.OptionsColumn.ReadOnly = True
        Me.Col_Valor.OptionsFilter.AllowAutoFilter = False
        Me.Col_Valor.OptionsFilter.AllowFilter = False
        Me.Col_Valor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.Col_Valor.Visible = True
        Me.Col_Valor.VisibleIndex = 2
        Me.Col_Valor.Width = 117
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemCalcEdit2.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None)
        Me.RepositoryItemCalcEdit2.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemCalcEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'Col_ValorAcrescimo
        '
        Me.Col_ValorAcrescimo.Caption = "ValorAcrescimo"
        Me.Col_ValorAcrescimo.DisplayFormat.FormatString = "n2"
        Me.Col_ValorAcrescimo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_ValorAcrescimo.FieldName = "ValorAcrescimo"
        Me.Col_ValorAcrescimo.Name = "Col_ValorAcrescimo"
        Me.Col_ValorAcrescimo.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(), New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ValorAcrescimo", "{0:n2}")})
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'txtNPagamento
        '
        Me.txtNPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNPagamento.BackColor = System.Drawing.Color.White
        Me.txtNPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoEscuro
        Me.txtNPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Tiago
        Me.txtNPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 29.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtNPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.FonteOriginal
        Me.txtNPagamento.Location = New System.Drawing.Point(8, 32)
        Me.txtNPagamento.MaxLength = 3
        Me.txtNPagamento.MostrarMensagem = True
        Me.txtNPagamento.Name = "txtNPagamento"
        Me.txtNPagamento.ReadOnly = True
        Me.txtNPagamento.Size = New System.Drawing.Size(60, 51)
        Me.txtNPagamento.TabIndex = 0
        Me.txtNPagamento.TabStop = False
        Me.txtNPagamento.Tag = "OBRIGATORIO"
        Me.txtNPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNPagamento
        '
        Me.lblNPagamento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPagamento.ForeColor = System.Drawing.Color.Navy
        Me.lblNPagamento.Location = New System.Drawing.Point(8, 8)
        Me.lblNPagamento.Name = "lblNPagamento"
        Me.lblNPagamento.Size = New System.Drawing.Size(40, 20)
        Me.lblNPagamento.TabIndex = 478
        Me.lblNPagamento.Text = "Nº"
        Me.lblNPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNPagamento.Visible = False
        '
        'lblNomePagamento
        '
        Me.lblNomePagamento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomePagamento.ForeColor = System.Drawing.Color.Navy
        Me.lblNomePagamento.Location = New System.Drawing.Point(80, 8)
        Me.lblNomePagamento.Name = "lblNomePagamento"
        Me.lblNomePagamento.Size = New System.Drawing.Size(160, 20)
        Me.lblNomePagamento.TabIndex = 479
        Me.lblNomePagamento.Text = "Nome Cartão"
        Me.lblNomePagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNomePagamento.Visible = False
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetornoTouch.ForeColor = System.Drawing.Color.Navy
        Me.lblRetornoTouch.Location = New System.Drawing.Point(571, 7)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(112, 20)
        Me.lblRetornoTouch.TabIndex = 461
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 551)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 17)
        Me.lblBarraRodape.TabIndex = 498
        Me.lblBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Pagamento"
        '
        'FRM_Pagamento_Mais_de_Um_Cartao_Ticket
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Mais_de_Um_Cartao_Ticket"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vários Cartões"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cboFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents Col_Valor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Parcela As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CodigoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNPagamento As Controles.TextoNumerico
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblNPagamento As System.Windows.Forms.Label
    Friend WithEvents lblNomePagamento As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
