<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_Setores_Venda
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Setores_Venda))
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Col_Tipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridSetores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdTipoTela = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAtivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSetor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTela = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCorTela = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColOperador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataCricacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDataModificacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GrupoInserir = New System.Windows.Forms.GroupBox()
        Me.txtIdSetor = New Controles.TextoNumerico()
        Me.txtNomeSetor = New Controles.TextoNumerico()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTela = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboSelecionaCor = New DevExpress.XtraEditors.ColorEdit()
        Me.btnGravarSetor = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSetores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoInserir.SuspendLayout()
        CType(Me.cboTela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSelecionaCor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.ShowColorDialog = False
        Me.RepositoryItemColorEdit1.ShowPopupShadow = False
        Me.RepositoryItemColorEdit1.ShowSystemColors = False
        Me.RepositoryItemColorEdit1.ShowWebColors = False
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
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
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'Bar1
        '
        Me.Bar1.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Bar1.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Bar1.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Bar1.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar1.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Bar1.BarAppearance.Normal.Options.UseBackColor = True
        Me.Bar1.BarAppearance.Normal.Options.UseBorderColor = True
        Me.Bar1.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar1.BarItemHorzIndent = 8
        Me.Bar1.BarItemVertIndent = 1
        Me.Bar1.BarName = "Tools"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar2.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar2.BarItemHorzIndent = 8
        Me.Bar2.BarItemVertIndent = 1
        Me.Bar2.BarName = "Tools"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Tools"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuNovo, Me.btnMenuCancelar, Me.btnFim, Me.btnAtualizar, Me.BarButtonItem1})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 11
        '
        'Bar3
        '
        Me.Bar3.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar3.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar3.BarItemHorzIndent = 8
        Me.Bar3.BarItemVertIndent = 1
        Me.Bar3.BarName = "Tools"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 0
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseForeColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAtualizar)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Hovered.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Hovered.Options.UseFont = True
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseFont = True
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.MenuBar.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.MenuBar.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.MenuCaption.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.MenuCaption.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStripNonRecent.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStripNonRecent.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuCaption = " "
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 1
        Me.btnMenuNovo.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuNovo.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 2
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Caption = "Atualizar"
        Me.btnAtualizar.Id = 9
        Me.btnAtualizar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnAtualizar.Name = "btnAtualizar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 8
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(705, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 393)
        Me.barDockControlBottom.Size = New System.Drawing.Size(705, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 356)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(705, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 356)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "Check.png")
        Me.imlMenu.Images.SetKeyName(1, "127.bmp")
        Me.imlMenu.Images.SetKeyName(2, "62.bmp")
        Me.imlMenu.Images.SetKeyName(3, "44.bmp")
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 10
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'Col_Tipo
        '
        Me.Col_Tipo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Tipo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Tipo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Tipo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Tipo.Caption = "Tipo"
        Me.Col_Tipo.FieldName = "TIPO"
        Me.Col_Tipo.Name = "Col_Tipo"
        Me.Col_Tipo.OptionsColumn.AllowEdit = False
        Me.Col_Tipo.OptionsColumn.AllowFocus = False
        Me.Col_Tipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Tipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Tipo.OptionsColumn.ReadOnly = True
        Me.Col_Tipo.OptionsFilter.AllowAutoFilter = False
        Me.Col_Tipo.OptionsFilter.AllowFilter = False
        Me.Col_Tipo.Width = 57
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Top
        GridLevelNode1.RelationName = "Level1"
        Me.Grid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.Grid.Location = New System.Drawing.Point(0, 37)
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.Grid.MainView = Me.GridSetores
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(705, 247)
        Me.Grid.TabIndex = 9
        Me.Grid.TabStop = False
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridSetores, Me.GridView3})
        '
        'GridSetores
        '
        Me.GridSetores.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridSetores.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridSetores.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridSetores.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridSetores.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridSetores.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridSetores.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridSetores.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridSetores.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridSetores.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.Empty.Options.UseBackColor = True
        Me.GridSetores.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridSetores.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridSetores.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridSetores.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridSetores.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridSetores.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridSetores.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridSetores.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridSetores.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridSetores.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridSetores.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridSetores.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridSetores.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridSetores.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridSetores.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridSetores.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridSetores.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridSetores.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridSetores.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridSetores.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridSetores.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridSetores.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridSetores.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridSetores.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridSetores.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridSetores.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridSetores.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridSetores.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridSetores.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridSetores.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridSetores.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridSetores.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridSetores.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridSetores.Appearance.GroupRow.Options.UseFont = True
        Me.GridSetores.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridSetores.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridSetores.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridSetores.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridSetores.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridSetores.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridSetores.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridSetores.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridSetores.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridSetores.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridSetores.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridSetores.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridSetores.Appearance.OddRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.OddRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridSetores.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridSetores.Appearance.Preview.Options.UseBackColor = True
        Me.GridSetores.Appearance.Preview.Options.UseForeColor = True
        Me.GridSetores.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridSetores.Appearance.Row.Options.UseBackColor = True
        Me.GridSetores.Appearance.Row.Options.UseForeColor = True
        Me.GridSetores.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridSetores.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridSetores.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridSetores.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridSetores.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridSetores.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridSetores.Appearance.VertLine.Options.UseBackColor = True
        Me.GridSetores.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridSetores.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colIdTipoTela, Me.colAtivo, Me.ColSetor, Me.ColTela, Me.ColCorTela, Me.ColOperador, Me.ColDataCricacao, Me.ColDataModificacao})
        Me.GridSetores.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridSetores.GridControl = Me.Grid
        Me.GridSetores.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridSetores.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridSetores.GroupRowHeight = 0
        Me.GridSetores.Name = "GridSetores"
        Me.GridSetores.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridSetores.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridSetores.OptionsNavigation.UseTabKey = False
        Me.GridSetores.OptionsPrint.PrintDetails = True
        Me.GridSetores.OptionsPrint.PrintFilterInfo = True
        Me.GridSetores.OptionsPrint.PrintPreview = True
        Me.GridSetores.OptionsView.EnableAppearanceEvenRow = True
        Me.GridSetores.OptionsView.EnableAppearanceOddRow = True
        Me.GridSetores.OptionsView.ShowFooter = True
        Me.GridSetores.OptionsView.ShowGroupPanel = False
        Me.GridSetores.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridSetores.OptionsView.ShowIndicator = False
        Me.GridSetores.PaintStyleName = "MixedXP"
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.OptionsColumn.AllowFocus = False
        Me.colID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colID.OptionsColumn.ReadOnly = True
        Me.colID.OptionsFilter.AllowAutoFilter = False
        Me.colID.OptionsFilter.AllowFilter = False
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 40
        '
        'colIdTipoTela
        '
        Me.colIdTipoTela.AppearanceCell.Options.UseTextOptions = True
        Me.colIdTipoTela.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIdTipoTela.Caption = "ID Setor"
        Me.colIdTipoTela.FieldName = "IdTipoTela"
        Me.colIdTipoTela.Name = "colIdTipoTela"
        Me.colIdTipoTela.OptionsColumn.AllowEdit = False
        Me.colIdTipoTela.OptionsColumn.AllowFocus = False
        Me.colIdTipoTela.OptionsColumn.AllowMove = False
        Me.colIdTipoTela.Visible = True
        Me.colIdTipoTela.VisibleIndex = 1
        Me.colIdTipoTela.Width = 79
        '
        'colAtivo
        '
        Me.colAtivo.AppearanceCell.Options.UseTextOptions = True
        Me.colAtivo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAtivo.Caption = "Ativo"
        Me.colAtivo.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAtivo.FieldName = "Ativo"
        Me.colAtivo.Name = "colAtivo"
        Me.colAtivo.Visible = True
        Me.colAtivo.VisibleIndex = 2
        Me.colAtivo.Width = 59
        '
        'ColSetor
        '
        Me.ColSetor.Caption = "Setor"
        Me.ColSetor.FieldName = "Setor"
        Me.ColSetor.Name = "ColSetor"
        Me.ColSetor.OptionsColumn.AllowEdit = False
        Me.ColSetor.OptionsColumn.AllowFocus = False
        Me.ColSetor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSetor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSetor.OptionsColumn.ReadOnly = True
        Me.ColSetor.OptionsFilter.AllowAutoFilter = False
        Me.ColSetor.OptionsFilter.AllowFilter = False
        Me.ColSetor.Visible = True
        Me.ColSetor.VisibleIndex = 3
        Me.ColSetor.Width = 250
        '
        'ColTela
        '
        Me.ColTela.Caption = "Tela"
        Me.ColTela.FieldName = "Tela"
        Me.ColTela.Name = "ColTela"
        Me.ColTela.OptionsColumn.AllowEdit = False
        Me.ColTela.OptionsColumn.AllowFocus = False
        Me.ColTela.OptionsColumn.AllowMove = False
        Me.ColTela.Visible = True
        Me.ColTela.VisibleIndex = 5
        '
        'ColCorTela
        '
        Me.ColCorTela.AppearanceCell.Options.UseTextOptions = True
        Me.ColCorTela.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCorTela.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCorTela.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCorTela.Caption = "Cor"
        Me.ColCorTela.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.ColCorTela.FieldName = "CorTela"
        Me.ColCorTela.Name = "ColCorTela"
        Me.ColCorTela.OptionsColumn.AllowEdit = False
        Me.ColCorTela.OptionsColumn.AllowFocus = False
        Me.ColCorTela.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCorTela.OptionsColumn.AllowMove = False
        Me.ColCorTela.OptionsColumn.AllowShowHide = False
        Me.ColCorTela.OptionsColumn.AllowSize = False
        Me.ColCorTela.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCorTela.OptionsColumn.FixedWidth = True
        Me.ColCorTela.OptionsColumn.ReadOnly = True
        Me.ColCorTela.OptionsFilter.AllowAutoFilter = False
        Me.ColCorTela.OptionsFilter.AllowFilter = False
        Me.ColCorTela.Visible = True
        Me.ColCorTela.VisibleIndex = 4
        Me.ColCorTela.Width = 32
        '
        'ColOperador
        '
        Me.ColOperador.AppearanceCell.Options.UseTextOptions = True
        Me.ColOperador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColOperador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColOperador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColOperador.Caption = "Nome Operador"
        Me.ColOperador.FieldName = "NomeOperador"
        Me.ColOperador.Name = "ColOperador"
        Me.ColOperador.OptionsColumn.AllowEdit = False
        Me.ColOperador.OptionsColumn.AllowFocus = False
        Me.ColOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColOperador.OptionsColumn.ReadOnly = True
        Me.ColOperador.OptionsFilter.AllowAutoFilter = False
        Me.ColOperador.OptionsFilter.AllowFilter = False
        Me.ColOperador.Width = 150
        '
        'ColDataCricacao
        '
        Me.ColDataCricacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataCricacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataCricacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataCricacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataCricacao.Caption = "Data Criação"
        Me.ColDataCricacao.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.ColDataCricacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ColDataCricacao.FieldName = "DataCriacao"
        Me.ColDataCricacao.Name = "ColDataCricacao"
        Me.ColDataCricacao.OptionsColumn.AllowEdit = False
        Me.ColDataCricacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataCricacao.OptionsColumn.AllowMove = False
        Me.ColDataCricacao.OptionsColumn.AllowSize = False
        Me.ColDataCricacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataCricacao.OptionsColumn.ReadOnly = True
        Me.ColDataCricacao.Visible = True
        Me.ColDataCricacao.VisibleIndex = 6
        Me.ColDataCricacao.Width = 120
        '
        'ColDataModificacao
        '
        Me.ColDataModificacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataModificacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataModificacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataModificacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataModificacao.Caption = "Data Modificação"
        Me.ColDataModificacao.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.ColDataModificacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ColDataModificacao.FieldName = "DataModificacao"
        Me.ColDataModificacao.Name = "ColDataModificacao"
        Me.ColDataModificacao.OptionsColumn.AllowEdit = False
        Me.ColDataModificacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDataModificacao.OptionsColumn.AllowMove = False
        Me.ColDataModificacao.OptionsColumn.AllowSize = False
        Me.ColDataModificacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataModificacao.OptionsColumn.ReadOnly = True
        Me.ColDataModificacao.Visible = True
        Me.ColDataModificacao.VisibleIndex = 7
        Me.ColDataModificacao.Width = 123
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.Grid
        Me.GridView3.Name = "GridView3"
        '
        'GrupoInserir
        '
        Me.GrupoInserir.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrupoInserir.Controls.Add(Me.txtIdSetor)
        Me.GrupoInserir.Controls.Add(Me.txtNomeSetor)
        Me.GrupoInserir.Controls.Add(Me.LabelControl4)
        Me.GrupoInserir.Controls.Add(Me.cboTela)
        Me.GrupoInserir.Controls.Add(Me.LabelControl3)
        Me.GrupoInserir.Controls.Add(Me.LabelControl2)
        Me.GrupoInserir.Controls.Add(Me.LabelControl1)
        Me.GrupoInserir.Controls.Add(Me.cboSelecionaCor)
        Me.GrupoInserir.Controls.Add(Me.btnGravarSetor)
        Me.GrupoInserir.Enabled = False
        Me.GrupoInserir.Location = New System.Drawing.Point(11, 290)
        Me.GrupoInserir.Name = "GrupoInserir"
        Me.GrupoInserir.Size = New System.Drawing.Size(681, 77)
        Me.GrupoInserir.TabIndex = 10
        Me.GrupoInserir.TabStop = False
        Me.GrupoInserir.Text = "Cadastrar Novo Setor"
        '
        'txtIdSetor
        '
        Me.txtIdSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdSetor.BackColor = System.Drawing.Color.White
        Me.txtIdSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Transparente
        Me.txtIdSetor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtIdSetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtIdSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtIdSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIdSetor.Location = New System.Drawing.Point(10, 37)
        Me.txtIdSetor.MaxLength = 100
        Me.txtIdSetor.MostrarMensagem = True
        Me.txtIdSetor.Name = "txtIdSetor"
        Me.txtIdSetor.Size = New System.Drawing.Size(70, 20)
        Me.txtIdSetor.TabIndex = 0
        Me.txtIdSetor.Tag = "OBRIGATORIO"
        '
        'txtNomeSetor
        '
        Me.txtNomeSetor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeSetor.BackColor = System.Drawing.Color.White
        Me.txtNomeSetor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Transparente
        Me.txtNomeSetor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeSetor.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtNomeSetor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeSetor.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeSetor.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNomeSetor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeSetor.Location = New System.Drawing.Point(105, 37)
        Me.txtNomeSetor.MaxLength = 100
        Me.txtNomeSetor.MostrarMensagem = True
        Me.txtNomeSetor.Name = "txtNomeSetor"
        Me.txtNomeSetor.Size = New System.Drawing.Size(159, 20)
        Me.txtNomeSetor.TabIndex = 1
        Me.txtNomeSetor.Tag = "OBRIGATORIO"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(284, 22)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Tela:"
        '
        'cboTela
        '
        Me.cboTela.Location = New System.Drawing.Point(284, 37)
        Me.cboTela.MenuManager = Me.bmrMenu
        Me.cboTela.Name = "cboTela"
        Me.cboTela.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.cboTela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTela.Properties.Items.AddRange(New Object() {"MESA", "BALCÃO", "CARTÃO"})
        Me.cboTela.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTela.Size = New System.Drawing.Size(100, 20)
        Me.cboTela.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "ID Setor:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(403, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Cor Identificação:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(105, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Nome Setor:"
        '
        'cboSelecionaCor
        '
        Me.cboSelecionaCor.EditValue = System.Drawing.Color.Empty
        Me.cboSelecionaCor.Location = New System.Drawing.Point(403, 37)
        Me.cboSelecionaCor.MenuManager = Me.bmrMenu
        Me.cboSelecionaCor.Name = "cboSelecionaCor"
        Me.cboSelecionaCor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.cboSelecionaCor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSelecionaCor.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.cboSelecionaCor.Properties.ShowColorDialog = False
        Me.cboSelecionaCor.Properties.ShowPopupShadow = False
        Me.cboSelecionaCor.Properties.ShowSystemColors = False
        Me.cboSelecionaCor.Properties.ShowWebColors = False
        Me.cboSelecionaCor.Size = New System.Drawing.Size(132, 20)
        Me.cboSelecionaCor.TabIndex = 3
        '
        'btnGravarSetor
        '
        Me.btnGravarSetor.Location = New System.Drawing.Point(572, 28)
        Me.btnGravarSetor.Name = "btnGravarSetor"
        Me.btnGravarSetor.Size = New System.Drawing.Size(88, 35)
        Me.btnGravarSetor.TabIndex = 4
        Me.btnGravarSetor.Text = "Criar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Bar4
        '
        Me.Bar4.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.Bar4.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Bar4.BarAppearance.Normal.Options.UseForeColor = True
        Me.Bar4.BarItemHorzIndent = 8
        Me.Bar4.BarItemVertIndent = 1
        Me.Bar4.BarName = "Tools"
        Me.Bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.MultiLine = True
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Tools"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(1, 373)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(704, 20)
        Me.lblRodaPe.TabIndex = 485
        Me.lblRodaPe.Text = "   F3 - Nova Ficha   |   F4 - Cancelar   |   F5 - Atualizar"
        '
        'FRM_Cadastro_Setores_Venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.GrupoInserir)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(721, 431)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(721, 431)
        Me.Name = "FRM_Cadastro_Setores_Venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Setores Venda"
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSetores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoInserir.ResumeLayout(False)
        Me.GrupoInserir.PerformLayout()
        CType(Me.cboTela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSelecionaCor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GrupoInserir As System.Windows.Forms.GroupBox
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridSetores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSetor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCorTela As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCricacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col_Tipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAtivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSelecionaCor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnGravarSetor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colIdTipoTela As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ColDataModificacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAtualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTela As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ColTela As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents txtNomeSetor As Controles.TextoNumerico
    Friend WithEvents txtIdSetor As Controles.TextoNumerico
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
End Class
